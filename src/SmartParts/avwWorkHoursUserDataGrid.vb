' Wraps a work-hours grid control in a user control that a Composite UI workspace can host, and
' exposes the grid's paging, page size and job ID parameter as designer properties that only
' forward to it. Outside design mode the load handler fills the grid only when FillAtStartup is
' true; after that, callers refill it through Fill. A shared helper builds Infragistics value
' lists from a DataView. The current data row is found through the inner grid's DataView. Title
' and Description give the workspace its captions through ISmartPartInfo.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Public Class avwWorkHoursUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region "Private Declarations"
    Private m_FillAtStartup As Boolean = True    'Determines whether the work hours grid is filled when the control is loaded; see Load event
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Public Properties"
    ''' <summary>
    ''' Every forwarding property reads through this reference, so assigning another grid here
    ''' points all of them at that grid.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwWorkHoursDataGrid
        Get
            Return userControlDataGridavwWorkHours
        End Get
        Set(ByVal value As NetAdvantage.Controls.avwWorkHoursDataGrid)
            userControlDataGridavwWorkHours = value
        End Set
    End Property

    <DefaultValue(True), Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal value As Boolean)
            m_FillAtStartup = value
        End Set
    End Property

    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <DefaultValue(True), Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal value As Boolean)
            DataGrid.FillByPage = value
        End Set
    End Property
    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal value As Integer)
            DataGrid.PageSize = value
        End Set
    End Property

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Long
        Get
            Return DataGrid.ParameterlngJobID
        End Get
        Set(ByVal value As Long)
            DataGrid.ParameterlngJobID = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The DesignMode checks keep column setup and data loading out of the designer.
    ''' </summary>
    Private Sub avwWorkHoursUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then SetComboBoxColumnProperties(True)
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If

        End If
    End Sub
#Region "Public methods"
    ''' <summary>
    ''' Load passes True for setColumnsWidth, while this method passes False before refilling.
    ''' </summary>
    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        DataGrid.Fill()
    End Sub

#End Region
    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
        Dim valueList1 As ValueList = Nothing
        ' A list that exists and already has as many items as the view has rows is left alone. A
        ' list whose count differs is removed and added again empty. For example, an existing list
        ' of 5 items and a view of 7 rows is rebuilt, but 5 items and 5 rows stay as they are.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) OrElse dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count = dataList.Count Then

        Else
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' Creates the list when it did not exist at all.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)

        End If
        ' valueList1 stays Nothing only in the unchanged-count case, so no items are added twice
        ' to a reused list.
        If valueList1 IsNot Nothing Then
            For Each row As DataRowView In dataList
                Dim dr As DataRow = row.Row
                Dim valueListItem1 As ValueListItem = New Infragistics.Win.ValueListItem()
                ' The Id column supplies the stored value and the Name column supplies the shown
                ' text.
                valueListItem1.DataValue = dr(Id)
                valueListItem1.DisplayText = dr(Name).ToString
                valueList1.ValueListItems.Add(valueListItem1)
            Next
            ' The Tag keeps the source view with the list.
            valueList1.Tag = dataList
        End If
    End Sub

    Private Sub avwWorkHoursUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub


#Region "Private Properties"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, so callers must handle Nothing.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' Treats the grid's row index as a position in its DataView, so both must use the
                ' same sort and filter.
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


#End Region

#Region "ISMartPart Implementation"

    Private m_Description As String = "Work with avwWorkHours"
    ''' <summary>
    ''' Read by the Composite UI workspace; both captions default to the same text.
    ''' </summary>
    Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property
    Private m_Title As String = "Work with avwWorkHours"
    Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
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
