' Wraps a NetAdvantage aMaterials grid in a user control that the composite UI can host as a smart
' part with its own title and description. The paging and fill-method properties pass straight
' through to the wrapped grid, so the grid itself holds that state. FillAtStartup decides whether
' loading the control fills the grid at once.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Namespace SmartParts
Partial Public Class aMaterialsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Properties"
    ''' <summary>
    ''' Read only by the Load handler, so it must be set before the control loads to take effect.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Private m_Description As String = "Work with aMaterials"
    Private m_Title As String = "Work with aMaterials"

    ''' <summary>
    ''' Replacing the grid here redirects every pass-through property below, along with DataView,
    ''' Fill and CurrentDataRow, to the new instance.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.aMaterialsDataGrid
        Get
            Return Me.userControlDataGridaMaterials
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aMaterialsDataGrid)
            Me.userControlDataGridaMaterials = Value
        End Set
    End Property

    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    <DefaultValue(True)> _
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property
    <Category("Deklarit Work With ")> _
    <Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only guides designer serialization and reset; the actual value is whatever the
    ''' wrapped grid currently holds.
    ''' </summary>
    <DefaultValue(True)> _
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    <DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The value is kept on the wrapped grid, not in this control, so reading it back returns the
    ''' grid's own setting.
    ''' </summary>
    <TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    <Category("Deklarit Work With ")> _
    <DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Skipped in the designer so that opening the form at design time does not fill data; at run
    ''' time the grid is filled once here when FillAtStartup is True.
    ''' </summary>
    Private Sub aMaterialsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub aMaterialsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' Maps the grid's current position into DataView: -1 means no current row and yields Nothing,
    ''' while CurrentRowIndex 2 returns the row behind the view's third entry.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

    ''' <summary>
    ''' Description and Title back ISmartPartInfo and keep the field defaults until a host assigns
    ''' them.
    ''' </summary>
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
End Class
End Namespace
