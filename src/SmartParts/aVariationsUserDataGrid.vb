' Wraps a variations data grid in a composite UI smart part and passes its fill settings straight
' through to the inner grid: page size, fill method, and the VariationNumber, ChargeTypeID and
' JobID filter values. The grid holds that state, not this control. At load, outside the designer,
' the combo-box column setup runs with column widths, and the grid fills only if FillAtStartup is
' true. The public Fill repeats the setup without widths and then refills. CurrentDataRow maps the
' grid's current row index into its DataView, and CreateValueList builds named grid value lists
' from a DataView of id/name rows.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports NetAdvantage.BusinessFacade
Imports DeKlarit.Windows.Interface
Imports DeKlarit.Resources
Imports DeKlarit.Common.ExceptionManagement
Imports DeKlarit.Library
Imports DeKlarit.Forms
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts

    ''' <Summary>SmartPart for the Working with aVariations Work Item</Summary>
    Partial Public Class aVariationsUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


        Public Sub New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

        End Sub

        ''' <summary>
        ''' Read only when the load handler runs, so setting it after that point neither triggers
        ''' nor cancels a fill.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Defaults returned through ISmartPartInfo until a host sets Description or Title.
        ''' </summary>
        Private m_Description As String = "Work with aVariations"
        Private m_Title As String = "Work with aVariations"

        ''' <Summary>DataGrid</Summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.aVariationsDataGrid
            Get
                ' Every pass-through property below reads and writes this grid, so after it is
                ' replaced they report the new grid's values rather than those set on the old one.
                Return userControlDataGridaVariations
            End Get
            Set(ByVal Value As NetAdvantage.Controls.aVariationsDataGrid)
                userControlDataGridaVariations = Value
            End Set
        End Property

        '''<Summary>True= Fill at Startup. False= Not Fill</Summary>
        <DefaultValue(True)> _
        <Description("True= Fill at Startup. False= Not Fill")> _
        <Category("Deklarit Work With ")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        '''<Summary>DataView</Summary>
        <Category("Deklarit Work With ")> _
        <Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        '''<Summary>FillByPage</Summary>
        <DefaultValue(True)> _
        <Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = value
            End Set
        End Property

        '''<Summary>PageSize</Summary>
        <DefaultValue(60)> _
        <Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        '''<Summary>FillMethod = 'Fill'</Summary>
        <DefaultValue("Fill")> _
        <Category("Deklarit Work With ")> _
        <TypeConverter(GetType(DeKlarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property
        ''' <Summary>VariationNumber Field Value</Summary>
        <Category("Deklarit Work With ")> _
        Public Overridable Property FillByVariationNumberVariationNumber() As Integer
            Get
                ' Stored in the inner grid, not in a field of this control.
                Return DataGrid.FillByVariationNumberVariationNumber
            End Get
            Set(ByVal Value As Integer)
                DataGrid.FillByVariationNumberVariationNumber = value
            End Set
        End Property
        ''' <Summary>ChargeTypeID Field Value</Summary>
        <Category("Deklarit Work With ")> _
        Public Overridable Property FillByChargeTypeIDChargeTypeID() As Long
            Get
                Return DataGrid.FillByChargeTypeIDChargeTypeID
            End Get
            Set(ByVal Value As Long)
                DataGrid.FillByChargeTypeIDChargeTypeID = value
            End Set
        End Property
        ''' <Summary>JobID Field Value</Summary>
        <Category("Deklarit Work With ")> _
        Public Overridable Property FillByJobIDJobID() As Long
            Get
                Return DataGrid.FillByJobIDJobID
            End Get
            Set(ByVal Value As Long)
                DataGrid.FillByJobIDJobID = value
            End Set
        End Property

        Private Sub aVariationsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' DesignMode is checked so the designer surface never triggers column setup or data
            ' loading.
            If Not Me.DesignMode Then
                SetComboBoxColumnProperties(True)
                ' Without FillAtStartup the grid stays empty until Fill is called.
                If FillAtStartup Then DataGrid.Fill()
            End If
        End Sub

        Public Sub Fill()

            ' Unlike the load path, passes False for setColumnsWidth before the grid refills.
            SetComboBoxColumnProperties(False)

            DataGrid.Fill()
        End Sub


        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
        End Sub


        ''' <summary>
        ''' Keeps one value list per name in the grid layout. An existing list whose item count
        ''' differs from the DataView's row count is dropped and rebuilt, a missing list is created,
        ''' and a list with a matching count is left as it is. Example: an existing 5-item list with
        ''' a 7-row view is removed, re-added and filled with 7 items; with a 5-row view nothing
        ''' changes, even if the values differ.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
            Dim DataRowView1 As DataRowView
            Dim dataRow1 As DataRow
            Dim listItem1 As Infragistics.Win.ValueListItem
            Dim VLCBORemoved As Boolean

            Dim valueList1 As Infragistics.Win.ValueList = Nothing

            VLCBORemoved = False
            If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
                VLCBORemoved = True
            End If

            If VLCBORemoved Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)

                valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If


            ' After a rebuild the name exists again, so this branch only runs for a name never
            ' added before.
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' valueList1 stays Nothing when an existing list was kept, so no items are appended
            ' then. Otherwise each view row becomes one item with the Id column as DataValue and
            ' the Name column's text as DisplayText.
            If Not valueList1 Is Nothing Then
                For Each DataRowView1 In dataList
                    dataRow1 = DataRowView1.Row

                    listItem1 = New Infragistics.Win.ValueListItem
                    listItem1.DataValue = dataRow1(Id)
                    listItem1.DisplayText = dataRow1(Name).ToString

                    valueList1.ValueListItems.Add(listItem1)
                Next

                ' The source view is kept in Tag so it stays attached to the list it produced.
                valueList1.Tag = dataList
            End If
        End Sub

        Private Sub aVariationsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means there is no current row, so Nothing is returned
                ' instead of indexing the view.
                If DataGrid.CurrentRowIndex = -1 Then Return Nothing

                ' Indexes DataView by position, so the grid's current row index must follow the
                ' view's sort and filter order to land on the right row.
                Return DataView(DataGrid.CurrentRowIndex).Row
            End Get
        End Property

        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        ''' <summary>
        ''' Exposed to the composite UI host through ISmartPartInfo and starts as the m_Title
        ''' default.
        ''' </summary>
        Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                m_Title = Value
            End Set
        End Property
    End Class
End Namespace
