' Hosts an avwQuoteSectionsDataGrid held in userControlDataGridavwQuoteSections and passes paging,
' page size, the data view and the strDescription parameter straight through to it. The control's
' own state is limited to the startup-fill flag and the title and description strings reported to
' the smart-part host. On load, outside the designer, it fills the inner grid when FillAtStartup
' is set, and callers can fill it again later through Fill.
Option Strict Off
Option Explicit On

Imports NetAdvantage.Controls
Namespace SmartParts
Partial Public Class avwQuoteSectionsUserDataGrid

    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Defaults to True, so the grid fills on Load unless this is turned off before Load runs.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    ''' <summary>
    ''' The description and title are returned through ISmartPartInfo for the host to display.
    ''' </summary>
    Private m_Description As String = "Work with avwQuoteSections"
    Private m_Title As String = "Work with avwQuoteSections"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Every passthrough property below reads this, so setting it to Nothing makes them throw a
    ''' NullReferenceException.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As avwQuoteSectionsDataGrid
        Get
            Return userControlDataGridavwQuoteSections
        End Get
        Set(ByVal value As avwQuoteSectionsDataGrid)
            userControlDataGridavwQuoteSections = value
        End Set
    End Property

    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal value As Boolean)
            m_FillAtStartup = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get

    End Property

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal value As Boolean)
            DataGrid.FillByPage = value
        End Set
    End Property

    ''' <summary>
    ''' The DefaultValue attribute only guides designer serialization; the real value is whatever
    ''' the inner grid holds.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal value As Integer)
            DataGrid.PageSize = value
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

    Private Sub avwQuoteSectionsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from loading data.
        If Not DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Fills on demand whatever FillAtStartup is set to.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub


    Private Sub avwQuoteSectionsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub


    ''' <summary>
    ''' The index is taken as a position in the DataView, so with sorting or filtering, index 3
    ''' returns DataView(3).Row, the fourth row in view order, not table row 3.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' -1 means no current row, so callers get Nothing rather than an index error.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If

            Return DataView(DataGrid.CurrentRowIndex).Row

        End Get

    End Property


#Region "ISmartPart Members"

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
