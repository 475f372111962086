' A user control that wraps one inner avwOrderSuppliersDataGrid and hands almost all of its work
' to it. The paging, parameter and data-view properties keep no state of their own; they read and
' write the inner grid directly. When Load runs outside the designer, it fills the grid if
' FillAtStartup is True. Fill lets a caller reload the grid on demand. Title and Description are
' field-backed values that a CompositeUI smart-part host can show.
Option Strict On
Option Explicit On

Imports DeKlarit.Resources

Imports NetAdvantage.Controls

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
	Partial Public Class avwOrderSuppliersUserDataGrid
		Inherits System.Windows.Forms.UserControl
		Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

		Public Sub New()
			MyBase.New()

			'This call is required by the Windows Form Designer.
			InitializeComponent()

			'Add any initialization after the InitializeComponent() call

		End Sub

#Region " Code for fill action "

		''' <summary>
		''' Defaults to True, so the grid fills on load unless this is set to False before Load
		''' runs.
		''' </summary>
		Private m_FillAtStartup As Boolean = True
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property DataGrid() As Controls.avwOrderSuppliersDataGrid
			Get
				' Returns the designer-created grid field, so assigning a new grid here changes
				' where every forwarding property below reads and writes.
				Return userControlDataGridavwOrderSuppliers
			End Get
			Set(ByVal Value As Controls.avwOrderSuppliersDataGrid)
				userControlDataGridavwOrderSuppliers = Value
			End Set
		End Property
		<System.ComponentModel.Category("Deklarit Work With ")> _
		<System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), System.ComponentModel.DefaultValue(True)> _
		Public Overridable Property FillAtStartup() As Boolean
			Get
				Return m_FillAtStartup
			End Get
			Set(ByVal Value As Boolean)
				m_FillAtStartup = Value
			End Set
		End Property


		<System.ComponentModel.Browsable(False), System.ComponentModel.Category("Deklarit Work With ")> _
		Public Overridable ReadOnly Property DataView() As System.Data.DataView
			Get
				Return DataGrid.DataView
			End Get
		End Property

		<System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> _
		Public Overridable Property FillByPage() As Boolean
			Get
				' Nothing is stored here; DefaultValue only tells the designer when to skip
				' serializing the value.
				Return DataGrid.FillByPage
			End Get
			Set(ByVal Value As Boolean)
				DataGrid.FillByPage = Value
			End Set
		End Property


		<System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> _
		Public Overridable Property PageSize() As Integer
			Get
				Return DataGrid.PageSize
			End Get
			Set(ByVal Value As Integer)
				DataGrid.PageSize = Value
			End Set
		End Property

		<System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterlngOrderID() As Long
			Get
				' Kept only on the inner grid, so the value is lost if DataGrid is replaced with a
				' new grid.
				Return DataGrid.ParameterlngOrderID
			End Get
			Set(ByVal Value As Long)
				DataGrid.ParameterlngOrderID = Value
			End Set
		End Property

		<System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterlngSupplierID() As Long
			Get
				Return DataGrid.ParameterlngSupplierID
			End Get
			Set(ByVal Value As Long)
				DataGrid.ParameterlngSupplierID = Value
			End Set
		End Property


#End Region 'Fill

		Private Sub avwOrderSuppliersUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
			' Skipping the fill at design time keeps the designer from running data access when it
			' loads the control.
			If Not Me.DesignMode Then
				If Me.FillAtStartup Then
					Me.DataGrid.Fill()
				End If
			End If
		End Sub

		''' <summary>
		''' Lets a caller fill the grid later, for example after setting parameters with
		''' FillAtStartup set to False.
		''' </summary>
		Public Sub Fill()
			Me.DataGrid.Fill()
		End Sub

#Region " Initialize row event "

		Private Sub avwOrderSuppliersUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

		End Sub


		Private ReadOnly Property CurrentDataRow() As DataRow
			Get
				' A current row index of -1 means no row is selected, so the property returns
				' Nothing instead of indexing the view.
				If Me.DataGrid.CurrentRowIndex = -1 Then
					Return Nothing
				Else
					' The grid's index is applied to the DataView, not to the table, so index 2
					' gives the third row in the view's sorted and filtered order.
					Return DataView.Item(Me.DataGrid.CurrentRowIndex).Row
				End If
			End Get
		End Property
#End Region

#Region " Members that implement the ISmartPartInfo "

		''' <summary>
		''' Both strings start equal and are plain fields, so a host can override either one
		''' separately.
		''' </summary>
		Private m_Description As String = "Work with avwOrderSuppliers"
		Private m_Title As String = "Work with avwOrderSuppliers"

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
