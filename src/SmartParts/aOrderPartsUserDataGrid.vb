' Wraps an aOrderParts data grid in a user control that a CompositeUI workspace can show as a
' smart part. Paging, fill method and filter-key properties keep no state of their own and read
' and write the inner grid, which does the loading. At run time the load handler fills the grid
' once when FillAtStartup is True, and Fill reloads it on demand. Title and Description come from
' two fields that the workspace reads through ISmartPartInfo.
Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Data.SqlClient
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Deklarit.DataBaseHelperOptions
Imports Deklarit.Controls

Namespace SmartParts
Partial Public Class aOrderPartsUserDataGrid
	Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    ''' <summary>
    ''' Defaults to True, so the grid loads at run time unless a host sets FillAtStartup to False
    ''' before the control loads.
    ''' </summary>
    Protected m_FillAtStartup As Boolean = True
    Protected m_Description As String = "Work with aOrderParts"
    Protected m_Title As String = "Work with aOrderParts"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    ''' <summary>
    ''' Every forwarding property below goes through this getter, so after a new grid is assigned
    ''' they read and write that grid, and values set earlier stay with the old one; assigning
    ''' Nothing makes them throw.
    ''' </summary>
    <Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.aOrderPartsDataGrid
        Get
            Return Me.userControlDataGridaOrderParts
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aOrderPartsDataGrid)
            Me.userControlDataGridaOrderParts = Value
        End Set
    End Property
    <DefaultValue(True), Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Category("Deklarit Work With "), Browsable(False)> Public ReadOnly Overridable Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property
    ''' <summary>
    ''' FillByPage, PageSize, FillMethod and the two FillBy key values are not stored here; each get
    ''' and set passes straight to the grid.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(True)> Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    <Category("Deklarit Work With "), DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
    <Category("Deklarit Work With "), DefaultValue("Fill"), TypeConverter(GetType(DeklaritDataGrid.FillMethodsConverter))> Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property
    <Category("Deklarit Work With ")> Public Overridable Property FillByOrderIDOrderID() As Long
        Get
            Return Me.DataGrid.FillByOrderIDOrderID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByOrderIDOrderID = Value
        End Set
    End Property
    <Category("Deklarit Work With ")> Public Overridable Property FillByPartIDPartID() As Long
        Get
            Return Me.DataGrid.FillByPartIDPartID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByPartIDPartID = Value
        End Set
    End Property
	Private Sub aOrderPartsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
		' Skipping the fill in design mode keeps the designer from querying data while the control
		' sits on a design surface.
		If Not MyBase.DesignMode Then
            If Me.FillAtStartup Then Me.DataGrid.Fill()
        End If
    End Sub
	''' <summary>
	''' Lets a host that turned FillAtStartup off set FillMethod or key values first and then load
	''' the grid when it chooses.
	''' </summary>
	Public Sub Fill()
		Me.DataGrid.Fill()
	End Sub

    Private Sub aOrderPartsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub  'aOrderPartsUserDataGrid_InitializeRow

#Region " Row Rules"

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no row is selected, so callers get Nothing and must check for
            ' it.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is a position in the view, which may be sorted or filtered, so it is
                ' resolved through the DataView and then Row rather than used as a table index.
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region


#Region "ISmartPartInfo Members"
    ''' <summary>
    ''' Both ISmartPartInfo values start as "Work with aOrderParts" from the fields and can be
    ''' replaced before the workspace shows the control.
    ''' </summary>
    Public Property [Description]() As String Implements ISmartPartInfo.Description
        Get
            Return (Me.m_Description)
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return (Me.m_Title)
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property
#End Region

End Class
End Namespace
