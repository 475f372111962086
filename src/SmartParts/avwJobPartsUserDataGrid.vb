' Wraps an avwJobPartsDataGrid in a user control that CompositeUI can show as a smart part,
' supplying its Title and Description. Paging, filter parameters, DataView and Fill all forward to
' the wrapped grid through the DataGrid property, so this control keeps only its own title,
' description and startup flag. The load handler fills the grid outside design mode when
' FillAtStartup is True; otherwise the host must call Fill itself.
Imports SteelManufacturingSystemBusinessFramework
Imports NetAdvantage.Controls

Namespace SmartParts
Partial Public Class avwJobPartsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Starts as True to match the DefaultValue attribute on FillAtStartup, so the designer writes
    ''' the setting only when it is changed to False.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwJobParts"
    Private m_Title As String = "Work with avwJobParts"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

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

    ''' <summary>
    ''' Every forwarding property below reads through this getter, so they all act on the grid
    ''' currently assigned. After the grid is replaced, paging and parameter values come from the
    ''' new grid.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As avwJobPartsDataGrid
        Get
            Return Me.userControlDataGridavwJobParts
        End Get
        Set(ByVal value As avwJobPartsDataGrid)
            Me.userControlDataGridavwJobParts = value
        End Set

    End Property

    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal value As Boolean)
            Me.m_FillAtStartup = value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property


    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    ''' <summary>
    ''' The DefaultValue of 60 only guides the designer's reset and serialization; the page size in
    ''' effect is whatever the grid holds.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' The value is kept on the grid, not in this control, so it does not carry over to a
    ''' replacement grid.
    ''' </summary>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Long
        Get
            Return Me.DataGrid.ParameterlngJobID
        End Get
        Set(ByVal value As Long)
            Me.DataGrid.ParameterlngJobID = value
        End Set
    End Property
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngPartID() As Long
        Get
            Return Me.DataGrid.ParameterlngPartID
        End Get
        Set(ByVal value As Long)
            Me.DataGrid.ParameterlngPartID = value
        End Set
    End Property

    Private Sub avwJobPartsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the form designer from loading data when the
        ' control is drawn.
        If Not (Me.DesignMode) Then
            If (Me.FillAtStartup) Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub
    Private Sub avwJobPartsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    ''' <summary>
    ''' A CurrentRowIndex of -1 means no current row and gives Nothing. Otherwise the index goes
    ''' straight into DataView, for example 2 gives DataView.Item(2).Row, so grid rows must follow
    ''' DataView order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If (DataGrid.CurrentRowIndex = -1) Then
                Return Nothing
            End If
            Return DataView.Item(DataGrid.CurrentRowIndex).Row
        End Get
    End Property
End Class
End Namespace
