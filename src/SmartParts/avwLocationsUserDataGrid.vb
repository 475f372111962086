' Hosts a locations data grid control as a CompositeUI smart part and exposes the inner grid,
' passing paging, page size and the description parameter straight through to it. Every
' data-related property reads or writes the wrapped grid, so that grid must be set before any of
' them is used. At load the grid is filled unless FillAtStartup is False or the control is in
' design mode, and Fill lets a caller fill it later. Title and Description supply the text the
' workspace shows for the part.
Option Strict Off
Option Explicit On 

Namespace SmartParts
Public Class avwLocationsUserDataGrid
	Inherits System.Windows.Forms.UserControl
	Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

	''' <summary>
	''' Starts as True, which matches the DefaultValue attribute on FillAtStartup, so the designer
	''' does not serialize the default.
	''' </summary>
	Private m_FillAtStartup As Boolean = True

	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		
	End Sub

    ''' <summary>
    ''' Hidden from the property grid. All the forwarding properties below go through this getter,
    ''' so assigning a new grid here points them all at that grid.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As Controls.avwLocationsDataGrid
        Get
            Return userControlDataGridavwLocations
        End Get
        Set(ByVal Value As Controls.avwLocationsDataGrid)
            usercontroldatagridavwlocations = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True), _
     System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
     System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' The DefaultValue attributes on these forwarding properties only tell the designer what to
    ''' skip when serializing; the actual starting values are whatever the wrapped grid holds.
    ''' </summary>
    <System.ComponentModel.DefaultValue(True), _
     System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(60), _
     System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrDescription() As String
        Get
            Return DataGrid.ParameterstrDescription
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrDescription = Value
        End Set
    End Property

    Private Sub avwLocationsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from loading data. FillAtStartup
        ' lets a host postpone loading and call Fill itself.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                datagrid.Fill()
            End If
        End If
    End Sub
    Public Sub Fill()
        datagrid.Fill()
    End Sub

	Private Sub avwLocationsUserDataGrid_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

	End Sub
	
	''' <summary>
	''' Returns Nothing when the grid reports no current row (index -1). Otherwise the index is read
	''' as a position in DataView: index 2 yields the DataRow behind the view's third row, which
	''' follows the view's sort and filter order rather than the table order.
	''' </summary>
	Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
		Get
			If DataGrid.CurrentRowIndex = -1 Then
				Return Nothing
			End If
			Return DataView(DataGrid.CurrentRowIndex).Row
		End Get
	End Property

	''' <summary>
	''' Title and Description both start as "Work with avwLocations" and can be replaced by the
	''' host.
	''' </summary>
	Private m_Description As String = "Work with avwLocations"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Set(ByVal Value As String)
            m_Description = Value
        End Set
        Get
            Return m_Description
        End Get
    End Property
    Private m_Title As String = "Work with avwLocations"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Set(ByVal Value As String)
            m_Title = Value
        End Set
        Get
            Return m_Title
        End Get
    End Property

End Class
End Namespace
