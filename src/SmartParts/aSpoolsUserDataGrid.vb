' A user control that wraps an aSpools data grid and exposes that grid's fill settings (paging,
' page size, fill method, job ID filter) as designer properties, plus a title and description for
' ISmartPartInfo. Almost every property reads or writes the inner grid directly, so the grid must
' be set before they are used. On Load, outside design mode, the control sets up its columns and
' then fills the grid if FillAtStartup is True; Fill can be called again later. CreateValueList
' builds a named grid value list from a DataView, and CurrentDataRow maps the grid's current row
' index onto the DataView.
Imports System.ComponentModel
Imports DeKlarit.Win.Helper
Imports Infragistics.Win.UltraWinGrid
Namespace SmartParts
Partial Public Class aSpoolsUserDataGrid

    ''' <summary>
    ''' Read only by the Load handler, so changing it after the control has loaded does not trigger
    ''' or cancel a fill.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with aSpools"
    Private m_Title As String = "Work with aSpools"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hidden from the property window; the pass-through properties below all go through this
    ''' getter, so assigning a new grid redirects every one of them.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.aSpoolsDataGrid
        Get
            Return Me.userControlDataGridaSpools
        End Get
        Set(ByVal value As NetAdvantage.Controls.aSpoolsDataGrid)
            userControlDataGridaSpools = value
        End Set
    End Property

    <Category("Deklarit Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
    DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return CType(Me.m_FillAtStartup, Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me.m_FillAtStartup = value
        End Set
    End Property

    <Browsable(False), _
    Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), _
    DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal value As Boolean)
            Me.DataGrid.FillByPage = value
        End Set
    End Property

    <Category("Deklarit Work With "), _
    DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal value As Integer)
            Me.DataGrid.PageSize = value
        End Set
    End Property

    <Category("Deklarit Work With "), _
    DefaultValue("Fill"), _
    TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal value As String)
            Me.DataGrid.FillMethod = value
        End Set
    End Property

    ''' <summary>
    ''' Job ID handed to the inner grid for its fill-by-job-ID query; the CType is a no-op because
    ''' the value is already Int64.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByJobIDJobID() As Int64
        Get
            Return Me.DataGrid.FillByJobIDJobID
        End Get
        Set(ByVal Value As Int64)
            Me.DataGrid.FillByJobIDJobID = CType(Value, Int64)
        End Set
    End Property

    ''' <summary>
    ''' The design-mode check keeps the designer from loading data, and column setup runs before the
    ''' optional fill.
    ''' </summary>
    Private Sub aSpoolsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)
            If Me.FillAtStartup Then
                DataGrid.Fill()
            End If
        End If

    End Sub

#Region "Fill Methods"

    ''' <summary>
    ''' Passes False so column widths are not reset on a refill, unlike the Load path, which passes
    ''' True.
    ''' </summary>
    Public Overloads Sub Fill()
        SetComboBoxColumnProperties(False)
        DataGrid.Fill()
    End Sub

#End Region

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

    End Sub

    ''' <summary>
    ''' Maps each DataView row's Id column to its Name column's text in a named value list on the
    ''' grid layout, creating or rebuilding that list only when needed.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)

        Dim valueList1 As Infragistics.Win.ValueList
        valueList1 = Nothing

        ' A list whose item count differs from the view is rebuilt: if it holds 5 items and
        ' dataList has 7 rows, it is removed, re-added empty and then filled with 7 items.
        If (dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count) Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' Create the value list
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            ' Reached only when no list of that name existed; after a rebuild, Exists is already
            ' True, so this is skipped.
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If

        ' Nothing here means an existing list with a matching item count was kept, so no duplicate
        ' items are added.
        If (Not valueList1 Is Nothing) Then
            Dim dataRowView1 As System.Data.DataRowView
            For Each dataRowView1 In dataList
                ' Get the underlying DataRow for the dataview row..
                Dim dataRow1 As DataRow = dataRowView1.Row

                ' Create value list item and add it to the value list
                Dim valueListItem1 As Infragistics.Win.ValueListItem
                valueListItem1 = New Infragistics.Win.ValueListItem()
                ' DataValue keeps the raw Id value, while DisplayText holds the Name column's
                ' string form.
                valueListItem1.DataValue = dataRow1(Id)
                valueListItem1.DisplayText = dataRow1(Name).ToString()

                valueList1.ValueListItems.Add(valueListItem1)
            Next

            ' The Tag keeps the source view with the list.
            valueList1.Tag = dataList
        End If

    End Sub

#Region "aSpools Grid Events"

    Private Sub aSpoolsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

#End Region

    ''' <summary>
    ''' Returns Nothing when the grid has no current row (index -1); otherwise the grid's row index
    ''' is used directly as a position in the DataView.
    ''' </summary>
    Private Overloads ReadOnly Property CurrentDataRow() As DataRow
        Get
            Dim dataRow1 As DataRow
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            dataRow1 = Me.DataView(DataGrid.CurrentRowIndex).Row
            Return dataRow1
        End Get
    End Property

#Region "ISmartPartInfo Members"

    ''' <summary>
    ''' Reported to the smart-part host; it defaults to "Work with aSpools", as does Title.
    ''' </summary>
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return CType(m_Description, String)
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return CType(m_Title, String)
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

#End Region

End Class
End Namespace
