' Wraps a job-tests grid control as a composite UI smart part, passing the paging, fill-method and
' filter-key properties straight through to the inner grid so that designers and callers configure
' a single object. Only FillAtStartup, Description and Title hold their own state. Every other
' property reads and writes the grid, so the grid must exist before any of them is used. The load
' handler fills the grid once when FillAtStartup is true and the control is not on a design
' surface, and Fill lets callers refill it later.
Imports System.ComponentModel

Namespace SmartParts
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Public Class aJobTestsUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


    'Constructor de Windows Form Designer
    Public Sub New()
        ' InitializeComponent creates the inner grid, and every pass-through property below
        ' depends on it, so it has to run inside the constructor.
        MyBase.new()

        'Llamada necesaria para el diseñador.
        InitializeComponent()


    End Sub

    ''' <summary>
    ''' Starts as True to match the DefaultValue attribute on FillAtStartup, so the designer writes
    ''' the setting out only when someone changes it.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Private m_Description As String = "Work with aJobTests"

    Private m_Title As String = "Work with aJobTests"

#Region "properties"

    ''' <summary>
    ''' Hidden from the property grid. The setter replaces the grid that all pass-through properties
    ''' use, so assigning Nothing makes each of them fail on its next access.
    ''' </summary>
    <Browsable(False), _
    System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2214")> _
    Public Overridable Property [DataGrid]() As NetAdvantage.Controls.aJobTestsDataGrid
        Get
            Return userControlDataGridaJobTests
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aJobTestsDataGrid)
            userControlDataGridaJobTests = Value
        End Set
    End Property


    <Category("Deklarit Work With "), _
    Description("True= Fill at Startup. False= Not Fill"), _
    DefaultValue(True)> _
    Public Overridable Property [FillAtStartup]() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Category("Deklarit Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property [DataView]() As DataView
        Get
            ' Reads the grid's view on every access instead of caching it, so the result always
            ' reflects the most recent fill.
            Return DataGrid.DataView
        End Get

    End Property

    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property [FillByPage]() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get

        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' The DefaultValue attribute only tells the designer when to write the value out; the grid
    ''' itself supplies the size that is actually used.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property [PageSize]() As Integer

        Get
            Return DataGrid.PageSize
        End Get

        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set

    End Property

    ''' <summary>
    ''' Selects which query the grid runs on its next Fill. The converter attribute controls how the
    ''' designer edits this string.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue("Fill"), _
    System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2214"), _
    TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property [FillMethod]() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Used as the key parameter when FillMethod is "FillByJobID"; the work-with view sets both
    ''' before filling.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Public Overridable Property [FillByJobIDJobID]() As Long
        Get
            Return DataGrid.FillByJobIDJobID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByJobIDJobID = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    Public Overridable Property [FillByTestIDTestID]() As Long
        Get
            Return DataGrid.FillByTestIDTestID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByTestIDTestID = Value
        End Set
    End Property

#End Region

    Private Sub aJobTestsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The design-mode check stops a data fill from running while the control is hosted on a
        ' designer surface.
        If Not Me.DesignMode Then
            'Here we are checking if the FillAtStartUp property is true.
            If FillAtStartup Then DataGrid.Fill()
        End If

    End Sub

    Public Sub Fill()

        DataGrid.Fill()

    End Sub

    Private Sub aJobTestsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    ''' <summary>
    ''' A CurrentRowIndex of -1 means there is no current row. Any other value indexes the DataView,
    ''' so the row follows the view's sort and filter order, not the table's order.
    ''' </summary>
    Private ReadOnly Property [CurrentDataRow]() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return DataView.Item(DataGrid.CurrentRowIndex).Row
        End Get

    End Property


#Region "ISmartPartInfo Members"

    ''' <summary>
    ''' Backed by fields whose initial text is fixed above, so the workspace shows that text until
    ''' someone assigns a new value.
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
