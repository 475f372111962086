' Wraps a vwStates grid control in a user control that a composite UI shell can show with a title
' and description. Paging, page size, the name parameter and the data view are passed straight
' through to the inner grid, so they act on whatever grid the DataGrid property currently holds.
' Data is loaded either by the Load handler, when FillAtStartup allows it, or by calling Fill. The
' current row is looked up through the grid's row index in its DataView.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DeKlaritLibrary.Data
Imports DeKlaritLibrary.BusinessLayer
Imports DeKlarit.Win.Helper
Imports DeKlarit.NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid


Namespace SmartParts
Public Class vwStatesUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Replacing the grid here redirects every pass-through property and Fill, since they all read
    ''' this property; VB is case-insensitive, so Datagrid elsewhere is this same property.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.vwStatesDataGrid
        Get
            Return userControlDataGridvwStates
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwStatesDataGrid)
            userControlDataGridvwStates = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to True, so the grid loads on Load unless a caller turns it off first.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <Category("Deklarit Work With "), _
    DefaultValue(True), _
    Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), _
    Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Datagrid.DataView
        End Get
    End Property
    <Category("Deklarit Work With "), _
    DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Datagrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Datagrid.FillByPage = Value
        End Set
    End Property
    <Category("Deklarit Work With "), _
    DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Datagrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Datagrid.PageSize = Value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrName() As String
        Get
            Return Datagrid.ParameterstrName
        End Get
        Set(ByVal vNewValue As String)
            Datagrid.ParameterstrName = vNewValue
        End Set
    End Property

    Private Sub vwStatesUserDataGrid_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs)
        ' The DesignMode check keeps the designer from querying data when the control is placed on
        ' a form.
        If Not DesignMode Then
            If FillAtStartup Then
                Datagrid.Fill()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets callers load on demand, for example after setting ParameterstrName with FillAtStartup
    ''' off.
    ''' </summary>
    Public Sub Fill()
        Datagrid.Fill()
    End Sub
    Private Sub vwStatesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no row is current, so Nothing is returned instead of indexing
            ' the view.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The grid index is used as a position in the DataView, so index 3 yields the
                ' DataRow behind the view's fourth row.
                Return Me.DataView(Datagrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


    ''' <summary>
    ''' Description and Title both start as the same text and are what the shell reads through
    ''' ISmartPartInfo.
    ''' </summary>
    Dim m_Description As String = "Work with vwStates"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property
    Dim m_Title As String = "Work with vwStates"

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
