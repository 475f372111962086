' Presents a grid of avwc1EmployeeProcedures rows as a user control and supplies the Title and
' Description that the CompositeUI ISmartPartInfo interface exposes. Paging and parameter
' properties are pass-throughs to the inner DataGrid control, so their values live there rather
' than here. On load, outside design mode, the grid fills itself only when FillAtStartup is True;
' otherwise callers invoke Fill later. CreateValueList builds Infragistics value lists from a
' DataView for lookup columns.
Option Strict Off
Option Explicit On

Imports Deklarit.Forms.Win.NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Shared
Namespace SmartParts
Partial Public Class avwc1EmployeeProceduresUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwc1EmployeeProceduresDataGrid
        Get
            Return userControlDataGridavwc1EmployeeProcedures
        End Get
        Set(ByVal value As NetAdvantage.Controls.avwc1EmployeeProceduresDataGrid)
            userControlDataGridavwc1EmployeeProcedures = value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
     System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal value As Boolean)
            m_FillAtStartup = value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Read-only pass-through, so it reflects whatever view the inner grid currently holds.
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' The DefaultValue attribute only guides designer serialization; the actual value is whatever
    ''' the inner grid holds.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True), _
     System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal value As Boolean)
            DataGrid.FillByPage = value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal value As Integer)
            DataGrid.PageSize = value
        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngID() As Long
        Get
            Return DataGrid.ParameterlngID
        End Get
        Set(ByVal value As Long)
            DataGrid.ParameterlngID = value
        End Set
    End Property

    Private Sub avwc1EmployeeProceduresUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not Me.DesignMode Then
            ' Load passes True while Fill passes False, so only the startup path asks for column
            ' widths to be set.
            SetComboBoxColumnProperties(True)
            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If

    End Sub

    Public Sub Fill()
        Me.SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub


    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub


    ''' <summary>
    ''' Builds or refreshes a value list mapping each row's Id column to its Name text. An existing
    ''' list is rebuilt only when its item count differs from dataList.Count. For example, 5 items
    ''' against 7 rows is replaced and filled with 7 items, while 7 items against 7 rows is left
    ''' untouched even if the contents differ.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
        Dim ValueList As ValueList = Nothing

        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            ValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' After a rebuild above, the list exists again, so this adds a new list only when none
        ' existed at all.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            ValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' ValueList is set only when a list was just created, so an unchanged list is never filled
        ' twice.
        If Not ValueList Is Nothing Then
            Dim drv As DataRowView
            For Each drv In dataList
                Dim Row As DataRow = drv.Row
                Dim vli As New ValueListItem
                vli.DataValue = Row.Item(Id)
                vli.DisplayText = Row.Item(Name).ToString()
                ValueList.ValueListItems.Add(vli)
            Next
            ' Keeps the source view on the list for later lookups.
            ValueList.Tag = dataList
        End If
    End Sub

    Private Sub avwc1EmployeeProceduresUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' An index of -1 means no row is current. Any other index is read from DataView, so it
            ' must follow the view's sort and filter order.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#Region " Public Declarations "

    ''' <summary>
    ''' Starts True to match the DefaultValue(True) declared on FillAtStartup.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwc1EmployeeProcedures"
    Private m_Title As String = "Work with avwc1EmployeeProcedures"

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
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
