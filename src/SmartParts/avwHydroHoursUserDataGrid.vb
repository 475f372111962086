' Wraps an hours data grid in a user control and exposes it as a CompositeUI smart part with an
' editable title and description. Most paging, view and parameter properties pass straight through
' to the inner grid, so their values live on that grid instance. On load outside design mode, the
' control runs column setup with widths and fills the grid when FillAtStartup is set. Fill repeats
' the column setup without widths and then refills. CurrentDataRow maps the grid's current index
' onto the grid's DataView.
Namespace SmartParts
<System.ComponentModel.ToolboxItem(False)> _
Partial Public Class avwHydroHoursUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Windows Form Designer generated code "

    Public Sub New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#End Region

#Region " Description "
    ''' <summary>
    ''' Default text the smart part framework reads through the Description property until a caller
    ''' sets another value.
    ''' </summary>
    Private m_Description As String = "Work with avwHydroHours"

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property
#End Region

#Region " Title "
    Private m_Title As String = "Work with avwHydroHours"

    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property
#End Region

#Region " DataGrid "

    ''' <summary>
    ''' Starts True, so a newly placed control loads its data during Load unless the designer or
    ''' caller turns this off first.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True


    ''' <summary>
    ''' FillByPage, PageSize, DataView and ParameterintJobID all read from whatever grid this
    ''' returns. Assigning a different grid therefore drops values set through those properties on
    ''' the previous grid.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwHydroHoursDataGrid
        Get
            Return Me.userControlDataGridavwHydroHours
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwHydroHoursDataGrid)
            Me.userControlDataGridavwHydroHours = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True), _
    System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' DefaultValue(60) only tells the designer which value to skip when serializing. The value
    ''' actually used comes from the inner grid's own PageSize.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(60)> _
     Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

#End Region

#Region " Parameters "
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterintJobID() As Long
        Get
            Return Me.DataGrid.ParameterintJobID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.ParameterintJobID = Value
        End Set
    End Property

#End Region

#Region " UserControl Load "
    ''' <summary>
    ''' In design mode both column setup and filling are skipped, so no data access happens while
    ''' the control is being edited.
    ''' </summary>
    Private Sub avwHydroHoursUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
#End Region

#Region " Fill "
    ''' <summary>
    ''' Passes False, unlike the load path, so column setup here leaves existing column widths alone
    ''' on a refill.
    ''' </summary>
    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub
#End Region

#Region "Methods"
    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub
    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, _
                                            ByVal valueListName As String, _
                                            ByVal dataList As DataView, _
                                            ByVal Id As String, ByVal Name As String)
        ' Stays Nothing unless a list is created below. An existing list whose item count already
        ' matches the view is therefore reused unchanged.
        Dim columnDataList As Infragistics.Win.ValueList = Nothing
        ' A list with a different item count is dropped and recreated empty. For example, 5 items
        ' against a 7-row view are rebuilt as 7, while 5 against 5 are kept even if their values
        ' differ.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists.Item(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            columnDataList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' After the re-add above, Exists is already True, so this branch adds a list only when
        ' none existed before.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            columnDataList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        If Not columnDataList Is Nothing Then
            ' Each view row becomes one item, with the Id column as the stored value and the Name
            ' column, as text, as what is displayed.
            For Each item As Data.DataRowView In dataList
                Dim newItem As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
                newItem.DataValue = item.Row.Item(Id)
                newItem.DisplayText = item.Row.Item(Name).ToString
                columnDataList.ValueListItems.Add(newItem)
            Next
            ' Keeps the source view on the list so later code can reach the rows it was built
            ' from.
            columnDataList.Tag = dataList
        End If
    End Sub

#End Region

#Region " Grid events "
    'Select here the event that you are interested to manage
    Private Sub avwHydroHoursUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub
#End Region

#Region " CurrentDatarow "
    Private ReadOnly Property CurrentDataRow() As Data.DataRow
        Get
            ' An index of -1 means the grid has no current row, so callers get Nothing and must
            ' check for it.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' Uses the grid index as a position in the DataView, so it relies on the grid
                ' listing rows in the same order as the view.
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If

        End Get
    End Property

#End Region


End Class
End Namespace
