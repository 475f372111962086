' A Windows Forms user control that hosts an avwVariationDataGrid and presents it as a CompositeUI
' smart part with its own title and description. Most of its public properties forward to the
' hosted grid (data view, paging, page size, job ID parameter), so the grid holds that state,
' while Title, Description and FillAtStartup live in fields here. The load routine prepares
' combo-box columns and, if FillAtStartup is set, fills the grid. Fill does the same on demand but
' without setting column widths.
Imports System.Windows.Forms
Imports System.Data
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
Partial Public Class avwVariationUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwVariationDataGrid
        Get
            Return userControlDataGridavwVariation
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwVariationDataGrid)
            userControlDataGridavwVariation = Value
        End Set
    End Property

    ''' <summary>
    ''' The DesignMode check keeps the designer from running column setup or a data fill. Passing
    ''' True asks the column setup to set widths, which Fill does not do.
    ''' </summary>
    Private Sub avwVariationUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)
            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub

#Region " Private Methods "

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

    ''' <summary>
    ''' Builds a named grid value list from a DataView, mapping the Id column to stored values and
    ''' the Name column to shown text. An existing list is rebuilt only when its item count differs
    ''' from the view's row count. For example, 3 items against 5 rows gives a fresh list of 5
    ''' items. 3 items against 3 rows leaves the list untouched, even if the rows changed.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
        Dim valueList As Infragistics.Win.ValueList = Nothing

        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso _
           dataGrid1.DisplayLayout.ValueLists.Item(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            ' After this re-add the list exists again, so the next check does not add a second
            ' one.
            valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' Stays Nothing when an existing list of matching size was kept, so no duplicate items are
        ' appended.
        If Not valueList Is Nothing Then
            For Each dataRowView As DataRowView In dataList
                Dim dataRow As DataRow = dataRowView.Row
                Dim valueListItem As New Infragistics.Win.ValueListItem
                valueListItem.DataValue = dataRow(Id)
                valueListItem.DisplayText = dataRow(Name).ToString
                valueList.ValueListItems.Add(valueListItem)
            Next dataRowView
            ' Keeps the source view on the list for later lookup.
            valueList.Tag = dataList
        End If
    End Sub

#End Region

#Region " Custom Code "

#End Region

#Region " UltraWinGrid events "

    Private Sub avwVariationUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means the grid has no current row. Any other index is used directly
            ' against the view returned by DataView.
            If Me.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

#Region " ISmartPartInfo "

    Private m_Description As String = "Work with avwVariation"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with avwVariation"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property
#End Region

#Region "Properties ..."
    ''' <summary>
    ''' Matches the DefaultValue(True) attribute below, so the designer writes the property out only
    ''' when it is set to False.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    <Description("True= Fill at Startup. False= Not Fill"), _
     Category("Deklarit Work With "), _
     DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), _
     Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Read from the grid on every access, so it reflects whatever view the grid currently
            ' holds.
            Return Me.DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), _
     DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), _
     DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property


#Region "Parameters for DataProvider .."

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Long
        Get
            Return Me.DataGrid.ParameterlngJobID
        End Get
        Set(ByVal Value As Long)
            ' Stored only on the grid; the control keeps no copy of the job ID.
            Me.DataGrid.ParameterlngJobID = Value
        End Set
    End Property

#End Region

#End Region
End Class
End Namespace
