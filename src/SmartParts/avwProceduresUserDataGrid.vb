' User control that hosts an avwProceduresDataGrid and acts as a CompositeUI smart part, supplying
' its Title and Description through ISmartPartInfo. On Load it fills the grid when FillAtStartup
' is set and the control is not in the designer; Fill lets a caller fill it later. Paging, the
' DataView and the description parameter are passed through to the hosted grid and are not stored
' here.
Imports System.ComponentModel

Namespace SmartParts
Partial Public Class avwProceduresUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Its initial True matches the DefaultValue(True) on FillAtStartup, so the designer writes the
    ''' property only when it is changed.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private Sub avwProceduresUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Skipping Fill in design mode keeps the grid from loading data while the control is open
        ' in the Visual Studio designer.
        If Not Me.DesignMode() Then
            If FillAtStartup Then DataGrid.Fill()
        End If
    End Sub

    Public Sub Fill()
        DataGrid.Fill()
    End Sub
    Private Sub avwProceduresUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means there is no current row, so Nothing is returned
            ' instead of indexing the DataView.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is applied to the DataView, so index 3 gives the fourth row in the
                ' view's current sort and filter order.
                Return DataView.Item(CInt(DataGrid.CurrentRowIndex)).Row
            End If
        End Get
    End Property
#Region " DataGrid Properties to expose "
#Region " DataGrid Hidden Browsable(False) Properties "

    ''' <summary>
    ''' This is hidden from the property grid, and the other pass-through properties read whatever
    ''' grid this setter assigns.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwProceduresDataGrid
        Get
            Return Me.userControlDataGridavwProcedures
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwProceduresDataGrid)
            Me.userControlDataGridavwProcedures = Value
        End Set
    End Property

#End Region

#Region " DataGrid Designer Time Configuration Properties "
    <Category("Deklarit Work With "), _
    DefaultValue(True), _
    Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property
#End Region

#Region " DataGrid Pass-Through Properties Exposed at design time "

    <Browsable(False), _
    Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    <DefaultValue(True), _
    Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' DefaultValue only tells the designer which value to skip when serializing; the actual value
    ''' is held by the grid.
    ''' </summary>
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

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrDescription() As String
        Get
            Return Me.DataGrid.ParameterstrDescription
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrDescription = Value
        End Set
    End Property
#End Region
#End Region

#Region " ISmartPartInfo Implementation "
    ''' <summary>
    ''' Title and Description start with the same text but are stored separately, so changing one
    ''' leaves the other unchanged.
    ''' </summary>
    Private m_Description As String = "Work with avwProcedures"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with avwProcedures"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property
#End Region

End Class
End Namespace
