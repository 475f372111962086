' Wraps an avwWelds data grid control in a user control that the composite UI host can show, with
' a title and description supplied through ISmartPartInfo. Paging, fill and data provider
' parameter properties hold no state of their own and forward to the inner grid, so DataGrid must
' be set before any of them is used. The load handler fills the grid only outside design mode and
' only when FillAtStartup is true, and Fill can be called later to refill it. A shared helper
' builds named value lists on an UltraGrid layout from the rows of a DataView.
Option Explicit On 

Imports System.Xml.Serialization
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Public Class avwWeldsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Defaults to True, so the load handler fills the grid unless a caller or the designer turns
    ''' this off first.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwWelds"
    Private m_Title As String = "Work with avwWelds"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Properties"

    ''' <summary>
    ''' Every grid-backed property below reads through this getter, so they all fail while it
    ''' returns Nothing.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As Controls.avwWeldsDataGrid
        Get
            Return Me.userControlDataGridavwWelds

        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwWeldsDataGrid)
            Me.userControlDataGridavwWelds = Value
        End Set
    End Property

    <DefaultValue(True), _
    Category("Deklarit Work With "), _
    Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    <CategoryAttribute("Deklarit Work With "), _
    Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' CurrentDataRow indexes this view with the grid's current row index, so the two are
            ' expected to share row order.
            Return DataGrid.DataView

        End Get
    End Property

    <DefaultValue(True), Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Int32
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Int32)
            DataGrid.PageSize = Value
        End Set
    End Property

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngSpoolID() As Integer
        Get
            Return DataGrid.ParameterlngSpoolID
        End Get
        Set(ByVal Value As Integer)
            DataGrid.ParameterlngSpoolID = Value

        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterblnIsActive() As Boolean
        Get
            Return DataGrid.ParameterblnIsActive
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.ParameterblnIsActive = Value

        End Set
    End Property
#End Region

    ''' <summary>
    ''' The DesignMode check keeps the designer from touching data, and column setup runs with
    ''' widths enabled before the optional fill.
    ''' </summary>
    Private Sub avwWeldsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)
            If Me.FillAtStartup Then

                Me.DataGrid.Fill()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Passes False for setColumnsWidth, unlike the load handler, before refilling the grid.
    ''' </summary>
    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()

    End Sub


    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

    End Sub

    ''' <summary>
    ''' Id and Name are column names in dataList, and each row's Id value becomes the item's
    ''' DataValue and its Name value becomes the DisplayText. For example, an existing list with 3
    ''' items and a view of 5 rows is replaced and refilled with 5 items. An existing list with 5
    ''' items and a view of 5 rows is left unchanged.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)

        Dim vl As ValueList = Nothing

        ' Only the item count is compared, so a view whose rows changed but whose count did not
        ' keeps the old items.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            vl = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)

        End If

        ' After a rebuild above, the list already exists, so this adds a list only when none was
        ' there at all.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then

            vl = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' vl stays Nothing when an existing list was kept, so nothing is added to it.
        If Not vl Is Nothing Then


            For Each row As DataRowView In dataList

                Dim dRow As DataRow = row.Row

                Dim valueListItem As New Infragistics.Win.ValueListItem
                valueListItem.DataValue = dRow(Id)

                valueListItem.DisplayText = dRow(Name).ToString

                vl.ValueListItems.Add(valueListItem)

            Next
            ' Stores the source view on the list's Tag, next to the items built from it.
            vl.Tag = dataList
        End If
    End Sub

#Region " Events Handlers"

#Region "  UltraGrid  Event Handlers"

    Private Sub avwWeldsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow

        Get

            ' An index of -1 means no current row, and returning Nothing here avoids indexing the
            ' view with it.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing

            Else

                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If

        End Get

    End Property

#End Region

#End Region

#Region " ISmartPartInfo Interface"
    ''' <summary>
    ''' The host reads Description and Title; both start from the field defaults until they are set.
    ''' </summary>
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

#End Region

End Class
End Namespace
