' Wraps an aPartsDataGrid in a user control that also provides the smart part's Title and
' Description for the composite UI framework. Most designer-visible settings (paging, page size,
' fill method and its filter keys) are passthroughs to the inner grid, so DataGrid must be set
' before they are read or written; only FillAtStartup is stored on the control itself. On load
' outside the designer, column setup runs and then, if FillAtStartup is set, the inner grid fills.
' Fill repeats that sequence on demand without resetting column widths.
Imports System.ComponentModel
Imports NetAdvantage.Controls

Imports Deklarit.Controls.DataGridPaging
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Interfaces
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Configuration

Namespace SmartParts
Public Class aPartsUserDataGrid
    Implements ISmartPartInfo

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

    ''' <summary>
    ''' Browsable(False) keeps the inner grid out of the property window, so it is edited only
    ''' through the passthrough properties below.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As aPartsDataGrid
        Get
            Return userControlDataGridaParts
        End Get
        Set(ByVal Value As aPartsDataGrid)
            userControlDataGridaParts = Value
        End Set
    End Property

    ''' <summary>
    ''' The value lives in m_FillAtStartup, whose initial True matches DefaultValue(True), so the
    ''' designer serializes only a False setting.
    ''' </summary>
    <Category("Deklarit Work With "), _
     Description("True= Fill at Startup. False= Not Fill"), _
     DefaultValue(True)> _
     Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Category("Deklarit Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' FillMethodsConverter supplies the selectable method names, and the string is handed
    ''' unchanged to the inner grid.
    ''' </summary>
    <Category("Deklarit Work With "), TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' These two filter keys are forwarded to the inner grid unchanged, for its fill methods that
    ''' filter by measure unit or part category.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByMeasureUnitIDMeasureUnitID() As Long
        Get
            Return DataGrid.FillByMeasureUnitIDMeasureUnitID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByMeasureUnitIDMeasureUnitID = Value
        End Set
    End Property
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByPartCategoryIDPartCategoryID() As Long
        Get
            Return DataGrid.FillByPartCategoryIDPartCategoryID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByPartCategoryIDPartCategoryID = Value
        End Set
    End Property

#Region " Event Handlers "

    ''' <summary>
    ''' The DesignMode check keeps the designer surface from setting up columns or loading data.
    ''' </summary>
    Private Sub aPartsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Passing False leaves existing column widths as they are, unlike the True used at load.
    ''' </summary>
    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

    End Sub
    ''' <summary>
    ''' Builds or refreshes a named grid value list whose items map each row's Id column value to
    ''' the text of its Name column.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)

        ' This stays Nothing when a list of that name already exists with as many items as the
        ' view has rows, so such a list is reused without repopulating. For example, a 5-item list
        ' against a 7-row view is rebuilt with 7 items, but a 7-item list against a different 7
        ' rows is kept.
        Dim newValueList As ValueList = Nothing
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso
            dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
            'ValueList already exists but we need to recreate it because the data source list have changed
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            newValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' Covers the case where no list of that name has been created yet.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            newValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        If Not newValueList Is Nothing Then
            For Each dataRowV As DataRowView In dataList
                Dim dataRow As DataRow
                dataRow = dataRowV.Row
                Dim newValueListItem As ValueListItem
                newValueListItem = New ValueListItem()
                newValueListItem.DataValue = dataRow.Item(Id)
                newValueListItem.DisplayText = dataRow.Item(Name).ToString
                newValueList.ValueListItems.Add(newValueListItem)
            Next
            ' The Tag keeps the source view on the list it was built from.
            newValueList.Tag = dataList
        End If
    End Sub
    Private Sub aPartsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub


    ''' <summary>
    ''' Returns Nothing when the grid reports -1 (no current row); otherwise the grid's current
    ''' index is used directly as a position in DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

#Region " ISmartPartInfo Members "
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with aParts"
    Private m_Title As String = "Work with aParts"

    Public Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

#End Region
End Class
End Namespace
