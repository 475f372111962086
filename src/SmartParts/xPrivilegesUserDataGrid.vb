' Wraps an xPrivilegesDataGrid in a user control that a composite UI host can show as a smart
' part, and can fill the grid when the control loads. Paging, page size and fill method are not
' stored here. They pass straight through to the inner grid. FillAtStartup, Title and Description
' are kept in local fields. The load handler checks DesignMode first, so opening the control in
' the designer never runs a fill.
Option Strict On
Option Explicit On 

Imports NetAdvantage.Controls
Imports NetAdvantage.Controllers
Imports System.ComponentModel
Namespace SmartParts
Partial Public Class xPrivilegesUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Read by the load handler; when False the grid stays empty until Fill is called explicitly.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with xPrivileges"
    Private m_Title As String = "Work with xPrivileges"

	Public Sub New()
	MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

#Region " Base Properties "

    ''' <summary>
    ''' Hidden from the property grid; assigning a new grid here redirects every pass-through
    ''' property below, since they all read DataGrid each time.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As xPrivilegesDataGrid
        Get
            Return userControlDataGridxPrivileges
        End Get
        Set(ByVal Value As xPrivilegesDataGrid)
            Me.userControlDataGridxPrivileges = Value
        End Set
    End Property

        <Category("Deklarit Work With "), _
        DefaultValue(True), _
        Description("True= Fill at Startup. False= Not Fill")> _
    Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property


    ''' <summary>
    ''' CurrentDataRow indexes this view with the grid's current row position, so positions in the
    ''' grid and in the view are treated as the same.
    ''' </summary>
    <Category("Deklarit Work With "), Browsable(False)> _
    Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), DefaultValue(True)> Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The converter supplies the list of choices offered in the designer; the chosen name is
    ''' handed unchanged to the inner grid.
    ''' </summary>
    <Category("Deklarit Work With "), _
    DefaultValue("Fill"), _
    TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property


#End Region


    ''' <summary>
    ''' Fills only at run time and only when FillAtStartup is True, so a designer session or a
    ''' caller that wants to fill later gets an empty grid.
    ''' </summary>
    Private Sub xPrivilegesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub [Fill]()
        DataGrid.Fill()
    End Sub

    Private Sub xPrivilegesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' Returns Nothing when the grid reports no current row (index -1); otherwise the index picks
    ''' the view entry, e.g. index 2 gives the DataRow behind the third row of DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region " ISmartPartInfo Members"

    ''' <summary>
    ''' Plain stored text for the smart part host; Description and Title both start as the same
    ''' work-with caption.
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

#End Region

End Class
End Namespace
