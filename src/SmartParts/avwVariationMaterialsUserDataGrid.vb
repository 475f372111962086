' Wraps an avwVariationMaterialsDataGrid in a user control that a composite UI shell can host as a
' smart part with a title and description. Most properties forward straight to the inner grid
' (data view, paging, page size, job id parameter), while FillAtStartup is kept on this control.
' The load handler, outside design mode, prepares combo box columns and then fills the grid if
' FillAtStartup is set. The public Fill prepares the columns and refills the grid. CreateValueList
' turns a DataView into a named grid value list that maps an id column to display text.
#Region "Imports"
Option Strict On
Imports NetAdvantage.Controls
Imports Infragistics.Win

Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

#End Region

Namespace SmartParts

	'''<summary>
	''' UserControl for avwVariationMaterialsDataGrid
	'''</summary>
	Partial Public Class avwVariationMaterialsUserDataGrid
		Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Hidden from the property browser; DataView, FillByPage, PageSize, ParameterintJobID and
        ''' CurrentDataRow all read through this getter, so assigning a different grid redirects all
        ''' of them.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwVariationMaterialsDataGrid
            Get
                Return (Me.userControlDataGridavwVariationMaterials)
            End Get
            Set(ByVal Value As NetAdvantage.Controls.avwVariationMaterialsDataGrid)
                userControlDataGridavwVariationMaterials = Value
            End Set
        End Property

        <Category("Deklarit Work With "), _
        DefaultValue(True), _
        Description("True= Fill at Startup. False= Not Fill")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property
        ''' <summary>
        ''' Starts True to match the DefaultValue attribute, so the designer only writes it out when
        ''' it is set to False.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        ''' <summary>
        ''' CurrentDataRow indexes this view with the grid's current row index.
        ''' </summary>
        <Category("Deklarit Work With "), Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return Me.DataGrid.DataView()
            End Get
        End Property

        <Category("Deklarit Work With "), _
            DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return Me.DataGrid.FillByPage()
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage() = Value
            End Set
        End Property

        <Category("Deklarit Work With "), _
                   DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize()
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize() = Value
            End Set
        End Property

        ''' <summary>
        ''' The value lives only on the inner grid; this control keeps no copy of it.
        ''' </summary>
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterintJobID() As Long
            Get
                Return Me.DataGrid.ParameterintJobID()
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.ParameterintJobID() = Value
            End Set
        End Property

        ''' <summary>
        ''' Skipping this in design mode keeps the designer from filling data; True asks for column
        ''' widths to be set on this first preparation.
        ''' </summary>
        Private Sub avwVariationMaterialsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

            If Not Me.DesignMode( _
            ) Then

                SetComboBoxColumnProperties(True)

                If Me.FillAtStartup() Then
                    Me.DataGrid.Fill()
                End If

            End If
        End Sub


        ''' <summary>
        ''' Passes False so column widths are not set again on a refill, then fills the inner grid.
        ''' </summary>
        Public Sub Fill()
            SetComboBoxColumnProperties(False)
            Me.DataGrid.Fill()
        End Sub


        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
        End Sub
        ''' <summary>
        ''' Builds or reuses the value list named valueListName on dataGrid1, taking each item's
        ''' value from the Id column and its text from the Name column of dataList.
        ''' </summary>
        Private Shared Sub CreateValueList( _
        ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, _
        ByVal valueListName As String, ByVal dataList As DataView, _
        ByVal Id As String, ByVal Name As String)
            Dim valueList As Infragistics.Win.ValueList = Nothing

            'Remove the ValueList in case the number of values is not the same
            If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                ' After removal the list is added again empty, so the Exists check below is false
                ' and the new list is filled.
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            ' valueList stays Nothing only when a list with the same item count already exists;
            ' with 5 items and 5 rows it is reused untouched even if the values changed, while 6
            ' rows rebuild it.
            If valueList Is Nothing = False Then
                Dim foreignRow As DataRowView
                Dim foreignDataRow As DataRow
                Dim valueListItem As Infragistics.Win.ValueListItem
                For Each foreignRow In dataList
                    foreignDataRow = foreignRow.Row
                    valueListItem = New Infragistics.Win.ValueListItem
                    valueListItem.DataValue = foreignDataRow(Id)
                    valueListItem.DisplayText = foreignDataRow(Name).ToString
                    valueList.ValueListItems.Add(valueListItem)
                Next
                ' The source view is kept on the list's Tag.
                valueList.Tag = dataList
            End If
        End Sub


        Private Sub avwVariationMaterialsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)
        End Sub

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means the grid has no current row, so Nothing is returned instead
                ' of indexing the view.
                If Me.DataGrid.CurrentRowIndex() = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView(Me.DataGrid.CurrentRowIndex()).Row()
                End If
            End Get
        End Property

#Region "ISmartPartInfo Interface"

        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = value
            End Set
        End Property
        ''' <summary>
        ''' Text the shell shows for this smart part until a caller sets Description.
        ''' </summary>
        Private m_Description As String = "Work with avwVariationMaterials"


        Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                m_Title = value
            End Set
        End Property
        Private m_Title As String = "Work with avwVariationMaterials"

#End Region

    End Class

End Namespace
