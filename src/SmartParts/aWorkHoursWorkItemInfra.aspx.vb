' A smart part wraps a work-hours data grid control for the composite UI framework. It exposes an
' editable description and title through ISmartPartInfo. It forwards the paging, fill-method and
' filter-key properties to the inner grid. When loaded outside the designer, it prepares combo
' columns and fills the grid if FillAtStartup is set, and the public Fill repeats that fill on
' demand. A shared helper builds named value lists on an UltraGrid layout from a DataView. A
' private property maps the grid's current row index back to its DataView row.
Imports System.ComponentModel
Imports DeKlarit.Win.Helper.Resources
Imports Infragistics.Win.UltraWinGrid


Namespace SmartParts

    Partial Public Class aWorkHoursUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' Starts True to match the DefaultValue(True) on FillAtStartup, so a new instance fills at
        ''' load unless a caller turns it off first.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

#Region " Properties "
        ''
        '' Implement the ISmartPartInfo interface
        ''
        Private m_Description As String = "Work with " & "aWorkHours"
        ''' <summary>
        ''' Shadows hides an inherited member of the same name, so this property is the one that
        ''' serves ISmartPartInfo.Description; Title below works the same way.
        ''' </summary>
        Public Shadows Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.m_Description = Value
            End Set
        End Property

        Private m_Title As String = "Work with " & "aWorkHours"
        Public Shadows Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return Me.m_Title
            End Get
            Set(ByVal Value As String)
                Me.m_Title = Value
            End Set
        End Property

        '
        ' DataGrid
        '
#Region " Datagrid Properties :DataGrid, Clear, FillAtStartup, DataView, FillByPage, PageSize "

        ''' <summary>
        ''' Every forwarding property below reads the inner grid through this accessor, so assigning
        ''' a different control redirects all of them at once.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.aWorkHoursDataGrid
            Get
                Return Me.userControlDataGridaWorkHours
            End Get
            Set(ByVal Value As NetAdvantage.Controls.aWorkHoursDataGrid)
                Me.userControlDataGridaWorkHours = Value
            End Set
        End Property

        <Category("Deklarit Work With "), _
         System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
         DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return Me.m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                Me.m_FillAtStartup = Value
            End Set
        End Property

        ''' <summary>
        ''' Read-only and never cached: each read asks the current inner grid for its view, so it
        ''' reflects the latest fill.
        ''' </summary>
        <Browsable(False), _
         Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return Me.DataGrid.DataView
            End Get
        End Property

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
        ''' The value is stored only on the inner grid; the type converter governs how the designer
        ''' presents and edits this string.
        ''' </summary>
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

        <Category("Deklarit Work With ")> _
        Public Overridable Property FillByChargeTypeIDChargeTypeID() As Long
            Get
                Return Me.DataGrid.FillByChargeTypeIDChargeTypeID
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.FillByChargeTypeIDChargeTypeID = Value
            End Set
        End Property

        <Category("Deklarit Work With ")> _
        Public Overridable Property FillByJobIDJobID() As Long
            Get
                Return Me.DataGrid.FillByJobIDJobID
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.FillByJobIDJobID = Value
            End Set
        End Property

#End Region

#End Region

        ''' <summary>
        ''' The body runs only outside the designer, so design-time hosting never triggers column
        ''' setup or a data fetch.
        ''' </summary>
        Private Sub aWorkHoursUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.DesignMode Then
                SetComboBoxColumnProperties(True)
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Unlike the load path, this passes False to the column setup before refilling.
        ''' </summary>
        Public Sub Fill()
            SetComboBoxColumnProperties(False)
            DataGrid.Fill()
        End Sub

        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
        End Sub

        ''' <summary>
        ''' Keeps one value list per name on the grid layout, keyed by the Id column with text from
        ''' the Name column of each row in the view.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
            Dim valueList As Infragistics.Win.ValueList = Nothing
            ' An existing list is discarded and recreated empty only when its item count differs
            ' from the view's row count; for example, 3 items against 5 rows rebuilds it, while 5
            ' against 5 keeps the old list untouched even if its values differ.
            If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            ' valueList is set only when a list was just created, so an existing list with a
            ' matching count is never appended to or duplicated.
            If Not valueList Is Nothing Then
                For Each rowView As System.Data.DataRowView In dataList
                    Dim row As System.Data.DataRow = rowView.Row
                    Dim item As New Infragistics.Win.ValueListItem
                    item.DataValue = row(Id)
                    ' ToString on a DBNull name gives an empty display string rather than an
                    ' error.
                    item.DisplayText = row(Name).ToString()
                    valueList.ValueListItems.Add(item)
                Next
                ' Storing the source view on the list's Tag keeps it reachable from the layout.
                valueList.Tag = dataList
            End If
        End Sub

        Private Sub aWorkHoursUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)
        End Sub

        ''' <summary>
        ''' Returns Nothing when the grid reports index -1; otherwise it uses the grid index
        ''' directly as a DataView position, so both must list rows in the same order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return DataView(DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

    End Class
End Namespace
