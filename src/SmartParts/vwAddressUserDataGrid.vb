' A smart part that wraps a vwAddress data grid control and forwards its paging, page size and
' company ID settings to that grid, while supplying a title and description through
' ISmartPartInfo. The load handler fills the grid outside the designer when FillAtStartup is set,
' and Fill lets callers run the same fill later. DataView and CurrentDataRow read through to the
' inner grid rather than holding data here.
Imports System.ComponentModel

Namespace SmartParts
	Public Class vwAddressUserDataGrid
		Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

		''' <summary>
		''' Defaults to True, so the load handler fills the grid unless a host clears this first.
		''' </summary>
		Private m_FillAtStartup As Boolean = True
		Private m_Description As String = "Work with vwAddress"
		Private m_Title As String = "Work with vwAddress"

		Public Sub New()
			MyBase.New()

			'This call is required by the Windows Form Designer.
			InitializeComponent()

		End Sub

		''' <summary>
		''' Hidden from the property grid; the wrapper's own properties expose the grid's settings
		''' instead.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property DataGrid() As NetAdvantage.Controls.vwAddressDataGrid
			Get
				Return userControlDataGridvwAddress
			End Get
			Set(ByVal Value As NetAdvantage.Controls.vwAddressDataGrid)
				userControlDataGridvwAddress = Value
			End Set
		End Property

		<System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
		   Category("Deklarit Work With "), _
		   DefaultValue(True)> _
		Public Overridable Property FillAtStartup As Boolean
			Get
				Return m_FillAtStartup
			End Get
			Set(ByVal Value As Boolean)
				m_FillAtStartup = Value
			End Set
		End Property
		<Browsable(False), _
		 Category("Deklarit Work With ")> _
		Public Overridable ReadOnly Property DataView() As DataView
			Get
				Return Me.DataGrid.DataView
			End Get
		End Property

		''' <summary>
		''' Holds no state of its own and reads and writes the inner grid, so DataGrid must be set.
		''' </summary>
		<Category("Deklarit Work With "), _
		  DefaultValue(True)> _
		Public Overridable Property FillByPage() As Boolean
			Get
				Return Me.DataGrid.FillByPage
			End Get
			Set(ByVal Value As Boolean)
				Me.DataGrid.FillByPage = Value
			End Set
		End Property
		<Category("Deklarit Work With "), _
		  DefaultValue(60)> _
		Public Overridable Property PageSize() As Integer
			Get
				Return Me.DataGrid.PageSize
			End Get
			Set(ByVal Value As Integer)
				Me.DataGrid.PageSize = Value
			End Set
		End Property

		''' <summary>
		''' The company ID is stored on the grid, not in this wrapper.
		''' </summary>
		<Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterintCompanyID() As Integer
			Get
				Return Me.DataGrid.ParameterintCompanyID
			End Get
			Set(ByVal Value As Integer)
				Me.DataGrid.ParameterintCompanyID = Value
			End Set
		End Property

		Private Sub vwAddressUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
			' The DesignMode check stops the grid from filling while the control is open in the
			' designer.
			If Me.DesignMode = False Then
				If Me.FillAtStartup = True Then
					DataGrid.Fill()
				End If
			End If
		End Sub

		Public Sub Fill()
			Me.DataGrid.Fill()
		End Sub

		Private Sub vwAddressUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

		End Sub
#Region " Properties "
		Private ReadOnly Property CurrentDataRow() As DataRow
			Get
				' An index of -1 means there is no current row, giving Nothing. Otherwise the
				' index is a view position, so index 3 returns the row behind the fourth DataView
				' entry, which follows the view's order.
				If DataGrid.CurrentRowIndex = -1 Then Return Nothing Else Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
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
