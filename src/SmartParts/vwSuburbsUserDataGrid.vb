' Shows the suburbs data grid inside a user control and forwards paging, view and strSuburb
' parameter settings straight to the inner vwSuburbsDataGrid, so this control keeps no copy of
' them. On Load, outside the designer, it calls Fill when FillAtStartup is set. CurrentDataRow
' turns the grid's current index into a DataRow through the same DataView. Title and Description
' give the composite UI host its smart part information.
Imports System.ComponentModel
Imports NetAdvantage.Controls
Imports DeKlaritLibrary

Namespace SmartParts
Partial Public Class vwSuburbsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

	Public Sub New()
		MyBase.New
		'This call is required by the Windows Form Designer.
		InitializeComponent
	End Sub

    ''' <summary>
    ''' Starts as True, so the grid loads data on Load unless this is cleared before the control
    ''' loads.
    ''' </summary>
    Dim m_FillAtStartup As Boolean = True
    Dim m_Description As String = "Work with vwSuburbs"
    Dim m_Title As String = "Work with vwSuburbs"
    ''' <summary>
    ''' Every forwarding property reads through this field, so assigning a new grid redirects all of
    ''' them, and the Handles clause below then follows the new instance.
    ''' </summary>
    <Browsable(False)> Public Overridable Property DataGrid() As vwSuburbsDataGrid
        Get
            Return userControlDataGridvwSuburbs
        End Get
        Set(ByVal Value As vwSuburbsDataGrid)
            userControlDataGridvwSuburbs = Value
        End Set
    End Property
    <Category("Deklarit Work With "), Browsable(False)> Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), DefaultValue(True)> Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    ''' <summary>
    ''' DefaultValue only guides designer serialization; the real value always comes from the inner
    ''' grid.
    ''' </summary>
    <DefaultValue(60), Category("Deklarit Work With ")> Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    <Category("DeKlarit Data Provider Parameters")> Public Overridable Property _
		    ParameterstrSuburb() As String
		Get
			Return Me.DataGrid.ParameterstrSuburb
		End Get
		Set
			Me.DataGrid.ParameterstrSuburb = value
		End Set
	End Property

    <DefaultValue(True), Description("True= Fill at Startup. False= Not Fill"), Category("Deklarit Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    Private Sub vwSuburbsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        MyBase.Load
        ' Skipping Fill in design mode keeps the form designer from running a data fill.
        If Not Me.DesignMode Then
            If FillAtStartup Then Fill()
        End If
    End Sub

    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub vwSuburbsUserDataGrid_InitializeRow(ByVal sender As Object, _
        ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles _
        userControlDataGridvwSuburbs.InitializeRow
    End Sub


    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no row is current, so callers get Nothing.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If

            ' The index is read against the DataView, not the table, so it follows the view's sort
            ' and filter order.
            Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
        End Get
    End Property
    ''' <summary>
    ''' Initially "Work with vwSuburbs", the same text as Title.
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
