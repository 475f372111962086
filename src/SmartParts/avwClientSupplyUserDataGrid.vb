' Hosts an inner avwClientSupplyDataGrid control as a CompositeUI smart part and exposes its
' paging, page size and data provider parameters as designer properties that pass straight through
' to that inner control. At runtime the Load handler prepares combo box columns and then fills the
' grid if FillAtStartup is set. The public Fill method prepares the columns and fills the grid
' without checking FillAtStartup. A shared helper builds or reuses a named value list on an
' UltraGrid layout from a DataView, and CurrentDataRow maps the grid's current index back to a row
' of its DataView.
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts

    Public Class avwClientSupplyUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        ''' <summary>
        ''' Every pass-through property below reads or writes through this property, so it must hold
        ''' a control before any of them is used.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwClientSupplyDataGrid
            Get
                Return Me.userControlDataGridavwClientSupply
            End Get
            Set(ByVal Value As NetAdvantage.Controls.avwClientSupplyDataGrid)
                Me.userControlDataGridavwClientSupply = Value
            End Set
        End Property


        ''' <summary>
        ''' Only consulted by the Load handler, so changing it after the control has loaded has no
        ''' effect until the next load.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        ''' <summary>
        ''' Exposes the inner grid's view, which CurrentDataRow indexes by the grid's current row
        ''' index.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' Stores nothing locally; the value lives on the inner grid, and the DefaultValue
        ''' attribute only tells the designer when to serialize it.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        ''' <summary>
        ''' The default of 60 declared here is designer metadata; the actual starting value is
        ''' whatever the inner grid holds.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' The three Parameter properties forward their values to the inner grid's data provider
        ''' parameters, so set them before calling Fill for them to take part in that load.
        ''' </summary>
        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterintJobID() As Long
            Get
                Return DataGrid.ParameterintJobID
            End Get
            Set(ByVal Value As Long)
                DataGrid.ParameterintJobID = Value
            End Set
        End Property

        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrPartNumber() As String
            Get
                Return DataGrid.ParameterstrPartNumber
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrPartNumber = Value
            End Set
        End Property

        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrPartDescription() As String
            Get
                Return DataGrid.ParameterstrPartDescription
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrPartDescription = Value
            End Set
        End Property


        Private Sub avwClientSupplyUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The flag is true outside the designer, so neither column setup nor data loading runs
            ' while the form is being edited.
            Dim adesign As Boolean = Not Me.DesignMode
            If adesign Then
                SetComboBoxColumnProperties(True)
                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Calls the column setup with False, unlike the Load handler's True, so column widths are
        ''' left as the user may have adjusted them.
        ''' </summary>
        Public Sub Fill()
            SetComboBoxColumnProperties(False)
            Me.DataGrid.Fill()
        End Sub


        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
        End Sub


        ''' <summary>
        ''' Id and Name are column names in dataList's rows, used for each item's stored value and
        ''' displayed text.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
            ' Check if the data list has changed since the last call, try to avoid list clear and list repopulation if possible
            Dim valueList As Infragistics.Win.ValueList = Nothing
            ' A rebuild happens only when the list already exists and its item count differs from
            ' the view's row count, e.g. 5 items against 7 rows; with 5 and 5, the old items are
            ' kept even if their contents differ.
            Dim bRebuildList As Boolean = dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count
            If bRebuildList Then
                ' Remove the old list from the layout.ValueLists collection if it exists there already
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                ' Add the value list in the DisplayLayout
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            ' Covers the first call for this name; after a rebuild the list exists, so this is
            ' skipped.
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            ' Populate the value list if necessary
            If Not valueList Is Nothing Then
                Dim dv As System.Data.DataRowView
                Dim dr As System.Data.DataRow
                Dim vli As Infragistics.Win.ValueListItem
                ' Populate the value list
                For Each dv In dataList
                    dr = dv.Row
                    ' Create a new value list item (i.e. a combo box option)
                    vli = New Infragistics.Win.ValueListItem
                    ' The stored value keeps the column's original type, while the displayed text
                    ' is converted to a string.
                    vli.DataValue = dr.Item(Id)
                    vli.DisplayText = dr.Item(Name).ToString
                    valueList.ValueListItems.Add(vli)
                Next
                ' Keeps the source view on the list so callers can tell which data it was built
                ' from.
                valueList.Tag = dataList

            End If
        End Sub


        Private Sub avwClientSupplyUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub


        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' An index of -1 means the grid has no current row, so callers must handle
                ' Nothing.
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    ' Assumes the grid's current index matches the same position in DataView,
                    ' including its sort and filter.
                    Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

        ''' <summary>
        ''' Description and Title are read by the CompositeUI workspace through ISmartPartInfo and
        ''' both start with the same default text.
        ''' </summary>
        Private m_Description As String = "Work with avwClientSupply"
        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.m_Description = Value
            End Set
        End Property


        Private m_Title As String = "Work with avwClientSupply"
        Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return Me.m_Title
            End Get
            Set(ByVal Value As String)
                Me.m_Title = Value
            End Set
        End Property

    End Class
End Namespace
