Imports DeKlarit.Resources
'''--------------------------------------------------------------------
''' Project	: WinGeneratorInfragisticsModule
''' Class	: avwWeldOrderUserDataGrid
'''
''' <summary>
''' Implements the user control DataGrid avwWeldOrder.
''' </summary>
''' <remarks></remarks>
'''--------------------------------------------------------------------
Imports DeKlarit.Win.DataGrid
Imports DeKlarit.Practices.CompositeUI.NetAdvantage
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.ComponentModel
Namespace SmartParts
Public Class avwWeldOrderUserDataGrid : Inherits System.Windows.Forms.UserControl  : Implements ISmartPartInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Must stay equal to the DefaultValue(True) on FillAtStartup, or the designer will serialize
    ''' the wrong default.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

	Private m_Description As String = "Work with avwWeldOrder"
	Private m_Title As String = "Work with avwWeldOrder"

	''' <summary>
	''' Provides access to avwWeldOrder
	''' </summary>
	''' <value>avwWeldOrder</value>
	''' <remarks>Use <b>DataGrid</b> to access any of the avwWeldOrder properties and methods.</remarks>
	<Browsable(False)> _
	Public Overridable Property DataGrid() As NetAdvantage.Controls.avwWeldOrderDataGrid
		Get
			Return userControlDataGridavwWeldOrder
		End Get
		Set(ByVal Value As NetAdvantage.Controls.avwWeldOrderDataGrid)
			' Swaps only the reference. The control in Controls and the Load and InitializeRow
			' handlers stay on the grid created in InitializeComponent, and FillByPage, PageSize
			' and parameters set on the old grid are not carried over.
			userControlDataGridavwWeldOrder = Value
		End Set
	End Property


	''' <summary>
	''' Procedure executed when the user control is loaded.
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
    Private Sub avwWeldOrderUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)


        ' Skips the data fill when hosted in the designer. The inner grid is set to FillAtStartup
        ' = False in InitializeComponent, so this panel's flag alone decides whether the list
        ' loads at open.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
				Me.DataGrid.Fill()
            End If
        End If

	End Sub


    ''' <summary>
    ''' Fills the data grid.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Fill()

		' Fills on demand, regardless of FillAtStartup or DesignMode.
		Me.DataGrid.Fill()

	End Sub

	''' <summary>
	''' Procedure executed when each row is initialized.
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub avwWeldOrderUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

	Private ReadOnly Property CurrentDataRow() As DataRow
		Get
			' A value of -1 means no current row, so callers must handle Nothing.
			If Me.DataGrid.CurrentRowIndex = -1 Then
				Return Nothing
			Else
				' The index is applied to the DataView, so it follows the view's current sort and
				' filter rather than the table order.
				Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
			End If
		End Get
	End Property


#Region "Properties"

	''' <summary>
	''' Provides access to avwWeldOrder
	''' </summary>
	''' <value>avwWeldOrder DataView</value>
	''' <remarks>Use <b>DataView</b> to access any in the avwWeldOrder DataView.</remarks>
	<Browsable(False)> _
	<Category("Deklarit Work With ")> _
	Public Overridable ReadOnly Property DataView() As DataView
		Get
			Return Me.DataGrid.DataView
		End Get
	End Property

	''' <summary>
	''' Gets or sets whether the grid shows only a page of data.
	''' </summary>
	''' <remarks>Default is <b>True</b>.</remarks>
	<Category("Deklarit Work With ")> _
	<DefaultValue(True)> _
	Public Overridable Property FillByPage() As Boolean
		Get
			' Stored only on the inner grid; this panel keeps no copy.
			Return Me.DataGrid.FillByPage
		End Get
		Set(ByVal Value As Boolean)
			Me.DataGrid.FillByPage = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the number of records to be filled into the DataGrid.
	''' </summary>
	''' <remarks>Default value is <b>60</b> rows.</remarks>
	<Category("Deklarit Work With ")> _
	<DefaultValue(60)> _
	Public Overridable Property PageSize() As Integer
		Get
			Return Me.DataGrid.PageSize
		End Get
		Set(ByVal Value As Integer)
			Me.DataGrid.PageSize = Value
		End Set
	End Property

    ''' <summary>
    ''' Indicates if the DataGrid will be filled at startup (<b>Not Runtime</b>)
    ''' </summary>
    ''' <value>True= Fill at Startup. False= Not Fill</value>
    ''' <remarks></remarks>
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


	''' <summary>
	''' Gets or sets the value for the parameter lngSpoolID.-
	''' </summary>
	<Category("DeKlarit Data Provider Parameters")> _
	Public Overridable Property ParameterlngSpoolID() As Long
		Get
			Return Me.DataGrid.ParameterlngSpoolID
		End Get
		Set(ByVal Value As Long)
			' Changing a parameter does not refill the grid. Call Fill afterwards to apply it.
			Me.DataGrid.ParameterlngSpoolID = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the value for the parameter lngWeldID.-
	''' </summary>
	<Category("DeKlarit Data Provider Parameters")> _
	Public Overridable Property ParameterlngWeldID() As Long
		Get
			Return Me.DataGrid.ParameterlngWeldID
		End Get
		Set(ByVal Value As Long)
			Me.DataGrid.ParameterlngWeldID = Value
		End Set
	End Property

	''' <summary>
	''' Gets or sets the value for the parameter strWeldNumber.-
	''' </summary>
	<Category("DeKlarit Data Provider Parameters")> _
	Public Overridable Property ParameterstrWeldNumber() As String
		Get
			Return Me.DataGrid.ParameterstrWeldNumber
		End Get
		Set(ByVal Value As String)
			Me.DataGrid.ParameterstrWeldNumber = Value
		End Set
	End Property

#End Region

    ''' <summary>
    ''' Description and Title start with the same text and are what ISmartPartInfo shows for this
    ''' panel.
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
