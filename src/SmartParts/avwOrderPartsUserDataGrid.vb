' A user control that wraps an avwOrderPartsDataGrid and passes its paging settings, data view and
' two order/part parameters straight through to that inner grid. Its load handler fills the grid
' outside design mode when FillAtStartup is true, and Fill lets callers fill it on demand. Title
' and description are kept in fields for CompositeUI smart part info.
#Region " Imports "

Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI
Imports DeKlarit.Win.Helper
Imports DeKlarit.SaaB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

#End Region

Namespace SmartParts

	Partial Public Class avwOrderPartsUserDataGrid
		Implements ISmartPartInfo

		''' <summary>
		''' Defaults to True, so the load handler fills the grid unless this is turned off first.
		''' </summary>
		Private m_FillAtStartup As Boolean = True
		Private m_Description As String = "Work with avwOrderParts"
		Private m_Title As String = "Work with avwOrderParts"

		Public Sub New()
			MyBase.New()

			InitializeComponent()
		End Sub

		''' <summary>
		''' Every pass-through property below reads and writes this control, so swapping it
		''' redirects paging, parameters and DataView.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property DataGrid() As NetAdvantage.Controls.avwOrderPartsDataGrid
			Get
				Return userControlDataGridavwOrderParts
			End Get
			Set(ByVal Value As NetAdvantage.Controls.avwOrderPartsDataGrid)
				userControlDataGridavwOrderParts = Value
			End Set
		End Property

		<DefaultValue(GetType(Boolean), "True"), _
		Category("Deklarit Work With "), _
		Description("True= Fill at Startup. False= Not Fill")> _
		Public Overridable Property FillAtStartup() As Boolean
			Get
				Return m_FillAtStartup
			End Get
			Set(ByVal Value As Boolean)
				m_FillAtStartup = Value
			End Set
		End Property

		<Category("Deklarit Work With "), _
		Browsable(False)> _
		Public Overridable ReadOnly Property DataView() As DataView
			Get
				' CurrentDataRow indexes into this view, which is owned by the inner grid.
				Return DataGrid.DataView
			End Get
		End Property

		''' <summary>
		''' The DefaultValue attributes only inform the designer; the live values are held by the
		''' grid.
		''' </summary>
		<DefaultValue(GetType(Boolean), "True"), _
		Category("Deklarit Work With ")> _
		Public Overridable Property FillByPage() As Boolean
			Get
				Return DataGrid.FillByPage
			End Get
			Set(ByVal Value As Boolean)
				DataGrid.FillByPage = Value
			End Set
		End Property

		<DefaultValue(GetType(Integer), "60"), _
		Category("Deklarit Work With ")> _
		Public Overridable Property PageSize() As Integer
			Get
				Return DataGrid.PageSize
			End Get
			Set(ByVal Value As Integer)
				DataGrid.PageSize = Value
			End Set
		End Property

		''' <summary>
		''' Stored only on the inner grid; this control keeps no copy of either parameter.
		''' </summary>
		<Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterlngOrderID() As Long
			Get
				Return DataGrid.ParameterlngOrderID
			End Get
			Set(ByVal value As Long)
				DataGrid.ParameterlngOrderID = value
			End Set
		End Property

		<Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterlngPartID() As Long
			Get
				Return DataGrid.ParameterlngPartID
			End Get
			Set(ByVal value As Long)
				DataGrid.ParameterlngPartID = value
			End Set
		End Property

		Private Sub avwOrderPartsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
			' Skipping this in the designer keeps a fill from running at design time.
			If Not DesignMode Then
				'Load
				If FillAtStartup Then
					DataGrid.Fill()
				End If
			End If
		End Sub

		''' <summary>
		''' Lets callers fill explicitly, for example when FillAtStartup is False.
		''' </summary>
		Public Sub Fill()
			DataGrid.Fill()
		End Sub

		Private Sub avwOrderPartsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

		End Sub

		Private ReadOnly Property CurrentDataRow() As DataRow
			Get
				' -1 means no current row, so Nothing is returned instead of indexing the view.
				If DataGrid.CurrentRowIndex = -1 Then
					Return Nothing
				End If
				' The grid's row index is used as a position in the DataView, so index 2 gives the
				' view's third row.
				Return DataView(DataGrid.CurrentRowIndex).Row
			End Get
		End Property

		''' <summary>
		''' Description and Title start with the same text and are exposed through ISmartPartInfo.
		''' </summary>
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

	End Class
End Namespace
