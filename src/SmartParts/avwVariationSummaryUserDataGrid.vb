' A user control that hosts a variation summary grid and presents it as a composite UI smart part
' with a title and description. Most properties pass straight through to the inner grid, so they
' read and write the grid's own state rather than keeping copies here. Only FillAtStartup,
' Description and Title are stored in this control's fields. When the Load handler runs outside
' design mode, it fills the grid once if FillAtStartup is true, and Fill lets a caller refill it
' later.
Option Strict On 
Option Explicit On 

Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controls
Namespace SmartParts
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> Partial Public Class avwVariationSummaryUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo
#Region "Constructor" 
    'Constructor
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region " Controls Declarations " 

#End Region

#Region "Properties" 
    ''' <summary>
    ''' Every forwarding property below reads DataGrid on each call, so swapping the grid here makes
    ''' them all act on the new grid from then on.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As avwVariationSummaryDataGrid
        Get
            Return Me.userControlDataGridavwVariationSummary
        End Get
        Set(ByVal Value As avwVariationSummaryDataGrid)
            Me.userControlDataGridavwVariationSummary = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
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
            ' Requires DataGrid to be set, since there is no Nothing check before reaching into
            ' it.
            Return Me.DataGrid.DataView
        End Get
    End Property
    <System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    ''' <summary>
    ''' DefaultValue only tells the designer which value to leave out of generated code; the actual
    ''' page size is whatever the inner grid holds.
    ''' </summary>
    <System.ComponentModel.DefaultValue(60), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
   Public Overridable Property ParameterlngJobID() As Long
        Get
            Return Me.DataGrid.ParameterlngJobID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.ParameterlngJobID = Value
        End Set
    End Property
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterintVariationNumber() As Integer
        Get
            Return Me.DataGrid.ParameterintVariationNumber
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.ParameterintVariationNumber = Value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Starts as True to match the DefaultValue(True) attribute on FillAtStartup, so the designer
    ''' treats an untouched control as not needing this property written out.
    ''' </summary>
    Protected m_FillAtStartup As Boolean = True
    Private Sub avwVariationSummaryUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Skipping the fill in design mode keeps the form designer from loading data while the
        ' control is being edited.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub
    Public Sub Fill()
        DataGrid.Fill()
    End Sub


    Private Sub avwVariationSummaryUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

#Region "Properties" 
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' An index of -1 means the grid has no current row, so there is nothing to look up.
            If Me.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            ' Assumes the grid's row index follows the DataView's order: with CurrentRowIndex 2,
            ' this returns the underlying DataRow of the view's third item.
            Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
        End Get
    End Property
#End Region

#Region " Smart Part Info "
    ''' <summary>
    ''' Description and Title start with the same text and can be changed independently; a workspace
    ''' shows them through ISmartPartInfo.
    ''' </summary>
    Protected m_Description As String = "Work with avwVariationSummary"
    Protected m_Title As String = "Work with avwVariationSummary"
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
