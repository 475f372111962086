' Wraps a data grid control as a composite UI smart part, exposing its paging and fill settings as
' designer properties that pass straight through to the inner grid. The control keeps only three
' values of its own: whether to fill at startup, and the title and description it reports as smart
' part info. When its load handler runs outside the designer with FillAtStartup true, it asks the
' grid to fill; Fill does the same on demand. The current row is read back through the grid's data
' view.
Imports System.ComponentModel

Imports Deklarit.Resources

Namespace SmartParts
Partial Public Class aJobPartsUserDataGrid
    Inherits UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Starts as True, matching the DefaultValue attribute on FillAtStartup, so the grid fills
    ''' itself on load unless a caller turns this off first.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with aJobParts"
    Private m_Title As String = "Work with aJobParts"

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub
    'Public property
    <Browsable(False)> _
    Public Overridable Property [DataGrid]() As NetAdvantage.Controls.aJobPartsDataGrid
        Get
            ' Every forwarding property below reads the grid through this getter, so assigning a
            ' different grid here redirects all of them.
            Return Me.userControlDataGridaJobParts
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aJobPartsDataGrid)
            Me.userControlDataGridaJobParts = Value
        End Set
    End Property

    <Category("Deklarit Work With "), _
    Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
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
    Public Overridable ReadOnly Property [DataView]() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' FillByPage, PageSize, FillMethod and the two key properties hold no state in this control;
    ''' their values live on the inner grid and are not carried over if the grid is replaced.
    ''' </summary>
    <Category("Deklarit Work With "), _
    DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), _
     Category("Deklarit Work With ")> _
     Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    <TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
     DefaultValue("Fill"), _
     Category("Deklarit Work With ")> _
     Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property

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
    Public Overridable Property FillByPartIDPartID() As Long
        Get
            Return Me.DataGrid.FillByPartIDPartID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByPartIDPartID = Value
        End Set
    End Property

    Private Sub aJobPartsUserDataGrid_Load(ByVal sender As Object, _
                ByVal e As EventArgs)
        ' Both conditions must hold for a fill, which keeps the designer from querying data while
        ' the form is being edited.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
    Public Sub [Fill]()
        Me.DataGrid.Fill()
    End Sub

    Private Sub aJobPartsUserDataGrid_InitializeRow(ByVal sender As Object, _
                    ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' A current row index of -1 means no row is current, so callers get Nothing rather
            ' than an indexing error.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The grid's row index is used as a position in the data view, so index 2 gives
                ' the view's third row; this relies on the grid and view sharing the same order.
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If

        End Get
    End Property

    ''' <summary>
    ''' Title and Description both start as "Work with aJobParts" and are what the smart part info
    ''' interface reports to the composite UI host.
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
