' A user control that wraps an avwOrderJobsDataGrid, forwards its paging and data-provider
' parameter properties to that grid, and can fill it when the control loads. It also implements
' ISmartPartInfo so a CompositeUI workspace can show its title and description. Both Fill and the
' load handler call SetComboBoxColumnProperties before the grid's own Fill. The load handler
' passes True for setColumnsWidth and Fill passes False. CreateValueList builds or reuses a named
' Infragistics value list from the rows of a DataView.
Option Strict On
Option Explicit On

Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Public Class avwOrderJobsUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo
    '
    Protected m_FillAtStartup As Boolean = True
    '
    Public Sub New()
        MyBase.New()
        '
        'This call is required by the Windows Form Designer.
        '
        InitializeComponent()
    End Sub
    '
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwOrderJobsDataGrid
        Get
            ' Every forwarding property below reads or writes through this grid reference.
            ' Replacing it redirects all of them to the new grid.
            DataGrid = userControlDataGridavwOrderJobs
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwOrderJobsDataGrid)
            userControlDataGridavwOrderJobs = Value
        End Set
    End Property
    '
    <System.ComponentModel.DefaultValue(True), _
    System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            FillAtStartup = m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    '
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Exposes the wrapped grid's view. CurrentDataRow indexes into this view, so positions
            ' follow its sort and filter order.
            DataView = DataGrid.DataView
        End Get
    End Property
    '
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            ' FillByPage and PageSize are stored only on the wrapped grid, so their values change
            ' if DataGrid is replaced.
            FillByPage = DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    '
    <System.ComponentModel.DefaultValue(60), _
    System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            PageSize = DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    '
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngOrderID() As Long
        Get
            ' The order and job parameters are passed straight to the grid and take effect on its
            ' next Fill. Set them before calling Fill, or before load when FillAtStartup is True.
            ParameterlngOrderID = DataGrid.ParameterlngOrderID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterlngOrderID = Value
        End Set
    End Property
    '
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Long
        Get
            ParameterlngJobID = DataGrid.ParameterlngJobID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterlngJobID = Value
        End Set
    End Property
    '
    Public Sub Fill()
        ' Unlike the load path, this passes False and runs whether or not FillAtStartup is set.
        SetComboBoxColumnProperties(False)
        DataGrid.Fill()
    End Sub
    '
#Region "Methods Private Helpers"
    '
    Private Sub avwOrderJobsUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Skipped at design time so that opening the control in the designer neither sets up
        ' columns nor fills the grid.
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub
    '
    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub
    '
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
        Dim list As ValueList = Nothing
        ' When the list exists with a different item count, it is removed and re-created empty.
        ' For example, a list with 5 items against a 7-row view is rebuilt with 7 items. When the
        ' counts already match, list stays Nothing and the existing items are kept unchanged.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then 'row Count not match therefore just reset the valuelist
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            list = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        '
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            ' Reached only when no list of that name exists. After a reset above, the list exists
            ' again, so this step is skipped.
            list = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        '
        If Not list Is Nothing Then
            ' Each row adds one item. The Id column supplies the stored value and the Name column
            ' supplies the display text.
            For Each dRowView As System.Data.DataRowView In dataList
                Dim row As DataRow = dRowView.Row
                Dim listItem As New ValueListItem
                listItem.DataValue = row.Item(Id)
                listItem.DisplayText = row.Item(Name).ToString
                list.ValueListItems.Add(listItem)
            Next
            ' Keeps the source view with the list, so a later call can compare item counts against
            ' it.
            list.Tag = dataList
        End If
    End Sub
    '
    Private Sub avwOrderJobsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub
    '
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means the grid has no current row, and the property returns
            ' Nothing rather than indexing the view.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
    '
#End Region 'Methods Private Helpers
    '
#Region "ISmartPartInfo"
    '
    Protected m_Description As String = "Work with avwOrderJobs"
    ''' <summary>
    ''' Title and Description start with the same text, and each can be changed independently
    ''' through its property.
    ''' </summary>
    Protected m_Title As String = "Work with avwOrderJobs"
    '
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Description = m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property
    '
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Title = m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property
    '
#End Region ' ISmartPartInfo
End Class
End Namespace
