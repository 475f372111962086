' Wraps a generated quote-summary grid control in a user control that a composite UI host can
' display as a smart part. Paging settings and the job ID parameter live on the inner grid, so
' this control's properties forward to it on every call. On load, outside the designer, the grid
' fills itself when FillAtStartup is True; otherwise the host calls Fill when ready. Title and
' Description supply the host's smart-part info.
Imports DeKlarit.Data
Imports Infragistics.Win.UltraWinGrid
Imports SMS.Business.Library
Imports System.ComponentModel

Namespace SmartParts
Partial Public Class avwQuoteSummaryUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    '
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' Description and Title start with the same default text but change independently once either
    ''' setter runs.
    ''' </summary>
    Private m_Description As String = "Work with avwQuoteSummary"
    Private m_Title As String = "Work with avwQuoteSummary"
    ''' <summary>
    ''' Hidden from the property browser, because it holds a control rather than a setting;
    ''' assigning a new grid redirects every forwarding property below.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As Controls.avwQuoteSummaryDataGrid
    Get
                Return userControlDataGridavwQuoteSummary
            End Get
            Set(ByVal Value As Controls.avwQuoteSummaryDataGrid)
                userControlDataGridavwQuoteSummary = Value
            End Set
    End Property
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
    <Category("Deklarit Work With "), _
       Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
    Get
            ' Read through DataGrid on each access, so it always reflects the grid currently
            ' assigned.
            Return DataGrid.DataView
        End Get
    End Property
    <Category("Deklarit Work With "), _
        DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
    Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    <Category("Deklarit Work With "), _
     DefaultValue(60)> _
     Public Overridable Property PageSize() As Integer
    Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' Held only by the inner grid, so a value set here is lost if DataGrid is replaced afterwards.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Long
    Get
            Return DataGrid.ParameterlngJobID
        End Get
        Set(ByVal value As Long)
            DataGrid.ParameterlngJobID = value
        End Set
    End Property

    Private Sub avwQuoteSummaryUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The DesignMode check stops a data fill from running while the control is open in the
        ' designer.
        If Not (Me.DesignMode) Then
            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets the host load data on demand, for example after setting ParameterlngJobID when
    ''' FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub


    'InitializeRow Event
    Private Sub avwQuoteSummaryUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub
    'Gets the current data row from the data view
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' If no data in the grid return nothing
            If Me.DataGrid.CurrentRowIndex = -1 Then
                ' A CurrentRowIndex of -1 means no row is current, so callers must handle Nothing;
                ' otherwise the same index selects the row from DataView.
                Return Nothing
            Else
                ' get the current row from the Grid based on the row index
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
    '
    'implement ISmartPartInfo methods
    '
    Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property
End Class
End Namespace
