' Wraps an avwWorkSummaryDataGrid control as a Composite UI smart part. It passes the paging and
' job-ID settings straight through to that grid and exposes the grid's DataView. Most properties
' read or write the wrapped grid, so DataGrid must hold a control before they are used. Loading on
' Load is gated by design mode and FillAtStartup, and Fill can be called later to load on demand.
' Title and Description are kept locally to satisfy ISmartPartInfo.
Namespace SmartParts
Public Class avwWorkSummaryUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Starts True, matching the DefaultValue attribute on FillAtStartup, so the grid loads during
    ''' Load unless a caller turns it off first.
    ''' </summary>
    Dim m_FillAtStartup As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Browsable(False) hides the wrapped grid from the property window. Assigning a new control
    ''' redirects FillByPage, PageSize, ParameterlngJobID, DataView and Fill to it.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwWorkSummaryDataGrid
        Get
            Return Me.userControlDataGridavwWorkSummary
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwWorkSummaryDataGrid)
            Me.userControlDataGridavwWorkSummary = Value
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
            ' Reads through DataGrid on each call, so it always reflects whichever grid is
            ' currently assigned.
            Return Me.DataGrid.DataView
        End Get
    End Property

#Region "Standard Deklarit Members"

    <System.ComponentModel.DefaultValue(True), _
        System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    <System.ComponentModel.DefaultValue(60), _
        System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The value is stored only on the wrapped grid, not in this control.
    ''' </summary>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Long
        Get
            Return Me.DataGrid.ParameterlngJobID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.ParameterlngJobID = Value
        End Set
    End Property

#End Region

    Private Sub avwWorkSummaryUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check stops a data load while the control is shown in the designer.
        ' Outside the designer, the grid fills only if FillAtStartup is still True.
        If Not Me.DesignMode Then
            If (Me.FillAtStartup) Then
                Me.DataGrid.Fill()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the host load the grid on demand, for example after setting FillAtStartup to False and
    ''' assigning ParameterlngJobID.
    ''' </summary>
    Public Sub Fill()

        DataGrid.Fill()
    End Sub

    Private Sub avwWorkSummaryUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)


    End Sub

#Region "Standard Deklarit Members"


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Returns the DataRow Associated to the Current Row
    ''' </summary>
    ''' <value>DataRow</value>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get

            ' A CurrentRowIndex of -1 means no row is selected. Any other index is applied to the
            ' DataView, so it follows the view's sort and filter order rather than the underlying
            ' table order.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing

            Else

                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row

            End If

        End Get
    End Property
#End Region

#Region "ISmartPartInfo Implementation"

    ''' <summary>
    ''' Title and Description start with the same text and can be changed independently through
    ''' ISmartPartInfo.
    ''' </summary>
    Dim m_Description As String = "Work with avwWorkSummary"
    Dim m_Title As String = "Work with avwWorkSummary"

    <System.ComponentModel.Category("ISmartPartInfo")> _
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    <System.ComponentModel.Category("ISmartPartInfo")> _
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
