' A user control that wraps an aOrdersDataGrid and exposes the grid's data view, paging and fill
' settings as its own designer properties, so a host can configure the grid through this control
' alone. Outside design mode, loading prepares the combo-box columns and fills the grid if
' FillAtStartup is set. Fill does the same preparation without setting column widths and then
' refills. Title and Description give the composite UI the caption for this smart part, and a
' shared helper builds value lists that map row ids to display names.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.Controls

Namespace SmartParts

Public Class aOrdersUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As aOrdersDataGrid
        Get
            ' The backing field is assigned in InitializeComponent. The paging and fill properties
            ' below all read through this property, so replacing the grid points every one of them
            ' at the new grid.
            Return userControlDataGridaOrders
        End Get
        Set(ByVal Value As aOrdersDataGrid)
            userControlDataGridaOrders = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            ' This is read from the inner grid on each call, so it follows any reassignment of
            ' DataGrid.
            Return DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.DefaultValue(True), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(60), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Int32
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Int32)
            DataGrid.PageSize = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue("Fill"), System.ComponentModel.Category("Deklarit Work With "), _
       System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' This value is stored on this control, not on the inner grid. Its initial True matches the
    ''' DefaultValue attribute, so the designer treats True as the unchanged state.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

#Region " My Code "

    Private Sub aOrdersUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping this in design mode keeps the designer from filling the grid from its data
        ' source.
        If Not Me.DesignMode Then
            ' Only this startup call passes True for setColumnsWidth; the public Fill passes
            ' False.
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

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
        Dim valueList As Infragistics.Win.ValueList = Nothing

        ' A list that already exists is rebuilt only when its item count differs from the view's
        ' row count. For example, 5 items against 7 rows is removed and re-added empty, then gets
        ' 7 items.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists.Item(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' This covers the first call for a name. It also acts as a safeguard after the removal
        ' above.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' valueList stays Nothing when an existing list already has as many items as the view has
        ' rows, so that list is left as it is. For example, 5 items against 5 rows triggers no
        ' refill.
        If Not valueList Is Nothing Then
            Dim DRV As DataRowView
            Dim aDataRow As DataRow
            Dim valueListItem As Infragistics.Win.ValueListItem
            For Each DRV In dataList
                aDataRow = DRV.Row
                valueListItem = New Infragistics.Win.ValueListItem()
                valueListItem.DataValue = aDataRow.Item(Id)
                valueListItem.DisplayText = aDataRow.Item(Name).ToString()
                valueList.ValueListItems.Add(valueListItem)
            Next
            ' The list's Tag keeps the source view, so the view can be recovered from the value
            ' list later.
            valueList.Tag = dataList
        End If
    End Sub

    Private Sub aOrdersUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means the grid has no current row, so callers get Nothing.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' The grid position is used directly as an index into DataView, so this relies on the
            ' grid listing rows in the view's order.
            Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

#Region " ISmartPartInfo "

    ''' <summary>
    ''' Title and Description start with the same text. The shell reads both through ISmartPartInfo.
    ''' </summary>
    Private m_Description As String = "Work with aOrders"

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with aOrders"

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
