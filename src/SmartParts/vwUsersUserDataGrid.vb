' Wraps a vwUsersDataGrid control as a CompositeUI smart part and passes its paging and data
' provider parameter properties straight through to the inner grid, so they can be set in the
' designer. When the load handler runs outside design mode, it fills the grid if FillAtStartup is
' True. Otherwise a caller must call Fill. Title and Description supply the ISmartPartInfo text,
' and CurrentDataRow maps the grid's current index onto its DataView.
Imports System.ComponentModel
Imports NetAdvantage.Controls
Imports DeKlarit.Win.Helper

Namespace SmartParts
Partial Public Class vwUsersUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Only the load handler reads this, so changing it after load neither starts nor cancels a
    ''' fill.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with vwUsers"
    Private m_Title As String = "Work with vwUsers"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hidden from the property grid. Every pass-through property below dereferences this grid, so
    ''' setting it to Nothing makes them throw.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As vwUsersDataGrid
        Get
            Return userControlDataGridvwUsers
        End Get
        Set(ByVal Value As vwUsersDataGrid)
            userControlDataGridvwUsers = Value

        End Set
    End Property

    <DefaultValue(True)> _
    <Category("Deklarit Work With ")> _
    <Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Category("Deklarit Work With ")> _
    <Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' The DefaultValue attributes here and on PageSize only guide designer serialization. The real
    ''' values live in the inner grid and are not stored on this control.
    ''' </summary>
    <DefaultValue(True)> _
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage

        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = value
        End Set
    End Property
    <Category("Deklarit Work With ")> _
    <DefaultValue(60)> _
     Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = value
        End Set
    End Property
    ''' <summary>
    ''' This parameter and the next two are held by the inner grid rather than copied into fields
    ''' here.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrName() As String
        Get
            Return Me.DataGrid.ParameterstrName
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrName = value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrDescription() As String
        Get
            Return Me.DataGrid.ParameterstrDescription
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrDescription = value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterblnIsActive() As Boolean
        Get
            Return Me.DataGrid.ParameterblnIsActive
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.ParameterblnIsActive = value
        End Set
    End Property

    ''' <summary>
    ''' The DesignMode check keeps data from being requested while the control sits on a designer
    ''' surface. At runtime, a fill happens only when FillAtStartup is True.
    ''' </summary>
    Private Sub vwUsersUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

  
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub vwUsersUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    ''' <summary>
    ''' Index -1 means there is no current row and yields Nothing. Any other index is used as a
    ''' DataView position, so index 2 returns the DataRow behind the third view row, which relies on
    ''' the grid and view sharing the same order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property


    ''' <summary>
    ''' Starts with the same text as Title, and each can be changed on its own.
    ''' </summary>
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description

        End Get
        Set(ByVal value As String)
            m_Description = value
        End Set
    End Property

    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal value As String)
            Me.m_Title = value
        End Set
    End Property
End Class
End Namespace
