' Wraps an avwOrdersBySupplierDataGrid in a user control that a CompositeUI workspace can host,
' with its title and description supplied through ISmartPartInfo. Paging settings, DataView and
' the lngSupplierID and blnComplete provider parameters are not stored here but read from and
' written to the inner grid through the DataGrid property. On load outside the designer, it runs
' the combo-column setup and then fills the grid if FillAtStartup is set. A shared helper builds
' named Infragistics value lists from a DataView, mapping an Id column to display text.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeKlarit.Resources

Imports Infragistics.Win
Imports DeKlarit.DataAccessLayer
Imports DeKlarit.BusinessFramework
Imports SteelManufacturingSystemBusinessFramework

Namespace SmartParts
Partial Public Class avwOrdersBySupplierUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    ''' <summary>
    ''' Read only by the Load handler, so changing it after the control has loaded has no effect
    ''' until the next load.
    ''' </summary>
    Protected m_FillAtStartup As Boolean = True
    Protected m_Description As String = "Work with avwOrdersBySupplier"
    Protected m_Title As String = "Work with avwOrdersBySupplier"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every forwarding property below goes through this getter, so assigning a different grid
    ''' redirects paging, parameters and DataView to that grid.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwOrdersBySupplierDataGrid
        Get
            Return userControlDataGridavwOrdersBySupplier
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwOrdersBySupplierDataGrid)
            userControlDataGridavwOrdersBySupplier = Value
        End Set
    End Property

    <Browsable(True), DefaultValue(True), _
    Category("Deklarit Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Browsable(False)> _
    <Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only guides designer serialization and does not set the grid's value; the real
    ''' value lives on the inner grid.
    ''' </summary>
    <DefaultValue(True)> _
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get

        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    <Category("Deklarit Work With "), DefaultValue(60)> _
     Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get

        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

#Region "DataAccessLayer Parameters"

    ' These properties are used to set the parameters of the DataProvider
    ' when this usercontrol or custom control is used in a custom data provider

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngSupplierID() As Long
        Get
            Return Me.DataGrid.ParameterlngSupplierID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.ParameterlngSupplierID = Value
        End Set
    End Property

    ''' <summary>
    ''' Like ParameterlngSupplierID, the value is kept only on the inner grid and is copied nowhere
    ''' in this control.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterblnComplete() As Boolean
        Get
            Return Me.DataGrid.ParameterblnComplete
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.ParameterblnComplete = Value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' The DesignMode check keeps the designer surface from setting up columns or loading data;
    ''' combo setup runs before Fill so that value lists exist when rows arrive.
    ''' </summary>
    Private Sub avwOrdersBySupplierUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            ' Set the ComboBoxes when the value lists are ready
            Me.SetComboBoxColumnProperties(True)
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If

    End Sub

    Public Sub Fill()
        ' Passes False, so only the Load path asks for column widths to be set, and a manual
        ' refill leaves the current widths alone.
        Me.SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

#Region "Combo Support Procedures"
    ''' <summary>
    ''' Builds or refreshes the value list named valueListName on the grid's layout, with one item
    ''' per row of dataList, where DataValue comes from column Id and DisplayText from column Name.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, _
                    ByVal valueListName As String, ByVal dataList As System.Data.DataView, _
                    ByVal Id As String, ByVal Name As String)

        Dim NewValueList As Infragistics.Win.ValueList = Nothing
        Dim NewValueListItem As Infragistics.Win.ValueListItem
        Dim RowView As DataRowView
        Dim Row As DataRow

        ' Delete if size differs
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso _
           dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
            ' Only a count mismatch triggers a rebuild: an existing list of 5 items with a 7-row
            ' view is removed and re-added empty, then filled with 7 items. With 5 rows the list
            ' is kept unchanged even if the row contents differ.
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            NewValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' If the value list does not exist, create it
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            ' Reached only when no list of that name existed, because the rebuild step above has
            ' already re-added one.
            NewValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' NewValueList stays Nothing when an existing list was kept, so no duplicate items are
        ' appended.
        If Not NewValueList Is Nothing Then
            ' Add every value to the list
            For Each RowView In dataList
                Row = RowView.Row
                NewValueListItem = New Infragistics.Win.ValueListItem
                NewValueListItem.DataValue = Row(Id)
                ' Name is converted with ToString, so a DBNull value shows as an empty string.
                NewValueListItem.DisplayText = Row(Name).ToString
                NewValueList.ValueListItems.Add(NewValueListItem)
            Next
            ' Keeps the source view on the list's Tag.
            NewValueList.Tag = dataList
        End If

    End Sub
#End Region

    Private Sub avwOrdersBySupplierUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub


    ''' <summary>
    ''' A grid index of -1 gives Nothing; any other index is used directly as a position in the
    ''' grid's DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    ''' <summary>
    ''' Description and Title only store and return text for ISmartPartInfo; both start as "Work
    ''' with avwOrdersBySupplier".
    ''' </summary>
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
End Class

End Namespace
