' A user control hosts an aClientSupplyDataGrid and fills it with ClientSupply data, either on
' load or when Fill is called. It reports its title and description through the CompositeUI
' ISmartPartInfo interface. Paging, fill method and job filter settings are not stored here; each
' one reads and writes the inner grid, so they act on whatever grid DataGrid holds at that moment.
' On load, outside the designer, the grid is filled only when FillAtStartup is True.
Imports System.ComponentModel
Imports Deklarit.Resources

Namespace SmartParts
''' <summary>
''' ClientSupply data in a grid suitable for a user control
''' </summary>
Partial Public Class aClientSupplyUserDataGrid
    ' variables defined here.
    Dim m_FillAtStartup As Boolean = True

    ''' <summary>
    ''' Both texts start with the same value and are returned unchanged by Description and Title
    ''' until a caller sets them.
    ''' </summary>
    Private m_Description As String = "Work with aClientSupply"
    Private m_Title As String = "Work with aClientSupply"

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Properties"

#Region "DataGrid"

    ''' <summary>
    ''' Hidden from the property grid. Replacing the value redirects every forwarding property below
    ''' and Fill to the new grid.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As Controls.aClientSupplyDataGrid
        Get
            Return Me.userControlDataGridaClientSupply
        End Get

        Set(ByVal Value As Controls.aClientSupplyDataGrid)
            Me.userControlDataGridaClientSupply = Value
        End Set
    End Property

#End Region 'DataGrid

#Region "Work"

    ''' <summary>
    ''' Read only in the load handler, so changing it after the control has loaded has no effect
    ''' until the next load.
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

    <Browsable(False), _
    Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property
    ''' <summary>
    ''' Forwards to the inner grid, so setting it before DataGrid holds a grid fails with a null
    ''' reference.
    ''' </summary>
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
    ''' <summary>
    ''' The type converter lets the designer show the grid's fill methods as choices instead of free
    ''' text.
    ''' </summary>
    <TypeConverterAttribute(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
      Category("Deklarit Work With "), _
     DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' Forwards to the inner grid's job filter value.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByJobIDJobID() As Long
        Get
            Return Me.DataGrid.FillByJobIDJobID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByJobIDJobID = Value
        End Set
    End Property

#End Region 'Work

#End Region 'Properties

#Region "Event handling"

#Region "aClientSupply_Load"

    Private Sub aClientSupplyUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The check keeps the designer surface from querying data when the form is opened for
        ' editing.
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)
            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the same fill as the load handler, but passes False so column widths are not set again.
    ''' </summary>
    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

    End Sub

    ''' <summary>
    ''' Builds a named value list on the UltraGrid layout that maps each row's Id column to the text
    ''' of its Name column.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid _
    , ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
        Dim valueList1 As Infragistics.Win.ValueList = Nothing
        ' A list whose item count differs from the view's row count is dropped and rebuilt. For
        ' example, 3 items against 5 rows gives a fresh empty list.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso _
            dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' An existing list with a matching count is left as it is, and valueList1 stays Nothing,
        ' so no items are added twice.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        If Not valueList1 Is Nothing Then
            For Each dataRowView1 As DataRowView In dataList
                Dim objrow As DataRow = dataRowView1.Row
                Dim objnewValueListItem As New Infragistics.Win.ValueListItem()
                objnewValueListItem.DataValue = objrow(Id)
                objnewValueListItem.DisplayText = objrow(Name).ToString()
                valueList1.ValueListItems.Add(objnewValueListItem)
            Next
            ' The source view is kept in Tag so later code can reach the rows behind the list.
            valueList1.Tag = dataList
        End If
    End Sub

#End Region 'aClientSupply_Load

    Private Sub aClientSupplyUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

#End Region 'Event handling

#Region "Helper methods"
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            Dim dataRowView1 As DataRowView
            ' A current row index of -1 means no row is selected, so the caller gets Nothing.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The grid's row index is used directly as an index into DataView, which relies on
                ' both having the same row order.
                dataRowView1 = Me.DataView.Item(Me.DataGrid.CurrentRowIndex)
                Return dataRowView1.Row
            End If
        End Get
    End Property

#End Region 'Helper methods

#Region "ISmartPartInfo Members"

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property

#End Region 'ISmartPartInfo Members
End Class

End Namespace
