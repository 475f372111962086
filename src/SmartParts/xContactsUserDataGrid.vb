' A user control that wraps an xContactsDataGrid and exposes its loading settings to the designer,
' plus a title and description for CompositeUI smart-part hosting. Nearly every settings property
' keeps no state of its own and reads or writes the inner grid directly. Loading fills the grid
' once unless disabled, and Fill reloads it on demand. CurrentDataRow maps the grid's current
' index through the grid's DataView.
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.Controls
Imports System.ComponentModel

Namespace SmartParts
	Public Class xContactsUserDataGrid
		Implements ISmartPartInfo

		Public Sub New()
			MyBase.New()

			'This call is required by the Windows Form Designer.
			InitializeComponent()

		End Sub

		''' <summary>
		''' Fills only at run time and only while FillAtStartup is true (its default). The designer
		''' therefore never queries data, and a host can defer loading by clearing the flag before
		''' load.
		''' </summary>
		Private Sub xContactsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
			If Not Me.DesignMode Then
				If FillAtStartup Then
					Me.DataGrid.Fill()
				End If
			End If
		End Sub

#Region "Fill By Methods"
		''' <summary>
		''' Reloads the inner grid on demand, for hosts that turned FillAtStartup off or changed the
		''' fill settings after load.
		''' </summary>
		Public Sub Fill()
			Me.DataGrid.Fill()
		End Sub
#End Region

#Region " Init Row "

		Private Sub xContactsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

		End Sub

#End Region


#Region " Properties & Methods "

		''' <summary>
		''' Hidden from the property browser. The setter replaces the backing grid field, so every
		''' forwarding property below then acts on the new grid.
		''' </summary>
		<Browsable(False)> _
		Public Overridable Property DataGrid() As NetAdvantage.Controls.xContactsDataGrid
			Get
				Return Me.userControlDataGridxContacts
			End Get
			Set(ByVal Value As NetAdvantage.Controls.xContactsDataGrid)
				Me.userControlDataGridxContacts = Value
			End Set
		End Property

		''' <summary>
		''' The initializer matches DefaultValue(True), so the designer treats True as unchanged and
		''' writes out only False.
		''' </summary>
		Private m_FillAtStartup As Boolean = True
		<Category("Deklarit Work With "), _
		Description("True= Fill at Startup. False= Not Fill"), _
		DefaultValue(True)> _
		Public Overridable Property FillAtStartup() As Boolean
			Get
				Return m_FillAtStartup
			End Get
			Set(ByVal Value As Boolean)
				m_FillAtStartup = Value
			End Set
		End Property

		<Browsable(False), _
		Category("Deklarit Work With ")> _
		Public Overridable ReadOnly Property DataView() As System.Data.DataView
			Get
				Return Me.DataGrid.DataView
			End Get
		End Property

		''' <summary>
		''' FillByPage and PageSize store nothing here. Their DefaultValue attributes describe the
		''' real value only if the inner grid starts with the same values.
		''' </summary>
		<DefaultValue(True), _
		Category("Deklarit Work With ")> _
		Public Overridable Property FillByPage() As Boolean
			Get
				Return DataGrid.FillByPage
			End Get
			Set(ByVal Value As Boolean)
				DataGrid.FillByPage = Value
			End Set
		End Property

		<DefaultValue(60), _
		Category("Deklarit Work With ")> _
		Public Overridable Property PageSize() As Integer
			Get
				Return DataGrid.PageSize
			End Get
			Set(ByVal Value As Integer)
				DataGrid.PageSize = Value
			End Set
		End Property

		<DefaultValue("Fill"), _
		TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
		Category("Deklarit Work With ")> _
		Public Overridable Property FillMethod() As String
			Get
				Return DataGrid.FillMethod
			End Get
			Set(ByVal Value As String)
				DataGrid.FillMethod = Value
			End Set
		End Property

		<Category("Deklarit Work With ")> _
		Public Overridable Property FillByDepartmentIDDepartmentID() As Long
			Get
				Return DataGrid.FillByDepartmentIDDepartmentID
			End Get
			Set(ByVal Value As Long)
				DataGrid.FillByDepartmentIDDepartmentID = Value
			End Set
		End Property

		<Category("Deklarit Work With ")> _
		Public Overridable Property FillBySalutationIDSalutationID() As Long
			Get
				Return DataGrid.FillBySalutationIDSalutationID
			End Get
			Set(ByVal Value As Long)
				DataGrid.FillBySalutationIDSalutationID = Value
			End Set
		End Property

		<Category("Deklarit Work With ")> _
		Public Overridable Property FillByCompanyIDCompanyID() As Long
			Get
				Return DataGrid.FillByCompanyIDCompanyID
			End Get
			Set(ByVal Value As Long)
				DataGrid.FillByCompanyIDCompanyID = Value
			End Set
		End Property

		''' <summary>
		''' An index of -1 means there is no current row, so Nothing is returned. The index
		''' addresses the DataView, not the table. With a sorted view, index 0 gives the first row
		''' in view order, which can be any row of the table.
		''' </summary>
		Private ReadOnly Property CurrentDataRow() As DataRow
			Get
				If Me.DataGrid.CurrentRowIndex = -1 Then
					Return Nothing
				End If
				Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
			End Get
		End Property

#End Region

#Region "Description"

		''' <summary>
		''' Title and Description start with the same text but are set independently through
		''' ISmartPartInfo.
		''' </summary>
		Private m_Description As String = "Work with xContacts"

		Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
			Get
				Return m_Description
			End Get
			Set(ByVal Value As String)
				m_Description = Value
			End Set
		End Property


#End Region

#Region "Title"

		Private m_Title As String = "Work with xContacts"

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
