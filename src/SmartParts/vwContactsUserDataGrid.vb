' A Windows Forms user control that hosts a contacts data grid and offers it to a CompositeUI
' workspace as a smart part with a title and description. Most of its properties pass straight
' through to the inner grid, so a grid must be assigned before they are read or set. When its load
' handler runs outside design mode, it fills the grid if FillAtStartup is true. Callers can also
' refill through Fill, and CurrentDataRow turns the grid's current row index into a row of the
' grid's DataView.
Imports DeKlarit.Windows.Controls
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports EnvironmentManagement.BusinessFramework
Imports NetAdvantage.Controls

Namespace SmartParts
Public Class vwContactsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hidden from the property browser. The setter replaces the grid that every forwarding
    ''' property and method below uses.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As Controls.vwContactsDataGrid
        Get
            Return Me.userControlDataGridvwContacts
        End Get
        Set(ByVal Value As Controls.vwContactsDataGrid)
            Me.userControlDataGridvwContacts = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored in this control rather than in the grid, and read only by the load handler.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    <Description("True= Fill at Startup. False= Not Fill")> _
    <DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    <Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            ' Comes from the grid. CurrentDataRow indexes into this view, so its rows follow the
            ' view's order.
            Return Me.DataGrid.DataView()
        End Get
    End Property

    ''' <summary>
    ''' The DefaultValue attributes here only guide the designer. The real values live in the grid.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    <DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage()
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    <DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize()
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize() = Value
        End Set
    End Property

    ''' <summary>
    ''' These filter parameters are held by the grid.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrCode() As String
        Get
            Return Me.DataGrid.ParameterstrCode()
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrCode() = Value
        End Set
    End Property

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrFirstName() As String
        Get
            Return Me.DataGrid.ParameterstrFirstName()
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrFirstName() = Value
        End Set
    End Property

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrLastName() As String
        Get
            Return Me.DataGrid.ParameterstrLastName()
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrLastName() = Value
        End Set
    End Property

    ''' <summary>
    ''' Because the default is True, the grid fills on load unless this is set to False.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Overloads Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub vwContactsUserDataGrid_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no row is current, so Nothing is returned instead of indexing
            ' the view.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' Indexing the DataView gives a DataRowView, and .Row gives its underlying DataRow.
            ' For example, index 2 returns the table row shown third in the view's current order.
            Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row

        End Get
    End Property

    Private Sub vwContactsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from loading data.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub


#Region "ISmartPartInfo Members"

    ''' <summary>
    ''' The default text shown by workspaces that read ISmartPartInfo. It can be changed through
    ''' Description.
    ''' </summary>
    Private m_Description As String = "Work with vwContacts"

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with vwContacts"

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
