' A Windows Forms user control that wraps an inner vwCompaniesDataGrid and presents it as a
' CompositeUI smart part with a title and description. Most public properties pass reads and
' writes straight through to the inner grid, so paging and parameter values live on that grid
' rather than here. The load handler prepares combo-box columns with widths and, when
' FillAtStartup is true, fills the grid. The public Fill does the same preparation without widths
' before filling. A shared helper builds or rebuilds a named grid value list from a DataView's id
' and name columns.
Imports System.ComponentModel
Imports DeKlarit.Win.Controls.UserControls.DataGrids
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeklaritLibraryBusiness.Business
Imports DeklaritLibraryBusiness.Validator
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controls
Imports Infragistics.Win.UltraWinMaskedEdit

Namespace SmartParts
    Partial Public Class vwCompaniesUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfo

#Region " Controls "

        ''' <summary>
        ''' The design-mode check keeps the designer from preparing columns or filling the grid.
        ''' True is passed so column widths are set only on this first load.
        ''' </summary>
        Private Sub vwCompaniesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Not Me.DesignMode Then
                SetComboBoxColumnProperties(True)
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

#End Region

#Region " Constructor "
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        ''' <summary>
        ''' Starts True to match the DefaultValue(True) attribute on FillAtStartup, so the designer
        ''' writes the property only when it is turned off.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

#End Region

#Region " Properties "

        ''' <summary>
        ''' Every forwarding property below reads through this property, so replacing the grid makes
        ''' them act on the new instance.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As vwCompaniesDataGrid
            Get
                Return userControlDataGridvwCompanies
            End Get
            Set(ByVal Value As vwCompaniesDataGrid)
                userControlDataGridvwCompanies = Value
            End Set
        End Property

        <Description("True= Fill at Startup. False= Not Fill"), _
        DefaultValue(True), _
        Category("Deklarit Work With ")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        ''' <summary>
        ''' CurrentDataRow indexes into this view, so row positions refer to the view's current
        ''' order and filter.
        ''' </summary>
        <Browsable(False), _
         Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' The DefaultValue attributes on FillByPage and PageSize only guide designer
        ''' serialization. The actual values are whatever the inner grid holds.
        ''' </summary>
        <DefaultValue(True), _
        Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

        <DefaultValue(60), _
        Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
            End Set
        End Property


        ''' <summary>
        ''' Like the other Parameter properties, this keeps no field of its own. The value is stored
        ''' on the inner grid.
        ''' </summary>
        <Category("DeKlarit Data Provider Parameters")> _
         Public Overridable Property ParameterstrCode() As String
            Get
                Return Me.DataGrid.ParameterstrCode
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.ParameterstrCode = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
         Public Overridable Property ParameterstrName() As String
            Get
                Return Me.DataGrid.ParameterstrName
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.ParameterstrName = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
         Public Overridable Property ParameterstrCompanyType() As String
            Get
                Return Me.DataGrid.ParameterstrCompanyType
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.ParameterstrCompanyType = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
         Public Overridable Property ParameterblnIsActive() As Boolean
            Get
                Return Me.DataGrid.ParameterblnIsActive
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.ParameterblnIsActive = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
         Public Overridable Property ParameterblnShow() As Boolean
            Get
                Return Me.DataGrid.ParameterblnShow
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.ParameterblnShow = Value
            End Set
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' False is passed so that refilling does not redo the column widths set when the control
        ''' loaded.
        ''' </summary>
        Public Sub Fill()
            SetComboBoxColumnProperties(False)
            Me.DataGrid.Fill()
        End Sub

        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
        End Sub

        ''' <summary>
        ''' Ensures the grid has a value list named valueListName, filled from dataList. For
        ''' example, an existing list with 5 items and a view with 7 rows is removed and recreated
        ''' with 7 items. An existing list whose count already matches is left alone even if its
        ''' contents differ. A missing list is created and filled.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
            Dim vlist As Infragistics.Win.ValueList = Nothing
            ' The list is rebuilt only when its item count no longer equals the view's row count.
            If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso (dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count) Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                vlist = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' After a rebuild the list exists again, so this check cannot add it twice.
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                vlist = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' vlist is Nothing only when an existing list with a matching count was kept, and then
            ' no items are added.
            If Not vlist Is Nothing Then
                Dim treeRowView As System.Data.DataRowView
                Dim treeRow As System.Data.DataRow
                Dim newItem As Infragistics.Win.ValueListItem
                For Each treeRowView In dataList
                    treeRow = treeRowView.Row
                    newItem = New Infragistics.Win.ValueListItem
                    ' DataValue holds the raw Id column value, which is matched against cell
                    ' values. DisplayText holds the Name column converted to text.
                    newItem.DataValue = treeRow(Id)
                    newItem.DisplayText = treeRow(Name).ToString()
                    vlist.ValueListItems.Add(newItem)
                Next
                ' Stores the source view on the list itself.
                vlist.Tag = dataList
            End If
        End Sub

        Private Sub vwCompaniesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Gives Nothing when the grid reports -1 (no current row). Otherwise it treats the grid's
        ''' row index as a position in DataView.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

#Region " Implements ISmartPartInfo"

        ''' <summary>
        ''' Description and Title start with the same text and can be changed independently through
        ''' their properties.
        ''' </summary>
        Private m_Description As String = "Work with vwCompanies"
        Private m_Title As String = "Work with vwCompanies"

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
