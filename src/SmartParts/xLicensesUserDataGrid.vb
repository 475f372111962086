Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports DeklaritCollections = Deklarit.Libraries.Collections
Imports DeklaritModeled = Deklarit.Libraries.Modeled
Imports DeklaritEntities = Deklarit.Libraries.Entities
Imports Deklarit.Controls.SmartParts
Imports ValtatiaGeneric
Imports ValtatiaEntities


Namespace SmartParts

    ''' <summary>
    ''' The grid host also serves as its own ISmartPartInfo, with the fixed title and description
    ''' declared below.
    ''' </summary>
    Public Class xLicensesUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' The default is True, but the designer sets it to False so that the hosting view controls
        ''' the first fill.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()
        End Sub

#Region "Properties"
        ''' <summary>
        ''' Get or set the DeklaritDataGrid object that visually will
        ''' contains the grid data
        ''' </summary>
        ''' <value>DeklaritDataGrid Object</value>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.xLicensesDataGrid
            Get
                Return userControlDataGridxLicenses
            End Get
            Set(ByVal Value As NetAdvantage.Controls.xLicensesDataGrid)
                userControlDataGridxLicenses = Value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets if the dataset is loaded at startup
        ''' </summary>
        <Description("True= Fill at Startup. False= Not Fill")> _
        <Category("Deklarit Work With ")> _
        <DefaultValue(True)> Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        ''' <summary>
        ''' Get the reference to the DataView created by the DataGridContoller for this grid
        ''' </summary>
        <Browsable(False), Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                ' Comes from the grid's DataGridController. It can be used only after the grid has
                ' been filled.
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' Indicates if Fill is done by page. Will set the corresponding property
        ''' of the DataGridController for the grid.
        ''' </summary>
        <DefaultValue(True), Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        ''' <summary>
        ''' Indicates the page size for fill by page. Will set the corresponding
        ''' property of the DataGridController for the grid.
        ''' </summary>
        <DefaultValue(60), Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' Indicates the fill method to be used, i.e "Fill". Will set the corresponding
        ''' property of the DataGridController for the grid.
        ''' </summary>
        <DefaultValue("Fill"), Category("Deklarit Work With "), TypeConverterAttribute(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property
#End Region

#Region "Load Management"

        Private Sub xLicensesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Skipped in the designer so that no data access happens at design time.
            If Not Me.DesignMode Then

                ' Passing True on Load allows column widths to be reset. The explicit Fill passes
                ' False so that widths set by the user survive a refill.
                SetComboBoxColumnProperties(True)

                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If

        End Sub

        ''' <summary>
        ''' The hosting view calls this for every load and refresh, instead of calling DataGrid.Fill
        ''' directly.
        ''' </summary>
        Public Sub Fill()
            SetComboBoxColumnProperties(False)
            Me.DataGrid.Fill()
        End Sub

#End Region

#Region "Grid events handlers"
        ''' <summary>
        ''' Sets the properties of the grid's ComboBox columns;
        ''' this grid has no ComboBox columns
        ''' </summary>
        ''' <param name="setColumnsWidth">Determine is the ColumnsWidth should
        ''' be reset</param>
        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

        End Sub

        ''' <summary>
        ''' Builds a grid ValueList that maps the Id column to the Name column text for every row in
        ''' the DataView.
        ''' </summary>
        Private Shared Sub CreateValueList( _
          ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, _
          ByVal valueListName As String, _
          ByVal datacollection As System.Data.DataView, _
          ByVal Id As String, _
          ByVal Name As String)


            ' Verify if the list already exists. Otherwise the ValueList
            ' will not be updated
            '
            Dim valueListUpdated As Boolean
            Dim list As ValueList = Nothing

            ' A list that already exists is rebuilt only when its item count differs from the
            ' view. For example, 3 items against 5 rows causes a rebuild, but 5 against 5 leaves
            ' the list as it is even if the names changed.
            valueListUpdated = dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> datacollection.Count

            ' Remove ValueList for update 
            ' This operation assures that the ValueList labels will reflect
            ' the Entity name
            '
            If valueListUpdated Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                list = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' define the ValueListItems
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                list = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' list is Nothing when an existing list was kept, so its items are neither cleared nor
            ' added again.
            If Not list Is Nothing Then
                Dim rowView As System.Data.DataRowView
                Dim rw As System.Data.DataRow

                For Each rowView In datacollection
                    rw = rowView.Row
                    Dim listItem As New ValueListItem
                    ' Both the Id and Name columns must exist in the view's table, or Item throws.
                    listItem.DataValue = rw.Item(Id)
                    listItem.DisplayText = rw.Item(Name).ToString
                    list.ValueListItems.Add(listItem)
                Next rowView

                ' Save the DataView for Future Updates
                list.Tag = datacollection
            End If
        End Sub


        Private Sub xLicensesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As UltraWinGrid.InitializeRowEventArgs)
        End Sub

#End Region

        ''' <summary>
        ''' Property to return the DataRow associated with the Active Row on the grid
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' -1 means the grid has no current row.
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
            End Get
        End Property


#Region " Attributes "
        ''' <summary>
        ''' These are the defaults until a host sets Title or Description.
        ''' </summary>
        Private m_Description As String = "Work with xLicenses"
        Private m_Title As String = "Work with xLicenses"

#End Region

#Region " ISmartPartInfo "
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
