' Wraps an avwcEmployeeProceduresDataGrid as a smart part, giving its title and description
' through ISmartPartInfo and passing paging and data provider parameter settings straight through
' to the inner grid. FillByPage, PageSize and the two Parameter properties read and write the grid
' itself, not this control. On load outside the designer, the grid is filled only when
' FillAtStartup is true. Fill can be called at any later time to reload it.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts
Namespace SmartParts
	Partial Public Class avwcEmployeeProceduresUserDataGrid
		Implements ISmartPartInfo

		#Region "Construction and Destruction"

		Public Sub New()
			' This call is required by the Windows Form Designer.
			InitializeComponent()

			' Add any initialization after the InitializeComponent() call.

		End Sub

		#End Region

		#Region "DataGrid"

		''' <summary>
		''' Hidden from the property window. Every forwarding property below works on whatever grid
		''' is assigned here.
		''' </summary>
		<Browsable(False)> Public Overridable Property [DataGrid]() As NetAdvantage.Controls.avwcEmployeeProceduresDataGrid
			Get
				Return userControlDataGridavwcEmployeeProcedures
			End Get
			Set(ByVal Value As NetAdvantage.Controls.avwcEmployeeProceduresDataGrid)
				Me.userControlDataGridavwcEmployeeProcedures = Value
			End Set
		End Property

		Private Sub avwcEmployeeProceduresUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
			' Skipping this in design mode keeps the designer from running a data fill while the
			' form is being edited.
			If Not DesignMode Then
				Me.SetComboBoxColumnProperties(True)
				If [FillAtStartup] Then
					DataGrid.Fill()
				End If
			End If
		End Sub

		Public Sub Fill()
			' Passes False, so a manual reload does not ask for column widths to be set, unlike
			' the load path, which passes True.
			Me.SetComboBoxColumnProperties(False)
			DataGrid.Fill()
		End Sub

		Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

		End Sub

		Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
			Dim valueList1 As Infragistics.Win.ValueList = Nothing
			' The list is rebuilt only when it already exists and its item count differs from the
			' view's row count. For example, 5 items against 7 rows causes a rebuild. With 7 items
			' against 7 rows, valueList1 stays Nothing and the existing items are kept untouched.
			If Not (Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) OrElse dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count = dataList.Count) Then
				dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
				valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
			End If
			' Covers the first call, when no list by that name exists yet.
			If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
				valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
			End If
			If valueList1 IsNot Nothing Then
				' Filling the dropDown with Ids and Names from xDefinitionTable table
				For Each dataRowView As DataRowView In dataList
					Dim dataRow As DataRow = dataRowView.Row
					Dim valueListItem As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
					' Each item stores the Id column as its value and shows the Name column as
					' text.
					valueListItem.DataValue = dataRow(Id)
					valueListItem.DisplayText = dataRow(Name).ToString()
					valueList1.ValueListItems.Add(valueListItem)
				Next
				' Keeps a reference to the source view in the list's Tag.
				DirectCast(valueList1, Infragistics.Shared.SubObjectBase).Tag = dataList
			End If
		End Sub

		Private Sub avwcEmployeeProceduresUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

		End Sub

		#End Region

		#Region "Data Loading"

		Private ReadOnly Property CurrentDataRow() As DataRow
			Get
				' An index of -1 means no row is current, so callers get Nothing instead of an
				' out-of-range lookup.
				If DataGrid.CurrentRowIndex = -1 Then
					Return Nothing
				End If
				' The index is applied to the grid's DataView, so it follows the view's sort and
				' filter order.
				Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
			End Get
		End Property

		#End Region

		#Region "ISmartPartInfo Members"

		''' <summary>
		''' Backing field for FillAtStartup. It starts as True, matching its DefaultValue attribute,
		''' so a new control fills on load unless this is turned off.
		''' </summary>
		Private m_FillAtStartup As Boolean = True

		<Browsable(False), Category("Deklarit Work With ")> Public Overridable ReadOnly Property [DataView]() As System.Data.DataView
			Get
				Return Me.DataGrid.DataView
			End Get
		End Property

		<DefaultValue(True), Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> Public Overridable Property FillAtStartup() As Boolean
			Get
				Return m_FillAtStartup
			End Get
			Set(ByVal Value As Boolean)
				m_FillAtStartup = Value
			End Set
		End Property

		<Category("Deklarit Work With "), DefaultValue(True)> Public Overridable Property [FillByPage]() As Boolean
			Get
				Return Me.DataGrid.FillByPage
			End Get
			Set(ByVal Value As Boolean)
				Me.DataGrid.FillByPage = Value
			End Set
		End Property

		<DefaultValue(60), Category("Deklarit Work With ")> Public Overridable Property [PageSize]() As Integer
			Get
				Return Me.DataGrid.PageSize
			End Get
			Set(ByVal Value As Integer)
				Me.DataGrid.PageSize = Value
			End Set
		End Property

		''' <summary>
		''' Description and Title start with the same text and can be changed independently.
		''' </summary>
		Private m_Description As String = "Work with avwcEmployeeProcedures"
		Public Property Description() As String Implements ISmartPartInfo.Description
			Get
				Return m_Description
			End Get
			Set(ByVal Value As String)
				m_Description = Value
			End Set
		End Property

		Private m_Title As String = "Work with avwcEmployeeProcedures"
		Public Property Title() As String Implements ISmartPartInfo.Title
			Get
				Return m_Title
			End Get
			Set(ByVal Value As String)
				m_Title = Value
			End Set
		End Property

		#End Region

		#Region "DeKlarit Data Provider Parameters"

		''' <summary>
		''' Parameter values are held by the inner grid and not stored on this control.
		''' </summary>
		<Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterintContactID() As Integer
			Get
				Return DataGrid.ParameterintContactID
			End Get
			Set(ByVal Value As Integer)
				DataGrid.ParameterintContactID = Value
			End Set
		End Property

		<Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterintProcedureID() As Integer
			Get
				Return DataGrid.ParameterintProcedureID
			End Get
			Set(ByVal Value As Integer)
				DataGrid.ParameterintProcedureID = Value
			End Set
		End Property

		#End Region

	End Class
End Namespace
