' Wraps a generated variation-summary grid in a user control that a CompositeUI workspace can host
' as a smart part. Paging, page size and the job and variation-number parameters are not stored
' here; each is read from and written to the inner grid. When the load handler runs outside the
' designer with FillAtStartup set, it fills the grid once. Fill lets callers reload on demand.
Option Strict On
Option Explicit On 

Imports System.ComponentModel

Namespace SmartParts
Partial Public Class avwVariationSummaryDGUserDataGrid
    Inherits UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' InitializeComponent is defined in the designer part of this partial class and must run
    ''' before any property here touches DataGrid.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Properties:"

    ''' <summary>
    ''' Hidden from the property window. Assigning a new grid here redirects every forwarding
    ''' property, DataView, CurrentDataRow and Fill to that instance, because they all read through
    ''' this property.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property [DataGrid]() As NetAdvantage.Controls.avwVariationSummaryDGDataGrid
        Get
            Return Me.userControlDataGridavwVariationSummaryDG
        End Get

        Set(ByVal Value As NetAdvantage.Controls.avwVariationSummaryDGDataGrid)
            Me.userControlDataGridavwVariationSummaryDG = Value
        End Set
    End Property

    <Category("Deklarit Work With "), _
   DefaultValue(True), _
   Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property [FillAtStartup]() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal value As Boolean)
            m_FillAtStartup = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as True, so a control nobody configures fills its grid when the load handler runs.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property [DataView]() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), _
   DefaultValue(True)> _
    Public Overridable Property [FillByPage]() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' DefaultValue only tells the designer which value to omit from generated code; the actual
    ''' page size is kept by the inner grid.
    ''' </summary>
    <Category("Deklarit Work With "), _
   DefaultValue(60)> _
    Public Overridable Property [PageSize]() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

#End Region

#Region "DeKlarit Parameters"

    ''' <summary>
    ''' Both data provider parameters live only on the inner grid, so replacing DataGrid discards
    ''' values set earlier through this control.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
   Public Overridable Property ParameterlngJobID() As Integer
        Get
            Return Me.DataGrid.ParameterlngJobID
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.ParameterlngJobID = Value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
   Public Overridable Property ParameterintVariationNumber() As Integer
        Get
            Return Me.DataGrid.ParameterintVariationNumber
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.ParameterintVariationNumber = Value
        End Set
    End Property

#End Region

    Private Sub avwVariationSummaryDGUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Skipping the fill at design time keeps the designer from loading data while the form is
        ' being edited.
        If Not (Me.DesignMode) Then
            ' This event fires also in design time.
            If (FillAtStartup = True) Then
                Me.DataGrid.Fill()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Unlike the startup path, this fills regardless of FillAtStartup, so callers can load data
    ''' even when it is False.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub avwVariationSummaryDGUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As Data.DataRow
        Get
            ' A CurrentRowIndex of -1 yields Nothing. Any other index is used as a DataView
            ' position: index 3 returns the row behind the fourth view entry, which assumes grid
            ' order matches view order.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get

    End Property

#Region "ISmartPartInfo Members"

    <Category("Deklarit.WinGeneratorInfrastructureModule"), _
       DefaultValue("")> _
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property
    ''' <summary>
    ''' Title starts with the same text; each can be changed independently afterwards.
    ''' </summary>
    Private m_Description As String = "Work with avwVariationSummaryDG"

    <Category("Deklarit.WinGeneratorInfrastructureModule"), _
       DefaultValue("")> _
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property
    Private m_Title As String = "Work with avwVariationSummaryDG"

#End Region

End Class
End Namespace
