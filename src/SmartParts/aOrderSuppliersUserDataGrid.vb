' A user control that wraps an aOrderSuppliersDataGrid and exposes its fill settings (paging, page
' size, fill method, order ID) as designer properties. It also supplies a title and description to
' a CompositeUI smart part host through ISmartPartInfo. The pass-through properties keep no state
' of their own and read and write the inner grid, so that grid must be assigned before they are
' used. When the control loads outside design mode, it fills the grid only if FillAtStartup is
' True. Callers can refill it later through Fill.
Option Explicit On 

Imports DeKlarit.Win
Imports Deklarit
Imports DeklaritGridHelper = DeKlarit.Win.Helper.Grid
Imports DeklaritValueListHelper = DeKlarit.Win.Helper.ValueList
Imports DeklaritExcelHelper = DeKlarit.Win.Helper.Excel
Imports DeklaritStringsHelper = DeKlarit.Win.Helper.Strings
Imports DeklaritDateTimeHelper = DeKlarit.Win.Helper.DateTimeHelper


Imports Infragistics.Win
Imports Infragistics.Win.ValueList
Imports Infragistics.Win.UltraWinGrid

Imports System.Windows.Forms

Namespace SmartParts
Partial Public Class aOrderSuppliersUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every pass-through property below, and DataView, goes through this grid, so assigning
    ''' another grid changes which control they affect.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.aOrderSuppliersDataGrid
        Get
            Return Me.userControlDataGridaOrderSuppliers
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aOrderSuppliersDataGrid)
            Me.userControlDataGridaOrderSuppliers = Value
        End Set
    End Property

#Region " ISmartPartInfo Implementations"
    ''' <summary>
    ''' Defaults to True, so the grid fills itself on load unless this is turned off.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
     System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' CurrentDataRow indexes this view with the grid's current row index.
            Return Me.DataGrid.DataView
        End Get
    End Property

    Private m_Description As String = "Work with aOrderSuppliers"
    ''' <summary>
    ''' Description and Title start with the same text and are what the smart part host reads for
    ''' display.
    ''' </summary>
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property


    Private m_Title As String = "Work with aOrderSuppliers"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' FillByPage, PageSize, FillMethod and FillByOrderIDOrderID keep no value here, so values set
    ''' in the designer are stored on the inner grid.
    ''' </summary>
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

    <System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
     System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByOrderIDOrderID() As Long
        Get
            Return Me.DataGrid.FillByOrderIDOrderID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByOrderIDOrderID = Value
        End Set
    End Property


    Private Sub aOrderSuppliersUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The design-mode check keeps the designer surface from filling the grid with data.
        If Not (Me.DesignMode) Then
            ' The setColumnsWidth argument is True only on load, while Fill passes False.
            SetComboBoxColumnProperties(True)

            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refills the grid whenever it is called, whatever FillAtStartup is set to.
    ''' </summary>
    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

    'Creates a ValueList
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)

        Dim ValueList As ValueList = Nothing
        Dim DataItem As System.Data.DataRowView
        Dim DataItemRow As System.Data.DataRow
        Dim Item As ValueListItem

        ' An existing list is rebuilt only when its item count differs from the row count. For
        ' example, 3 items against 5 rows means the list is removed and re-added, then filled with
        ' 5 items. With 3 items against 3 rows, ValueList stays Nothing and nothing is added, so
        ' changed values in those rows are not picked up.
        If (dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso _
                (dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count)) Then

            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            ValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)

        End If

        ' This creates a list that was never added. After a rebuild above the list exists again,
        ' so this step is skipped.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            ValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        If Not ValueList Is Nothing Then
            For Each DataItem In dataList
                DataItemRow = DataItem.Row
                Item = New Infragistics.Win.ValueListItem()
                ' The Id column supplies the stored value and the Name column supplies the text
                ' shown in the grid.
                Item.DataValue = DataItemRow(Id)
                Item.DisplayText = DataItemRow(Name).ToString()
                ValueList.ValueListItems.Add(Item)
            Next


            ' The source view is kept on the list's Tag.
            ValueList.Tag = dataList
        End If
    End Sub


    Private Sub aOrderSuppliersUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' An index of -1 means no row is current, so callers must handle Nothing.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' The grid's row index is used directly on the view, so it only finds the right row
            ' while the grid's rows match the view's order.
            Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
        End Get
    End Property


End Class
End Namespace
