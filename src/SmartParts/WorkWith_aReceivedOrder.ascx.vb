' Hosts a received-order grid control as a composite UI smart part, giving it a title and
' description and passing its paging, fill-method and order ID settings straight through to the
' inner grid. When running outside the designer, the Load handler fills the grid only if
' FillAtStartup is set, and the public Fill method fills it on demand. A shared helper builds grid
' value lists from a DataView. A private property maps the grid's current row index to its
' underlying data row.
Imports Deklarit.Practices.CompositeUI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports System.Resources
Imports System.ComponentModel.Design
Imports System.Windows.Forms.Design
Imports System.ComponentModel

Namespace SmartParts


Public Class aReceivedOrderUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


#Region " Attributes "

    ''' <summary>
    ''' Read only by the Load handler; when False the initial fill at load time is skipped.
    ''' </summary>
    Dim m_FillAtStartup As Boolean = True

#End Region

#Region "ISmartPartInfo members"
    Private m_Description As String = "Work with aReceivedOrder"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property
    Private m_Title As String = "Work with aReceivedOrder"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property
#End Region

#Region "DataGrid Reference "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Every delegating property below reads and writes through this reference, so assigning a
    ''' different grid redirects all of them to it.
    ''' </summary>
    <Browsable(False)> Public Overridable Property DataGrid() As Controls.aReceivedOrderDataGrid
        Get
            Return Me.userControlDataGridaReceivedOrder
        End Get
        Set(ByVal Value As Controls.aReceivedOrderDataGrid)
            Me.userControlDataGridaReceivedOrder = Value
        End Set
    End Property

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

    <Category("Deklarit Work With "), _
    Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' CurrentDataRow indexes into this view, so its rows follow the inner grid's view
            ' order.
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

    <Category("Deklarit Work With "), _
    TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
    DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property

#End Region



#Region " Web Form Designer Generated Code "

    ''' <summary>
    ''' Passes this value straight to the inner grid's property of the same name, and unlike the
    ''' other settings it declares no default value.
    ''' </summary>
    <Category("Deklarit Work With ")> _
      Public Overridable Property FillByOrderIDOrderID() As Long
        Get
            Return Me.DataGrid.FillByOrderIDOrderID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByOrderIDOrderID = Value
        End Set
    End Property


#End Region



    ''' <summary>
    ''' Does nothing in design mode, so opening the control in the designer does not fill it.
    ''' </summary>
    Private Sub aReceivedOrderUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then

            Me.SetComboBoxColumnProperties(True)

            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Unlike the load path, this passes False to the combo-box setup before filling.
    ''' </summary>
    Public Sub Fill()
        Me.SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

    End Sub

    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)

        Dim valueList1 As ValueList = Nothing

        ' An existing list is rebuilt only when its item count differs from the view's row count.
        ' For example, 3 items against 5 rows is removed and re-added empty, while 3 items against
        ' 3 rows is kept as is even if the values changed, and valueList1 stays Nothing.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso Not dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count = dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' This covers the first call for a name; after a rebuild above, the list exists again, so
        ' this branch is skipped.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' Nothing here means the existing list was kept, so no items are appended and it gets no
        ' duplicates.
        If Not valueList1 Is Nothing Then
            For Each drv As DataRowView In dataList
                Dim dr As DataRow = drv.Row
                Dim valueListItem As ValueListItem = New ValueListItem()
                ' The Id column value becomes the stored cell value, while the Name column's text
                ' is what the grid displays.
                valueListItem.DataValue = dr.Item(Id)
                valueListItem.DisplayText = dr.Item(Name).ToString
                valueList1.ValueListItems.Add(valueListItem)
            Next
            ' Tag records which view the items were built from.
            valueList1.Tag = dataList
        End If
    End Sub

    Private Sub aReceivedOrderUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A value of -1 means no current row, so callers get Nothing rather than an index
            ' error.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


End Class

End Namespace
