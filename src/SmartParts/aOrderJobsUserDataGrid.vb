' A user control that hosts an aOrderJobsDataGrid and exposes its fill and paging settings and its
' two filter keys as designer properties, nearly all of them reading and writing straight through
' to the hosted grid rather than keeping their own copies. Data is loaded into the grid either by
' aOrderJobsUserDataGrid_Load, when the control runs outside the designer and FillAtStartup is
' true, or by an explicit call to Fill. Title and Description are the only values besides
' FillAtStartup kept in this class's own fields, and they serve the ISmartPartInfo contract.
Imports    SteelManufacturingSystemBusinessFramework

Namespace SmartParts
Partial Public Class aOrderJobsUserDataGrid
	Inherits System.Windows.Forms.UserControl
	Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

	Public Sub New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Datagrid Control
	''' </summary>
	''' <value>Datagrid Control</value>
	<System.ComponentModel.Browsable(False)> _
	Public Overridable Property DataGrid() As NetAdvantage.Controls.aOrderJobsDataGrid

		Get
			' Every pass-through property below reaches the grid through this getter, so assigning
			' a new grid here redirects all of them to that grid.
			Return userControlDataGridaOrderJobs
		End Get
		Set(ByVal Value As NetAdvantage.Controls.aOrderJobsDataGrid)

			userControlDataGridaOrderJobs = Value
		End Set
	End Property

	<System.ComponentModel.Category("Deklarit Work With ")> _
	<System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
	<System.ComponentModel.DefaultValue(True)> _
	Public Overridable Property FillAtStartup() As Boolean
		Get
			Return m_FillAtStartup
		End Get
		Set(ByVal Value As Boolean)
			m_FillAtStartup = Value
		End Set
	End Property

	''' <summary>
	''' Datagrid DataView
	''' </summary>
	''' <value>DataGrid.DataView property.</value>
	''' <remarks>Convinience property to get access to underlying DataView.
	''' </remarks>
	<System.ComponentModel.Category("Deklarit Work With ")> _
	<System.ComponentModel.Browsable(False)> _
	Public Overridable ReadOnly Property DataView() As System.Data.DataView
		Get
			' Read from the grid on each access and never cached here, so callers always see
			' whatever view the current grid holds.
			Return DataGrid.DataView
		End Get
	End Property

	''' <summary>
	''' True = Fill By Page. False= Not Fill By Page
	''' </summary>
	''' <value>True/False</value>
	<System.ComponentModel.Category("Deklarit Work With ")> _
	<System.ComponentModel.DefaultValue(True)> _
	Public Overridable Property FillByPage() As Boolean
		Get
			Return DataGrid.FillByPage
		End Get
		Set(ByVal Value As Boolean)
			DataGrid.FillByPage = Value
		End Set
	End Property


	''' <summary>
	''' Only if FillByPage=True:  maximum numbers of records Fill method will load into the DataView
	''' </summary>
	''' <value>Pagesize</value>
	<System.ComponentModel.Category("Deklarit Work With ")> _
	<System.ComponentModel.DefaultValue(60)> _
	Public Overridable Property PageSize() As Integer
		Get
			Return DataGrid.PageSize
		End Get
		Set(ByVal Value As Integer)
			DataGrid.PageSize = Value
		End Set
	End Property

	''' <summary>
	''' Name of the IODataView Fill method to be used to fill the underlying DataView
	''' </summary>
	''' <value>Fill method name.</value>
	<System.ComponentModel.Category("Deklarit Work With ")> _
	<System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
	<System.ComponentModel.DefaultValue("Fill")> _
	Public Overridable Property FillMethod() As String
		Get
			Return DataGrid.FillMethod
		End Get
		Set(ByVal Value As String)

			DataGrid.FillMethod = Value
		End Set
	End Property


	''' <summary>
	''' The value is stored on the grid itself; reading it back after replacing the grid returns the
	''' new grid's value, not the one set earlier.
	''' </summary>
	<System.ComponentModel.Category("Deklarit Work With ")> _
	Public Overridable Property FillByOrderIDOrderID() As Long
		Get
			Return DataGrid.FillByOrderIDOrderID
		End Get
		Set(ByVal Value As Long)
			DataGrid.FillByOrderIDOrderID = Value
		End Set
	End Property


	<System.ComponentModel.Category("Deklarit Work With ")> _
	Public Overridable Property FillByJobIDJobID() As Long
		Get
			Return DataGrid.FillByJobIDJobID
		End Get
		Set(ByVal Value As Long)
			DataGrid.FillByJobIDJobID = Value
		End Set
	End Property


	Private Sub aOrderJobsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
		' DesignMode is true when the control is hosted in the forms designer, so no data fill
		' runs while the form is being edited.
		If Not DesignMode Then
			If FillAtStartup Then
				DataGrid.Fill()
			End If
		End If
	End Sub

	''' <summary>
	''' Unlike the load routine, this reloads unconditionally, ignoring both DesignMode and
	''' FillAtStartup.
	''' </summary>
	Public Overloads Sub Fill()
		DataGrid.Fill()
	End Sub

	Private Sub aOrderJobsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

	End Sub

	Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
		Get
			' A CurrentRowIndex of -1 means no row is current, for example in an empty grid;
			' returning Nothing here avoids indexing the DataView with -1, which would throw.
			If DataGrid.CurrentRowIndex = -1 Then
				Return Nothing
			End If

			' The index selects a row of the DataView, so when the view is sorted or filtered,
			' index 2 yields the third row as displayed, not the table's third row.
			Return DataView(DataGrid.CurrentRowIndex).Row
		End Get
	End Property

#Region "Private Members"
	''' <summary>
	''' Fill at Startup - default= True
	''' </summary>
	Private m_FillAtStartup As Boolean = True

	''' <summary>
	''' IsmartpartInfo member 
	''' </summary>
	Private m_Description As String = "Work with aOrderJobs"

	''' <summary>
	''' IsmartpartInfo member 
	''' </summary>
	Private m_Title As String = "Work with aOrderJobs"


#Region "ISmartPartInfo"

	''' <summary>
	''' Defaults to "Work with aOrderJobs" from the private field and is kept only here, with no
	''' link to the grid.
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

#End Region

#End Region

End Class
End Namespace
