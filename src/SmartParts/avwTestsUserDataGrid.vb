' A user control that hosts a generated grid and describes itself to the CompositeUI shell through
' a title and description. Most of its designer properties store nothing here and read or write
' straight through to the inner grid, so they act on whatever grid the DataGrid property holds.
' When the load handler runs outside design mode with FillAtStartup left True, it fills the grid.
' Otherwise the grid stays empty until Fill is called.
Imports System.Data
Imports DeKlarit.Win.Helper
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
Public Class avwTestsUserDataGrid
    Implements ISmartPartInfo

#Region "Declarations"

    ''' <summary>
    ''' The default True matches the DefaultValue attribute on FillAtStartup, so the designer writes
    ''' nothing for it unless it is set to False.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with vwaTests"
#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Returned to the shell through ISmartPartInfo.Title.
    ''' </summary>
    Private m_Title As String = "Work with vwaTests"

#End Region

#Region "Constructor"

    Public Sub New()
        MyBase.New()
        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregue cualquier inicialización posterior a InitializeComponent().
    End Sub

#End Region

#Region "DataGrid"

    ''' <summary>
    ''' Setting this swaps the grid field, which redirects every forwarding property below to the
    ''' new grid.
    ''' </summary>
    <ComponentModel.Browsable(False)> _
    Public Overridable Property [DataGrid]() As NetAdvantage.Controls.avwTestsDataGrid
        Get
            Return userControlDataGridavwTests
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwTestsDataGrid)
            userControlDataGridavwTests = Value
        End Set
    End Property
    <ComponentModel.DefaultValue(True), ComponentModel.Category("Deklarit Work With "), _
    ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    ''' <summary>
    ''' Read from the grid on each access rather than cached, so it always reflects the current
    ''' grid.
    ''' </summary>
    <ComponentModel.Browsable(False), ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property [DataView]() As Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property
    <ComponentModel.DefaultValue(True), ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    ''' <summary>
    ''' The DefaultValue of 60 only tells the designer when to skip serializing. It does not set the
    ''' grid's page size.
    ''' </summary>
    <ComponentModel.DefaultValue(60), ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' This filter value is kept only in the grid, not in this control.
    ''' </summary>
    <ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrDescription() As String
        Get
            Return DataGrid.ParameterstrDescription
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrDescription = Value
        End Set
    End Property
    <ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrType() As String
        Get
            Return DataGrid.ParameterstrType
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrType = Value
        End Set
    End Property
#End Region

#Region "Public Methods"

    ''' <summary>
    ''' The design-mode check keeps the designer from querying data when the control is opened
    ''' there.
    ''' </summary>
    Private Sub avwTestsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads the grid on demand when FillAtStartup is False, or reloads it later.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub avwTestsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' CurrentRowIndex is an index into the DataView, so it follows view order. For example, index
    ''' 2 is the third row after sorting or filtering, not necessarily the third table row. An index
    ''' of -1 means no row is current.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow

        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return Me.DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

#Region "ISmartPartInfo Members"

    ''' <summary>
    ''' Defaults to "Work with vwaTests", the same as Title.
    ''' </summary>
    Public Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements ISmartPartInfo.Title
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
