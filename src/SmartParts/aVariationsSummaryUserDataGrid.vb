' A Windows Forms user control that hosts an aVariationsSummaryDataGrid and surfaces its fill and
' paging settings as designer-visible properties. Apart from FillAtStartup, Description and Title,
' these properties keep no state of their own and read and write straight through to the inner
' grid. Filling happens either from the load handler, when FillAtStartup is on, or through the
' public Fill method. ISmartPartInfo supplies a title and description to the hosting shell.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Deklarit
Imports DeKlarit.Win.Helper
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.SmartParts


Namespace SmartParts
Public Class aVariationsSummaryUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Properties "
    ''' <summary>
    ''' Every delegating property below goes through this accessor, so after a new grid is assigned
    ''' they all read and write that grid instead.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As Controls.aVariationsSummaryDataGrid
        Get
            Return Me.userControlDataGridaVariationsSummary
        End Get
        Set(ByVal Value As Controls.aVariationsSummaryDataGrid)
            Me.userControlDataGridaVariationsSummary = Value
        End Set
    End Property

#Region " State Properties "
    <DefaultValue(True), Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    ''' <summary>
    ''' Starts as True to match its DefaultValue attribute, so the designer leaves it out of
    ''' generated code unless it is changed.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
#End Region

#Region " Sql Command Properties "
    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Comes from the inner grid on every read, so it follows whatever that grid last
            ' loaded.
            Return Me.DataGrid.DataView
        End Get
    End Property
    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    <Category("Deklarit Work With "), TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Only passes the value on to the grid; nothing in this control reads it.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByJobIDJobID() As Long
        Get
            Return Me.DataGrid.FillByJobIDJobID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByJobIDJobID = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByChargeTypeIDChargeTypeID() As Long
        Get
            Return Me.DataGrid.FillByChargeTypeIDChargeTypeID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByChargeTypeIDChargeTypeID = Value
        End Set
    End Property


#End Region

#End Region

#Region " Load Events "
    Private Sub aVariationsSummaryUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode stops the forms designer from running a data query when
        ' it renders the control.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then Me.DataGrid.Fill()
        End If
    End Sub

    ''' <summary>
    ''' Lets the host load the grid itself when FillAtStartup is False, or reload it later.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

#End Region

#Region " Grid Events "

    Private Sub aVariationsSummaryUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

#End Region


#Region "Private Properties"
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' Minus one means the grid has no current row, so callers get Nothing and must check
            ' for it.
            If Me.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            ' The grid's row index is used directly as a DataView position, so this is correct
            ' only while the grid's row order matches the view's.
            Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region
#Region "ISmartPartInfo"
    Public Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property
    ''' <summary>
    ''' Used as the shell's description until the host sets a different one.
    ''' </summary>
    Private m_Description As String = "Work with aVariationsSummary"
    Public Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property
    Private m_Title As String = "Work with aVariationsSummary"
#End Region

End Class
End Namespace
