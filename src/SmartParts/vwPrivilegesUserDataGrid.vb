' A user control wraps a vwPrivilegesDataGrid and exposes the grid's paging, page size and
' provider parameter as designer properties that read and write straight through to it. Title and
' Description back ISmartPartInfo with plain fields. When the control loads outside design mode,
' it fills the grid if FillAtStartup is True. Fill can also be called later, and CurrentDataRow
' maps the grid's selection back to a DataRow.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports Infragistics.Win
Imports DeKlarit.Resources

Namespace SmartParts
Partial Public Class vwPrivilegesUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    'This allows you to make additional configuration changes to your usercontrol

    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' These texts are what ISmartPartInfo reports until a caller assigns new values.
    ''' </summary>
    Private m_Description As String = "Work with vwPrivileges"
    Private m_Title As String = "Work with vwPrivileges"

    ''' <summary>
    ''' InitializeComponent has to run before any pass-through property, because those properties
    ''' dereference the grid that DataGrid returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Property [Description]() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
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

    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.vwPrivilegesDataGrid
        Get
            Return userControlDataGridvwPrivileges
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwPrivilegesDataGrid)
            ' Assigning a new grid redirects FillByPage, PageSize, the parameter, DataView and
            ' Fill to that instance.
            userControlDataGridvwPrivileges = Value
        End Set
    End Property

    ' True= Fill at Startup. False= Not Fill
    <DefaultValue(True), Description("True= Fill at Startup. False= Not Fill"), Category("Deklarit Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    ' Retrieves the DataView used to fill the DataGrid
    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            ' This is read from the grid on every access rather than cached, so it follows the
            ' grid's current data.
            Return DataGrid.DataView
        End Get
    End Property

    ' Enables paging. Rows retrieved by Fill() are filled page by page
    <DefaultValue(True), Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    ' Number of records per page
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
    ''' The value is held by the inner grid, not by this control.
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

    Private Sub vwPrivilegesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check stops the designer from querying data when the control is placed on
        ' a form.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                ' Fill at startup
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Use this to load rows on demand, for example when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub vwPrivilegesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' The grid's current index is used as a position in DataView, so the grid and the view must
    ''' share row order. An index of -1 means there is no current row and returns Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class

End Namespace
