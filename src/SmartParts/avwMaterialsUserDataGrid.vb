' Wraps a materials grid in a user control and exposes it to a CompositeUI workspace as a smart
' part with a title and description. The paging, page-size and material-parameter properties keep
' no state of their own: they read and write the inner grid's settings. The load handler fills the
' grid only outside design mode and only when FillAtStartup is True. Fill lets the host reload the
' grid at any later time.
Option Strict On

Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports DeKlarit.Win.Helper

Namespace SmartParts
Public Class avwMaterialsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " SmartPart properties"

    ''' <summary>
    ''' Defaults to True, so the grid loads data as soon as the control loads unless a host turns
    ''' this off.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' Returned through the ISmartPartInfo Description property; Title starts from the same text.
    ''' </summary>
    Private m_Description As String = "Work with avwMaterials"
    Private m_Title As String = "Work with avwMaterials"

#End Region ' SmartPart properties


#Region " Control properties "


#Region " Windows component properties "


    ''' <summary>
    ''' Every grid-related property below goes through this accessor, so assigning a different grid
    ''' instance redirects all of them.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwMaterialsDataGrid
        Get
            Return Me.userControlDataGridavwMaterials
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwMaterialsDataGrid)
            Me.userControlDataGridavwMaterials = Value
        End Set
    End Property

#End Region 'Windows component properties

    <DefaultValue(True), _
    Category("Deklarit Work With "), _
        Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), _
Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property


#Region " Grid properties "

    ''' <summary>
    ''' DefaultValue only tells the designer when to skip serializing; the real starting value is
    ''' whatever the inner grid holds.
    ''' </summary>
    <DefaultValue(True), _
     Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), _
        Category("Deklarit Work With ")> _
Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
#End Region ' Grid properties

    ''' <summary>
    ''' Held by the inner grid rather than this control, so a change applies to the next fill the
    ''' grid performs.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrMaterial() As String
        Get
            Return Me.DataGrid.ParameterstrMaterial
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrMaterial = Value
        End Set
    End Property
#End Region 'Control properties

#Region " Windows Form Designer generated code "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " avwMaterialsUserDataGrid_Load "
    ''' <summary>
    ''' The DesignMode check keeps the designer from running a data fill when the control is opened
    ''' on a design surface.
    ''' </summary>
    Private Sub avwMaterialsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

#End Region ' avwMaterialsUserDataGrid_Load
    ''' <summary>
    ''' Unlike the load handler, this ignores FillAtStartup and fills on every call.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub avwMaterialsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

#Region " Navigation state variables "

    ''' <summary>
    ''' Maps the grid's current position to a DataView row: with CurrentRowIndex 3 it returns
    ''' DataView(3).Row, the fourth row in the view's sorted and filtered order; -1 means no current
    ''' row and yields Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex <> -1 Then
                Return DataView(DataGrid.CurrentRowIndex).Row
            Else
                Return Nothing
            End If
        End Get
    End Property

#End Region

#Region "ISmartPartInfo"

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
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

#End Region 'ISmartPartInfo

End Class
End Namespace
