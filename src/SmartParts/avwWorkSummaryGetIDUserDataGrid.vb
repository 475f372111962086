' Wraps an inner avwWorkSummaryGetIDDataGrid in a user control that a CompositeUI workspace can
' host, and supplies its title and description through ISmartPartInfo. Paging, page size, the job
' and type ID parameters and the data view are not stored here; they are read from and written to
' the inner grid, so that grid must exist before any of them is used. On load the grid is filled
' once, unless FillAtStartup is False or the control is in the designer.
Imports System.Data.SqlDbType
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports DeKlarit.Win.Helper
Imports NetAdvantage.Controls

Namespace SmartParts
Public Class avwWorkSummaryGetIDUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Read only by the load handler, so changing it after the control has loaded does not undo or
    ''' redo a fill.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwWorkSummaryGetID"
    Private m_Title As String = "Work with avwWorkSummaryGetID"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Hidden from the property window; every delegating property and Fill go through this getter,
    ''' so assigning a different grid redirects all of them.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As avwWorkSummaryGetIDDataGrid
        Get
            Return userControlDataGridavwWorkSummaryGetID
        End Get
        Set(ByVal Value As avwWorkSummaryGetIDDataGrid)
            userControlDataGridavwWorkSummaryGetID = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(True), _
    System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.Category("Deklarit Work With ")> _
     Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property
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
    ''' <summary>
    ''' Kept on the inner grid rather than in this control; set it, together with
    ''' ParameterlngTypeID, before calling Fill.
    ''' </summary>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Long
        Get
            Return DataGrid.ParameterlngJobID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterlngJobID = Value
        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngTypeID() As Long
        Get
            Return DataGrid.ParameterlngTypeID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterlngTypeID = Value
        End Set
    End Property

    Private Sub avwWorkSummaryGetIDUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps the grid from filling data while the control is being edited
        ' in the designer.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets callers fill on demand, for example when FillAtStartup is False or after the parameters
    ''' change.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub avwWorkSummaryGetIDUserDataGrid_InitializeRow(ByVal sender As Object, _
            ByVal e As InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' An index of -1 means the grid has no current row, so Nothing is returned instead of
            ' indexing the view.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is applied to the DataView, so it counts rows in the view's sorted and
                ' filtered order: index 2 gives the DataRow behind the third row of the view, not
                ' the table's third row.
                Return Me.DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    ''' <summary>
    ''' Given to the CompositeUI host through ISmartPartInfo; its default text is the same as
    ''' Title's.
    ''' </summary>
    Public Overridable Property Description() As System.String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As System.String)
            m_Description = Value
        End Set
    End Property

    Public Overridable Property Title() As System.String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As System.String)
            m_Title = Value
        End Set
    End Property


End Class
End Namespace
