' Wraps the xUsers data grid control as a smart part: its paging, fill-method and PrivilegeID
' filter properties read and write straight through to the inner grid, so the grid itself holds
' that state, while FillAtStartup, Title and Description are kept in this class. On load, outside
' design mode, the grid is filled once when FillAtStartup is set, and callers can refill later
' through Fill. The current row is found by mapping the grid's current row index into its
' DataView.
Imports NetAdvantage.Controls
Imports ValtatiaGeneric.xUsersDataSet
Imports DeKlarit.Win.Helper
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Resources


Namespace SmartParts


Partial Public Class xUsersUserDataGrid
    Implements ISmartPartInfo

    ''' <summary>
    ''' Checked only in the load handler, so it must be set before the control loads in order to
    ''' stop the initial fill.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with xUsers"
    Private m_Title As String = "Work with xUsers"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Replacing the inner grid redirects every forwarding property below, since each one reads
    ''' DataGrid afresh on every call.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As xUsersDataGrid
        Get
            Return userControlDataGridxUsers
        End Get
        Set(ByVal Value As xUsersDataGrid)
            userControlDataGridxUsers = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValueAttribute(True), _
    System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValueAttribute(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValueAttribute(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
    System.ComponentModel.DefaultValueAttribute("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' The value is stored on the inner grid; the work-with view sets it together with FillMethod
    ''' "FillByPrivilegeID" before filling.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPrivilegeIDPrivilegeID() As System.Int64
        Get
            Return DataGrid.FillByPrivilegeIDPrivilegeID
        End Get
        Set(ByVal Value As System.Int64)
            DataGrid.FillByPrivilegeIDPrivilegeID = Value
        End Set
    End Property

    ''' <summary>
    ''' Skipping design mode means design-time hosting never runs Fill; at run time the grid is
    ''' filled only when FillAtStartup is True.
    ''' </summary>
    Private Sub xUsersUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not DesignMode() Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub
    Public Sub Fill()
        DataGrid.Fill()
    End Sub
    Private Sub xUsersUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    ''' <summary>
    ''' A CurrentRowIndex of -1 means no current row and gives Nothing; any other index is taken as
    ''' a position in the DataView, so it follows the view's sort and filter order rather than the
    ''' underlying table's.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
    ''' <summary>
    ''' Plain stored values for the ISmartPartInfo contract; both default to "Work with xUsers" and
    ''' nothing in this class changes them.
    ''' </summary>
    Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property
End Class
End Namespace
