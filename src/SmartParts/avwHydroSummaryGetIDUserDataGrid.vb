' A Composite UI smart part that wraps a grid of type avwHydroSummaryGetIDDataGrid and exposes its
' paging settings and two Long query parameters as designer properties. Those properties read and
' write the inner grid directly and keep no copy here. Only FillAtStartup, Description and Title
' are stored in this class. The grid is filled either by the load handler, when FillAtStartup is
' on, or by calling Fill.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Imports DeKlarit.Resources
Imports DeKlarit.Win.Navigation
Imports DeKlarit.Win.Resources
Imports DeKlarit.Win.Helper
Imports DeKlaritLibrary.Windows
Imports NetAdvantage.Controls

Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.Services

Namespace SmartParts

Partial Public Class avwHydroSummaryGetIDUserDataGrid
    Implements ISmartPartInfo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Properties "

    ''' <summary>
    ''' Only the load handler reads this flag. Its default of True makes the grid fill as soon as
    ''' the control loads outside the designer.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    ''' <summary>
    ''' Every pass-through property below goes through this getter, so assigning a different grid
    ''' here also redirects all of them.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As avwHydroSummaryGetIDDataGrid
        Get
            Return userControlDataGridavwHydroSummaryGetID
        End Get
        Set(ByVal Value As avwHydroSummaryGetIDDataGrid)
            userControlDataGridavwHydroSummaryGetID = Value
        End Set
    End Property

    <Description("True= Fill at Startup. False= Not Fill"), _
    DefaultValue(True), _
    Category("Deklarit Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only tells the designer which value to leave out of serialization. It does not
    ''' set FillByPage on the inner grid.
    ''' </summary>
    <DefaultValue(True), Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' As with FillByPage, the DefaultValue of 60 affects designer serialization only. The real
    ''' page size is whatever the inner grid holds.
    ''' </summary>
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
    ''' The parameter value is stored on the inner grid, not in this class.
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

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngTypeID() As Long
        Get
            Return DataGrid.ParameterlngTypeID
        End Get
        Set(ByVal value As Long)
            DataGrid.ParameterlngTypeID = value
        End Set
    End Property

#End Region

#Region " Methods "

    Private Sub avwHydroSummaryGetIDUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check stops the designer from running a data fill while the form is being
        ' edited.
        If Not DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Callers use this to fill on demand, for example when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub avwHydroSummaryGetIDUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, so Nothing is returned.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is applied to the DataView, so it follows the view's order. An index
                ' of 2 yields the underlying row shown third in the view.
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region
#Region " ISmartPartInfo Members "
    ''' <summary>
    ''' Description and Title are the text reported through ISmartPartInfo. Both start with the same
    ''' value but can be set independently.
    ''' </summary>
    Private m_Description As String = "Work with avwHydroSummaryGetID"
    Private m_Title As String = "Work with avwHydroSummaryGetID"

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
