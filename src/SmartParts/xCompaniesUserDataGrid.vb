' Wraps a companies data grid control in a user control that a composite UI shell can show as a
' smart part, with a title and description for that shell. Paging, page size, fill method, the
' company type filter and the data view are all pass-through properties on the inner grid held by
' DataGrid, so replacing that grid redirects all of them, and it must be set before any of them
' are used. Loading outside design mode prepares the combo box columns with widths and fills the
' grid only if FillAtStartup is true; Fill refills later without resetting widths.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts

    Partial Public Class xCompaniesUserDataGrid

    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The design-mode check keeps the designer from loading data; column setup runs before the
    ''' fill so that it precedes any filled rows.
    ''' </summary>
    Private Sub xCompaniesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            Me.SetComboBoxColumnProperties(True)
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes False so a refill keeps the column widths set on the first load.
    ''' </summary>
    Public Sub Fill()

        Me.SetComboBoxColumnProperties(False)
        DataGrid.Fill()

    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

    End Sub
#Region " Global Variables "

    ''' <summary>
    ''' Defaults to True, matching the DefaultValue on FillAtStartup, so a new control fills itself
    ''' on load.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with xCompanies"
    Private m_Title As String = "Work with xCompanies"

#End Region

    ''' <summary>
    ''' Builds or reuses the named value list on the grid's layout, one item per view row, with the
    ''' Id column as the stored value and the Name column as the shown text.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, _
                        ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
        Dim e As IEnumerator = Nothing
        Dim valueList As ValueList = Nothing

        ' An existing list is rebuilt only when its item count differs from the row count. For
        ' example, 5 items against 7 rows gives a new empty list that is filled with 7 items,
        ' while 5 against 5 leaves valueList as Nothing and the old items untouched.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso _
            dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' Covers the case where no list of that name exists yet.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then _
            valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)

        ' Nothing here means an existing list was kept, so no items are added.
        If Not valueList Is Nothing Then
            Try
                e = dataList.GetEnumerator()
                While (e.MoveNext())
                    Dim dataRowView As DataRowView = CType(e.Current, DataRowView)
                    Dim dataRow As DataRow = dataRowView.Row
                    Dim item As ValueListItem = New ValueListItem()
                    item.DataValue = dataRow.Item(Id)
                    item.DisplayText = dataRow.Item(Name).ToString()
                    valueList.ValueListItems.Add(item)
                End While
            Finally
                ' Disposes the enumerator even if reading a row or column throws.
                If TypeOf e Is IDisposable Then
                    CType(e, IDisposable).Dispose()
                End If
            End Try
            ' Keeps the source view on the list so code that receives the list can reach the rows
            ' behind it.
            valueList.Tag = dataList
        End If
    End Sub

    Private Sub xCompaniesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub
#Region " Generated Properties "

    ''' <summary>
    ''' Hidden from the property browser, since it exposes the inner grid rather than a setting.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.xCompaniesDataGrid
        Get
            Return userControlDataGridxCompanies
        End Get
        Set(ByVal Value As NetAdvantage.Controls.xCompaniesDataGrid)
            userControlDataGridxCompanies = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
     System.ComponentModel.DefaultValue(True)> _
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
            Return DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.DefaultValue(True), _
     System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue("Fill"), _
     System.ComponentModel.TypeConverterAttribute(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
     System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Filter value passed straight to the inner grid; it matters when the grid's fill method
    ''' filters by company type.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByCompanyTypeIDCompanyTypeID() As Long
        Get
            Return DataGrid.FillByCompanyTypeIDCompanyTypeID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByCompanyTypeIDCompanyTypeID = Value
        End Set
    End Property

#End Region

#Region " Generated Methods "

    ''' <summary>
    ''' Returns the current DataRow, if there is one, else nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            Dim drv As DataRowView
            Dim dr As DataRow = Nothing

            ' An index of -1 means the grid has no current row, so the property returns Nothing
            ' instead of indexing the view.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' Uses the grid's row index as a position in the view, so this is correct only while
            ' the grid shows the view's rows in the view's order.
            drv = Me.DataView(Me.DataGrid.CurrentRowIndex)
            dr = drv.Row
            Return dr
        End Get
    End Property

#End Region

#Region " Introspection Properties "

    ''' <summary>
    ''' Text the shell reads through ISmartPartInfo; it defaults to the same string as Title.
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


#End Region

End Class

End Namespace
