' A user control that wraps an avwWeldNumberDataGrid child and passes its paging and
' filter-parameter properties straight through to that child, keeping only the startup flag, title
' and description itself. On load at run time it fills the child grid if FillAtStartup is set.
' Fill refills on demand, and the Title and Description properties satisfy ISmartPartInfo for the
' hosting workspace.
Imports System.ComponentModel
Imports NetAdvantage.Controls
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Resources

Namespace SmartParts

    ''' <summary>
    ''' Summary description for Work With avwWeldNumber.
    ''' </summary>
	Partial Public Class avwWeldNumberUserDataGrid
		Implements ISmartPartInfo

		''' <summary>
		''' Starts True to match the DefaultValue(True) on FillAtStartup, so the designer treats
		''' True as the unchanged setting.
		''' </summary>
		Private m_FillAtStartup As Boolean = True
		Private m_Description As String = "Work with avwWeldNumber"
		Private m_Title As String = "Work with avwWeldNumber"

		Public Sub New()

			' This call is required by the Windows.Forms Form Designer.
			InitializeComponent()

		End Sub

		''' <summary>
		''' Every pass-through property reads this child, so setting it to Nothing makes them throw
		''' NullReferenceException.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property [DataGrid]() As avwWeldNumberDataGrid
			Get
				Return userControlDataGridavwWeldNumber
			End Get

			Set(ByVal Value As avwWeldNumberDataGrid)
				userControlDataGridavwWeldNumber = Value
			End Set
		End Property

		<DefaultValue(True), Description("True= Fill at Startup. False= Not Fill"), Category("Deklarit Work With ")> _
		Public Overridable Property [FillAtStartup]() As Boolean
			Get
				Return m_FillAtStartup
			End Get

			Set(ByVal Value As Boolean)
				m_FillAtStartup = Value
			End Set
		End Property

		<Browsable(False), Category("Deklarit Work With ")> _
		Public Overridable ReadOnly Property [DataView]() As DataView
			Get
				Return DataGrid.DataView
			End Get
		End Property

		''' <summary>
		''' Stores nothing here, and neither does PageSize; both read and write the child grid, so
		''' the child's own values are the ones that apply.
		''' </summary>
		<DefaultValue(True), Category("Deklarit Work With ")> _
		Public Overridable Property [FillByPage]() As Boolean
			Get
				Return DataGrid.FillByPage
			End Get

			Set(ByVal Value As Boolean)
				DataGrid.FillByPage = Value
			End Set
		End Property

		<DefaultValue(60), Category("Deklarit Work With ")> _
		Public Overridable Property [PageSize]() As Integer
			Get
				Return DataGrid.PageSize
			End Get
			Set(ByVal Value As Integer)
				DataGrid.PageSize = Value
			End Set
		End Property

		''' <summary>
		''' The Parameter properties are held only on the child grid, so changing one and then
		''' calling Fill reaches the same object the fill uses.
		''' </summary>
		<Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterlngSpoolID() As Int64
			Get
				Return DataGrid.ParameterlngSpoolID
			End Get
			Set(ByVal Value As Int64)
				DataGrid.ParameterlngSpoolID = Value
			End Set
		End Property

		<Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterstrWeldNumber() As String
			Get
				Return DataGrid.ParameterstrWeldNumber
			End Get
			Set(ByVal Value As String)
				DataGrid.ParameterstrWeldNumber = Value
			End Set
		End Property

		<Category("DeKlarit Data Provider Parameters")> _
		Public Overridable Property ParameterblnIsActive() As Boolean
			Get
				Return DataGrid.ParameterblnIsActive
			End Get
			Set(ByVal Value As Boolean)
				DataGrid.ParameterblnIsActive = Value
			End Set
		End Property

		''' <summary>
		''' In design mode nothing is filled. At run time a False FillAtStartup skips the load-time
		''' fill, leaving the caller to call Fill itself.
		''' </summary>
		Private Sub avwWeldNumberUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

			If Not Me.DesignMode Then


				If Me.FillAtStartup Then
					Me.DataGrid.Fill()
				End If
			End If

		End Sub

		Public Sub Fill()
			DataGrid.Fill()
		End Sub

		Private Sub avwWeldNumberUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
		End Sub

		''' <summary>
		''' A CurrentRowIndex of -1 gives Nothing. Otherwise the index is used as a DataView
		''' position, so index 3 returns DataView(3).Row.
		''' </summary>
		Private ReadOnly Property CurrentDataRow() As DataRow
			Get
				If DataGrid.CurrentRowIndex = -1 Then
					Return Nothing
				End If
				Return Me.DataView(DataGrid.CurrentRowIndex).Row
			End Get
		End Property

		''' <summary>
		''' Initialized from m_Description, so the host sees "Work with avwWeldNumber" until it is
		''' set.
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
