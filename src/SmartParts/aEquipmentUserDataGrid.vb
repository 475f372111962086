' A user control that wraps an aEquipmentDataGrid and exposes its paging and fill settings as
' designer properties that read and write straight through to the wrapped grid. It also supplies a
' title and description to the Composite UI smart part infrastructure through ISmartPartInfo. The
' load handler fills the grid at run time when FillAtStartup is set, and Fill reloads it on
' demand.
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports System.ComponentModel
Imports NetAdvantage.Controls
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeKlarit.Resources
Imports DeKlarit.Win.ClipboardUtilities
Namespace SmartParts
Public Class aEquipmentUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo


    ''' <summary>
    ''' Read only by the load handler; with the default True the grid loads data as soon as the
    ''' control loads at run time.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' Returned unchanged through ISmartPartInfo.Description; it starts equal to the title but each
    ''' can be changed on its own.
    ''' </summary>
    Private m_Description As String = "Work with aEquipment"
    Private m_Title As String = "Work with aEquipment"


    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Every forwarding property below reaches the grid through this one property, so assigning
    ''' another grid here also redirects FillByPage, PageSize, FillMethod and DataView.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.aEquipmentDataGrid
        Get
            Return userControlDataGridaEquipment
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aEquipmentDataGrid)
            userControlDataGridaEquipment = Value
        End Set
    End Property
    <Category("Deklarit Work With "), _
    DefaultValue(True), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Browsable(False), _
     Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' Has no backing field, so the value lives on the wrapped grid; DefaultValue only guides the
    ''' designer and does not set anything.
    ''' </summary>
    <Category("Deklarit Work With "), _
     DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), _
     DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The named TypeConverter controls how the property browser presents this string.
    ''' </summary>
    <Category("Deklarit Work With "), _
     TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
     DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    Private Sub aEquipmentUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from loading data while the control
        ' sits on a design surface.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills unconditionally, ignoring FillAtStartup.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub
    Private Sub aEquipmentUserDataGrid_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub
    ''' <summary>
    ''' A CurrentRowIndex of -1 means no current row and yields Nothing; otherwise the index is a
    ''' position in DataView, so index 3 returns DataView(3).Row, the fourth row in the view's
    ''' sorted and filtered order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region "ISmartPartInfo interface"
#Region "PUBLIC Methods"

    Public Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property
#End Region
#End Region

End Class
End Namespace
