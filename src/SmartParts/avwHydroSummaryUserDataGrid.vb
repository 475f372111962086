' Wraps an avwHydroSummaryDataGrid control as a composite UI smart part, and exposes its paging,
' job-ID parameter and data view as designer properties. Only FillAtStartup, Title and Description
' keep state in this class; the other properties read or write the inner grid. When the control
' loads, it fills the grid unless it runs in the designer or FillAtStartup is False. Callers can
' use Fill to refill the grid later, for example after setting ParameterlngJobID.
Imports System.ComponentModel
Imports System.Data
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controls

Namespace SmartParts
Public Class avwHydroSummaryUserDataGrid
    Implements ISmartPartInfo

    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwHydroSummary"
    Private m_Title As String = "Work with avwHydroSummary"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The forwarding properties below all reach the inner grid through this property, so assigning
    ''' a new grid redirects all of them to it.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As avwHydroSummaryDataGrid
        Get
            Return userControlDataGridavwHydroSummary
        End Get
        Set(ByVal Value As avwHydroSummaryDataGrid)
            userControlDataGridavwHydroSummary = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(True), _
    Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Category("Deklarit Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal value As Boolean)
            DataGrid.FillByPage = value
        End Set
    End Property

    ''' <summary>
    ''' The default of 60 only tells the designer which value counts as unchanged; the actual value
    ''' is stored in the grid and comes back from it.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal value As Integer)
            DataGrid.PageSize = value
        End Set
    End Property

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Long
        Get
            Return DataGrid.ParameterlngJobID
        End Get
        Set(ByVal value As Long)
            DataGrid.ParameterlngJobID = value
        End Set
    End Property

    Private Sub avwHydroSummaryUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The design-mode check stops the designer from loading data while the form is being
        ' edited.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub avwHydroSummaryUserDataGrid_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    ''' <summary>
    ''' A CurrentRowIndex of -1 means there is no current row, so the result is Nothing. Otherwise
    ''' the index is looked up in DataView, so the row follows the view's sort and filter order
    ''' rather than the table's order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return DataView.Item(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

    ' Returns the smart part description.
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    ' Returns the control title.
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
