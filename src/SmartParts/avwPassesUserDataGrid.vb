' A Windows Forms user control that wraps a generated data grid, exposes its paging and parameter
' settings as designer properties, and gives the Composite UI workspace a title and description
' for the smart part. The grid, view, paging and parameter properties all read and write the same
' inner grid field, so swapping DataGrid redirects every one of them. At run time the load handler
' fills the grid once unless FillAtStartup is False, and Fill can be called later to load it on
' demand.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.ComponentModel

Namespace SmartParts
Public Class avwPassesUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    Public Sub New()
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private m_FillAtStartup As Boolean = True

    <DefaultValue(True)> <Description("True= Fill at Startup. False= Not Fill")> <Category("Deklarit Work With ")> Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    Private Sub avwPassesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The DesignMode check skips data loading while the control is open in the designer.
        If Not DesignMode Then
            If Me.FillAtStartup Then
                DataGrid.Fill()
            End If
        End If

    End Sub

    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub avwPassesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' Returns Nothing when the grid reports no current row (index -1). Otherwise the grid's index
    ''' is used as a position in DataView, so it points into the view's current sort and filter
    ''' order, not into the underlying table.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region " ISmartPartInfo Members "

    ''' <summary>
    ''' These are the default texts shown by the workspace, and both can be replaced through the
    ''' properties below.
    ''' </summary>
    Private m_Description As String = "Work with avwPasses"
    Private m_Title As String = "Work with avwPasses"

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

    ''' <summary>
    ''' Hidden from the property grid. The setter replaces the field that every forwarding property
    ''' below reads, so it must be set before those properties are used.
    ''' </summary>
    <Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.avwPassesDataGrid
        Get
            Return userControlDataGridavwPasses
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwPassesDataGrid)
            userControlDataGridavwPasses = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> <Browsable(False)> Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' The DefaultValue attributes only guide designer serialization; the actual values live in the
    ''' inner grid.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(True)> Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' Like the paging settings, this value is stored on the inner grid rather than in this
    ''' control.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> Public Overridable Property ParameterstrDescription() As String
        Get
            Return DataGrid.ParameterstrDescription
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrDescription = Value
        End Set
    End Property

End Class
End Namespace
