' A user control that hosts a part-categories grid and presents it to a CompositeUI workspace as a
' smart part with a title and description. Its load handler fills the grid unless it is in design
' mode or FillAtStartup is False, and Fill lets the host load the grid later. The paging and
' parameter properties keep no state of their own: each read or write goes straight to whatever
' control DataGrid currently returns.
Imports System.ComponentModel

Namespace SmartParts
Partial Public Class avwPartCategoriesUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Filling is skipped in design mode so the designer does not run a data load. Setting
    ''' FillAtStartup to False leaves the grid empty until Fill is called.
    ''' </summary>
    Private Sub avwPartCategoriesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode() Then
            If FillAtStartup Then DataGrid.Fill()
        End If
    End Sub

    ''' <summary>
    ''' Hosts that set FillAtStartup to False call this to load the grid.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    ''' <summary>
    ''' The initial True matches the DefaultValue attribute, so the designer writes no value for it
    ''' unless it is changed.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <DefaultValue(True), _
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

    Private Sub avwPartCategoriesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means the grid has no current row, so Nothing is returned. Any other
            ' index is read as a position in DataView.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property



    ''' <summary>
    ''' The workspace reads Title and Description through ISmartPartInfo, and both start with the
    ''' same text.
    ''' </summary>
    Private m_Description As String = "Work with avwPartCategories"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with avwPartCategories"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

#Region "Brows, Add , Change, Delete"
    ''' <summary>
    ''' Every forwarding property below reads this property on each call, so assigning another grid
    ''' redirects all of them.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwPartCategoriesDataGrid
        Get
          Return userControlDataGridavwPartCategories
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwPartCategoriesDataGrid)
            userControlDataGridavwPartCategories = Value
        End Set
    End Property
    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <DefaultValue(True), Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), Category("Deklarit Work With ")> _
Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' This value is read from and written to the grid, not stored here.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
Public Overridable Property ParameterstrDescription() As String
        Get
            Return DataGrid.ParameterstrDescription
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrDescription = Value
        End Set
    End Property
#End Region
End Class
End Namespace
