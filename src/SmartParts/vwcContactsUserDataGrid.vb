' Wraps a contacts data grid in a user control that a composite UI shell can host as a smart part.
' Paging, the company parameter and the data view all pass straight through to the inner grid,
' which is reached through the DataGrid property. When the control loads at run time it fills the
' grid, unless FillAtStartup has been turned off. Callers can also refill it at any time through
' Fill. Title and Description give the shell the text to show for this part.
Imports System.Data
Imports System.ComponentModel
Imports DeKlarit.Win.Helper
Imports System.Resources


Namespace SmartParts
Public Class vwcContactsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Starts as True, which matches the DefaultValue attribute. This means a fresh control fills
    ''' itself on load unless it is told otherwise.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <DefaultValue(True), Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
        Get
            Return m_FillAtStartup
        End Get
    End Property

    ''' <summary>
    ''' DataView Property
    ''' </summary>
    <Category("Deklarit Work With "), _
    Browsable(False)> _
    Public Overridable ReadOnly Property [DataView]() As System.Data.DataView
        Get
            ' Read from the inner grid on every access rather than cached, so it always reflects
            ' the grid currently assigned to DataGrid.
            Return DataGrid.DataView
        End Get
    End Property

#Region "Paging"


    ''' <summary>
    ''' Paging settings are kept on the inner grid, not in fields here. Assigning a different grid
    ''' through DataGrid therefore brings along that grid's own paging values.
    ''' </summary>
    <DefaultValue(True), _
    Category("Deklarit Work With ")> _
    Public Overridable Property [FillByPage]() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), _
    Category("Deklarit Work With ")> _
    Public Overridable Property [PageSize]() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
#End Region

#Region "Parameters"

    ''' <summary>
    ''' Passed through to the grid as the company filter for its data provider. Set it before Fill,
    ''' or before load when FillAtStartup is True.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterintCompanyID() As Long
        Get
            Return DataGrid.ParameterintCompanyID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterintCompanyID = Value
        End Set
    End Property

#End Region

#Region "DataGrid"
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.vwcContactsDataGrid
        Get
            Return userControlDataGridvwcContacts
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwcContactsDataGrid)
            userControlDataGridvwcContacts = Value
        End Set
    End Property

#End Region

    Private Sub vwcContactsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from running data queries.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

#Region " Initialize Row"


    Private Sub vwcContactsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub
#End Region

#Region "Accessing Current DataRow"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, so callers get Nothing and must
            ' check for it.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The grid's row index is used as a position in DataView, so this depends on both
                ' listing rows in the same order.
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If

        End Get
    End Property
#End Region

#Region "Implementation of ISmartPartInfo"
    ''' <summary>
    ''' These initial texts are what the shell shows until something assigns new ones.
    ''' </summary>
    Private m_Description As String = "Work with vwcContacts"
    Private m_Title As String = "Work with vwcContacts"
    Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = value
        End Set
    End Property
#End Region


End Class
End Namespace
