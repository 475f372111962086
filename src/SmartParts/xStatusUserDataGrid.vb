' List control wrapping an xStatusDataGrid, which exposes the grid's fill settings as designer
' properties and supplies the smart part's title and description. Most properties only forward to
' the inner grid. FillAtStartup is the exception: it is stored here and read by the Load handler
' to decide whether the grid fills automatically. CurrentDataRow maps the grid's current row index
' to a DataRow through the grid's DataView.
Option Strict On
Option Explicit On 

Imports System.ComponentModel
Imports Deklarit.Controls
Imports NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid


Namespace SmartParts
Public Class xStatusUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


#Region " Windows Form Designer generated code "


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "ControlDataGridControl"

    ''' <summary>
    ''' When True, the Load handler fills the grid at run time; when False, the grid stays empty
    ''' until Fill is called.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' Reported through ISmartPartInfo; the title starts with the same text.
    ''' </summary>
    Private m_Description As String = "Work with xStatus"
    Private m_Title As String = "Work with xStatus"


#End Region

#Region "Properties"
    ''' <summary>
    ''' The other grid-related properties all go through this one, so assigning a different grid
    ''' redirects them as well.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As xStatusDataGrid
        Get
            Return userControlDataGridxStatus
        End Get
        Set(ByVal Value As xStatusDataGrid)
            userControlDataGridxStatus = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    <DefaultValue(True)> _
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
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With ")> _
    <DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    <DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    <DefaultValue("Fill")> _
    <System.ComponentModel.TypeConverter(GetType(DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

#End Region

#Region "Event Handlers"
    Private Sub xStatusUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps the designer from loading data into the grid.
        If Not Me.DesignMode Then

            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Lets callers load the grid on demand, for example when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub xStatusUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        ' Code in smart part Designer

    End Sub


#End Region

#Region "Private Properties"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            Dim rowIndex As Integer = Me.DataGrid.CurrentRowIndex
            ' A value of -1 means the grid has no current row. Any other index is used as a
            ' position in the DataView, so index 2 gives the third row of the view as it is sorted
            ' and filtered, not the third row of the table.
            If rowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(rowIndex).Row
            End If
        End Get
    End Property
#End Region

#Region "ISmartPartInfo Members"

    ''' <summary>
    ''' Description and Title are plain stored strings, read by the workspace that shows this smart
    ''' part.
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


#End Region

End Class
End Namespace
