' Wraps an xAttachmentDataGrid in a user control and exposes its fill settings as designer
' properties. FillByPage, PageSize, FillMethod, DataView and the AttachmentTypeID parameter all
' read and write straight through to the grid instance held by DataGrid, so they keep no state of
' their own. Only FillAtStartup, Title and Description are stored here. On load at run time, the
' control fills the grid when FillAtStartup is True. Title and Description implement
' ISmartPartInfo, so a hosting workspace can read them.
Imports System.ComponentModel

Imports NetAdvantage.Controls

Imports Deklarit.Controls.DeklaritDataGrid
Namespace SmartParts
Public Class xAttachmentUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills only at run time, because DesignMode is True in the designer and no data access should
    ''' happen there. With FillAtStartup set to False the grid stays empty until Fill is called.
    ''' </summary>
    Private Sub xAttachmentUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the grid's fill with whatever FillMethod and parameter values were set beforehand
    ''' through the forwarding properties below.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub xAttachmentUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' Maps the grid's current row index back to its DataRow through DataView. An index of -1 means
    ''' there is no current row and gives Nothing; an index of 3 returns DataView(3).Row.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region "SmartPartInfo"

    ''' <summary>
    ''' Title and Description start with the same text but are stored separately, so either can be
    ''' changed without affecting the other.
    ''' </summary>
    Private m_Description As String = "Work with xAttachment"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with xAttachment"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property

#End Region

#Region "Controls"

    ''' <summary>
    ''' Hidden from the property grid. Assigning a new grid here redirects every forwarding property
    ''' and Fill to that instance.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As xAttachmentDataGrid
        Get
            Return Me.userControlDataGridxAttachment
        End Get
        Set(ByVal Value As xAttachmentDataGrid)
            Me.userControlDataGridxAttachment = Value
        End Set
    End Property


    ''' <summary>
    ''' The DefaultValue of True matches the initializer of m_FillAtStartup, so the designer writes
    ''' this property only when it is set to False.
    ''' </summary>
    <DefaultValue(True), Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    Private m_FillAtStartup As Boolean = True

#End Region

#Region "Fill"

    ''' <summary>
    ''' Read from the grid on each call rather than cached, so it reflects the grid's current view.
    ''' </summary>
    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' The DefaultValue attribute only tells the designer which value counts as the default; the
    ''' actual value always comes from the grid.
    ''' </summary>
    <DefaultValue(True), Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' FillMethodsConverter supplies the designer's list of choices. The string names the grid fill
    ''' to run, for example "Fill" or "FillByAttachmentTypeID".
    ''' </summary>
    <Category("Deklarit Work With "), TypeConverter(GetType(FillMethodsConverter)), DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

#Region "Fill parameters"

    ''' <summary>
    ''' Used as the filter value when FillMethod is "FillByAttachmentTypeID", so it must be set
    ''' before Fill is called.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByAttachmentTypeIDAttachmentTypeID() As Long
        Get
            Return DataGrid.FillByAttachmentTypeIDAttachmentTypeID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByAttachmentTypeIDAttachmentTypeID = Value
        End Set
    End Property

#End Region

#End Region

End Class
End Namespace
