' Wraps a measure-units grid control in a user control so a hosting view can use its fill and
' paging settings without reaching into the grid. FillByPage, PageSize, FillMethod and DataView
' are pass-throughs that read and write the inner grid directly, while FillAtStartup is kept here.
' The load handler uses FillAtStartup to decide whether to fill outside the designer. Title and
' Description are plain stored strings that satisfy ISmartPartInfo.
Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
Public Class aMeasureUnitsUserDataGrid
    Implements ISmartPartInfo

    ''' <summary>
    ''' Defaults to True and is only read by the load handler; unlike the properties below, it is
    ''' not forwarded to the inner grid.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Replaces the inner grid reference that every pass-through property below dereferences, so
    ''' setting it to Nothing makes those properties throw NullReferenceException.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As Controls.aMeasureUnitsDataGrid
        Get
            Return userControlDataGridaMeasureUnits
        End Get
        Set(ByVal Value As Controls.aMeasureUnitsDataGrid)
            userControlDataGridaMeasureUnits = Value
        End Set
    End Property

    <DefaultValue(True), _
      Description("True= Fill at Startup. False= Not Fill"), _
   Category("Deklarit Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get 
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Category("Deklarit Work With "), _
          Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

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

    <Category("Deklarit Work With "), _
    DefaultValueAttribute(60)> _
        Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    <DefaultValue("Fill"), _
     Category("Deklarit Work With "), _
     TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property

    Private Sub aMeasureUnitsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Skips filling inside the designer, so opening the control at design time never triggers
        ' a data load.
        If DesignMode = False Then

            'Load FillAtStartup=true
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If

        End If

    End Sub

    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

#Region " Informacion Adicional "

    ''' <summary>
    ''' Both start with the same fixed text; callers reading ISmartPartInfo see these values until
    ''' the setters change them.
    ''' </summary>
    Private m_Description As String = "Work with aMeasureUnits"
    Private m_Title As String = "Work with aMeasureUnits"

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

#End Region

  
    Private Sub aMeasureUnitsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
            

    End Sub


    ''' <summary>
    ''' Returns Nothing when the grid reports index -1 (no current row); otherwise it indexes
    ''' DataView by position, so index 3 gives the fourth row in the view's current sort and filter
    ''' order, not in the table's order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get

            If (Me.DataGrid.CurrentRowIndex = -1) Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If

        End Get
    End Property

End Class
End Namespace
