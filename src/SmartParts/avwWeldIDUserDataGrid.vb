' Wraps an avwWeldIDDataGrid control as a smart part and supplies the title and description that
' ISmartPartInfo asks for. Its paging settings and its two data provider parameters are properties
' that read and write straight through to the inner grid. The only state kept here is the startup
' flag and the two display strings; everything else lives in the grid. Set the parameters before a
' fill runs, whether that fill comes from the load handler or from a call to Fill.
Option Explicit On 

Imports DeKlarit.Win.Helper
Imports DeKlarit.Resources.strings
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid


Namespace SmartParts
Partial Public Class avwWeldIDUserDataGrid
    Implements ISmartPartInfo

    ''' <summary>
    ''' Read by the load handler; when False, the grid stays empty until Fill is called.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ' Buried members to implement ISmartPartInfo interface
    Private m_Description As String = "Work with " & "avwWeldID"
    ''' <summary>
    ''' Starts with the same text as the description; both can be replaced through the Title and
    ''' Description properties.
    ''' </summary>
    Private m_Title As String = "Work with " & "avwWeldID"

#Region "Constructors"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Methods"

    ''' <summary>
    ''' The setter swaps the control that every forwarding property below uses, so assigning Nothing
    ''' makes those properties throw on their next access.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwWeldIDDataGrid
        Get
            Return userControlDataGridavwWeldID
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwWeldIDDataGrid)
            userControlDataGridavwWeldID = Value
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

    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            ' Hands back the grid's own view, so CurrentRowIndex positions refer to rows of this
            ' view.
            Return Me.DataGrid.DataView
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

    ''' <summary>
    ''' The default attribute only affects the designer's reset and bold display; the real value
    ''' comes from the grid.
    ''' </summary>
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
    ''' Not stored here; the value goes straight into the grid, so it takes effect on the next fill.
    ''' </summary>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngSpoolID() As Long
        Get
            Return DataGrid.ParameterlngSpoolID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterlngSpoolID = Value

        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrWeldNumber() As String
        Get
            Return DataGrid.ParameterstrWeldNumber
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrWeldNumber = Value

        End Set
    End Property

#End Region

    Private Sub avwWeldIDUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps the designer from filling the grid while the form is being
        ' laid out.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills on demand, for example after changing parameters when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub avwWeldIDUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    ''' <summary>
    ''' Maps the grid's current index to its DataRow; -1 means no row is current and yields Nothing,
    ''' while index 3 returns the fourth row of DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

End Class
End Namespace
