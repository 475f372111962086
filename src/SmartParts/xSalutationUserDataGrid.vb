' Wraps a salutation data grid in a user control for a smart-part workspace, and implements
' ISmartPartInfo with a title and description the host can read or replace. The paging and fill
' settings pass straight through to the wrapped grid, so they hold no state of their own and need
' the grid field to be set before they are read or written. Only FillAtStartup and the two info
' strings are stored here. When the load handler runs outside design mode, it fills the grid if
' FillAtStartup is true. Callers can also run Fill directly, and CurrentDataRow turns the grid's
' current row index into a DataRow.
Imports System.Data
Imports Deklarit.Resources
Imports DeklaritLibrary
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Deklarit.Practices.CompositeUI.winClient
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI.NetAdvantage.wClient
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.wClient
Imports System.Resources
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Win

Namespace SmartParts
Partial Public Class xSalutationUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region "Public Properties"

    ''' <summary>
    ''' Every forwarding property and both fill paths read this field, so assigning a different grid
    ''' sends all later calls to that grid.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.xSalutationDataGrid
        Get
            Return userControlDataGridxSalutation
        End Get
        Set(ByVal Value As NetAdvantage.Controls.xSalutationDataGrid)
            userControlDataGridxSalutation = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the only behaviour setting kept on this control rather than on the grid, and only
    ''' the load handler reads it.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(True), Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean = True

    <Category("Deklarit Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only steers designer serialization; the value actually in effect is whatever
    ''' the wrapped grid holds.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The converter gives the designer a list of fill method names to pick from, but FillData in
    ''' the work-with view sets this to "Fill" before every fill anyway.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue("Fill"), TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

#End Region


#Region "Private Methods"

    Private Sub xSalutationUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps the form designer from running a fill while the control sits
        ' on a design surface.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub xSalutationUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means there is no current row, and callers test for Nothing.
            ' The index is resolved through the DataView, so it follows view order: index 2 gives
            ' the third row as sorted and filtered, which need not be the third row of the table.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

#Region " ISmartPartInfo Members"

    ''' <summary>
    ''' Both strings start with the same text. They are plain fields, so the workspace can overwrite
    ''' either one through the properties below.
    ''' </summary>
    Private m_Description As String = "Work with xSalutation"
    Private m_Title As String = "Work with xSalutation"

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
