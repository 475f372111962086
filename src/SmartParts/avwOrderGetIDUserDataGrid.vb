' Wraps a generated order grid control in a smart part that a CompositeUI workspace can show: the
' Load handler fills the grid unless in design mode or FillAtStartup is False, and Fill lets
' callers refill on demand. Paging and the two query parameter properties store nothing here; they
' read and write straight through to the grid held in DataGrid. Title and Description give the
' workspace its caption text.
Imports DeKlarit.Win.Helper
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controls
Imports System.Data

Namespace SmartParts
	Partial Public Class avwOrderGetIDUserDataGrid
		Inherits System.Windows.Forms.UserControl
		Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

		Public Sub New()
			MyBase.New()

			'This call is required by the Windows Form Designer.
			InitializeComponent()
		End Sub

		#Region "Datagrid Properties"
		''' <summary>
		''' Backs FillAtStartup; its True start value matches the DefaultValue attribute, so the
		''' designer only writes the property out when it is set to False.
		''' </summary>
		Private m_FillAtStartup As Boolean = True
		
		Private Sub avwOrderGetIDUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
			' Skipping the fill in design mode keeps data access from running inside the Visual
			' Studio designer.
			If Not Me.DesignMode Then
	            If FillAtStartup Then
					DataGrid.Fill()
				End If
			End If    
		End Sub

		Public Sub Fill()
		    DataGrid.Fill()
		End Sub

		''' <summary>
		''' Replacing the grid here means every forwarding property below then talks to the new
		''' instance, so page and parameter values set on the old grid are not carried over.
		''' </summary>
		<System.ComponentModel.Browsable(False)> _
		Public Overridable Property DataGrid() As NetAdvantage.Controls.avwOrderGetIDDataGrid
			Get
				Return userControlDataGridavwOrderGetID
			End Get
			Set(ByVal Value As NetAdvantage.Controls.avwOrderGetIDDataGrid)
				userControlDataGridavwOrderGetID = Value
			End Set
		End Property
		
		<System.ComponentModel.DefaultValue(True)> _
		<System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
		<System.ComponentModel.Category("Deklarit Work With ")> _
		Public Overridable Property FillAtStartup() As Boolean
			Get
				Return m_FillAtStartup
			End Get
			Set(ByVal Value As Boolean)
				m_FillAtStartup = Value
			End Set
		End Property

		<System.ComponentModel.Browsable(False)> _
		<System.ComponentModel.Category("Deklarit Work With ")> _
		Public Overridable ReadOnly Property DataView() As System.Data.DataView
			Get
				Return DataGrid.DataView
			End Get			
		End Property

		<System.ComponentModel.DefaultValue(True)> _
		<System.ComponentModel.Category("Deklarit Work With ")> _
		Public Overridable Property FillByPage() As Boolean
			Get
				Return DataGrid.FillByPage
			End Get
			Set(ByVal Value As Boolean)
				DataGrid.FillByPage = Value
			End Set
		End Property

		''' <summary>
		''' DefaultValue only guides designer serialization and reset; the value actually in effect
		''' always comes from the wrapped grid.
		''' </summary>
		<System.ComponentModel.DefaultValue(60)> _
		<System.ComponentModel.Category("Deklarit Work With ")> _
		Public Overridable Property PageSize() As Integer
			Get
				Return DataGrid.PageSize
			End Get
			Set(ByVal Value As Integer)
				DataGrid.PageSize = Value
			End Set
		End Property
		#End Region
		
		#Region "Query Parameters"
		<System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterstrNumber() As System.String
			Get
				Return DataGrid.ParameterstrNumber
			End Get
			Set(ByVal Value As System.String)
				DataGrid.ParameterstrNumber = Value
			End Set
		End Property 
		<System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterstrDescription() As System.String
			Get
				Return DataGrid.ParameterstrDescription
			End Get
			Set(ByVal Value As System.String)
				DataGrid.ParameterstrDescription = Value
			End Set
		End Property 
		#End Region

		#Region "Grid InitializeRow handler"

	  Private Sub avwOrderGetIDUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
	  End Sub

		#End Region

		#Region " Current Row "
		''' <summary>
		''' CurrentRowIndex indexes the DataView, not the table, so index 2 returns the row behind
		''' the view's third item after any sort or filter; -1 means no current row and yields
		''' Nothing.
		''' </summary>
		Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
			Get
				If DataGrid.CurrentRowIndex = -1 Then Return Nothing
				Return DataView.Item(DataGrid.CurrentRowIndex).Row
			End Get
		End Property
		#End Region


		#Region "ISmartPartInfo Members"

		''' <summary>
		''' Workspaces read these start values through ISmartPartInfo until a caller sets
		''' Description or Title.
		''' </summary>
		Private m_Description As String = "Work with avwOrderGetID"
		Private m_Title As String = "Work with avwOrderGetID"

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
