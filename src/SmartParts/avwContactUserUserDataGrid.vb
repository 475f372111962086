' Wraps an avwContactUserDataGrid in a user control that can be hosted as a CompositeUI smart
' part, reporting its title and description through ISmartPartInfo. The FillByPage, PageSize,
' ParameterlngUserID and DataView properties keep no state of their own; they read and write the
' inner grid, so changing them changes the grid. The load handler fills the grid once, unless the
' control is in design mode or FillAtStartup is False, and Fill refills it on demand.
' CurrentDataRow finds the selected row by using the grid's current index as a position in its
' DataView.
Option Strict On
Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms

Imports DeKlarit.Win.Helper

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.Controls 

Namespace SmartParts
Public Class avwContactUserUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    ''' <summary>
    ''' Starts as True to match the DefaultValue attribute on FillAtStartup, so the designer writes
    ''' nothing for it until it is changed.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwContactUser"
    Private m_Title As String = "Work with avwContactUser"
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Hidden from the property grid, and every pass-through property below goes through this
    ''' getter, so assigning a new grid redirects all of them.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwContactUserDataGrid
        Get

            Return Me.userControlDataGridavwContactUser

        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwContactUserDataGrid)

            Me.userControlDataGridavwContactUser = Value

        End Set
    End Property

    <Category("Deklarit Work With "), _
    Description("True= Fill at Startup. False= Not Fill"), _
    DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get

            Return Me.m_FillAtStartup

        End Get
        Set(ByVal Value As Boolean)

            Me.m_FillAtStartup = Value

        End Set
    End Property

    <Category("Deklarit Work With "), _
    Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get

            Return Me.DataGrid.DataView

        End Get
    End Property

    <Category("Deklarit Work With "), _
    DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get

            Return Me.DataGrid.FillByPage

        End Get
        Set(ByVal Value As Boolean)

            Me.DataGrid.FillByPage = Value

        End Set
    End Property

    ''' <summary>
    ''' DefaultValue(60) only tells the designer when to skip serializing, while the actual starting
    ''' value is whatever the inner grid holds.
    ''' </summary>
    <Category("Deklarit Work With "), _
    DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get

            Return Me.DataGrid.PageSize

        End Get
        Set(ByVal Value As Integer)

            Me.DataGrid.PageSize = Value

        End Set
    End Property

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngUserID() As Long
        Get

            Return DataGrid.ParameterlngUserID

        End Get
        Set(ByVal Value As Long)

            DataGrid.ParameterlngUserID = Value

        End Set
    End Property

    Private Sub avwContactUserUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The design-mode check keeps the designer from running a data fill when the control is
        ' placed on a form.
        If Not Me.DesignMode Then

            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If

        End If

    End Sub

    Public Sub Fill()
        Me.DataGrid.Fill()

    End Sub

    Private Sub avwContactUserUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)


    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A value of -1 means no row is selected; any other value is used as a position in
            ' DataView, so index 3 gives the fourth row in that view's current order.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


    ''' <summary>
    ''' Both values start as "Work with avwContactUser", and the setters can replace them.
    ''' </summary>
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
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property

End Class
End Namespace
