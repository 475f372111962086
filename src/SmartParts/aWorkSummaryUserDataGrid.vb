' A user control that hosts a single aWorkSummaryDataGrid and exposes its fill and paging settings
' as designer-visible properties, each of which reads or writes the inner grid directly rather
' than keeping its own copy. A load handler fills the grid once, outside design mode, when
' FillAtStartup is on. The public Fill method lets callers refill the grid on demand. Title and
' Description hold plain strings and satisfy the composite UI smart part contract.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Controls.DeklaritDataGrid

Namespace SmartParts
''' <summary>
''' User control for Work with aWorkSummary
''' </summary>
''' <remarks></remarks>
Public Class aWorkSummaryUserDataGrid
    Implements ISmartPartInfo

    Public Sub New()
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Starts True, so a new instance loads its data on first display unless a caller or the
    ''' designer turns this off before the load handler runs.
    ''' </summary>
    Dim m_FillAtStartup As Boolean = True

    Dim m_Description As String = "Work with aWorkSummary"

    Dim m_Title As String = "Work with aWorkSummary"

    Private Sub aWorkSummaryUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the forms designer from running a data query
        ' while the control is being edited.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub


    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub aWorkSummaryUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        ''Use this method to set formatting of rows or to calculate column values
    End Sub

    ''' <summary>
    ''' Every forwarding property below goes through this getter, so assigning a different grid
    ''' redirects all of them to that grid's settings.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As Global.NetAdvantage.Controls.aWorkSummaryDataGrid
        Get
            Return Me.userControlDataGridaWorkSummary
        End Get
        Set(ByVal Value As Global.NetAdvantage.Controls.aWorkSummaryDataGrid)
            Me.userControlDataGridaWorkSummary = Value
        End Set
    End Property

    <Category("Deklarit Work With "), _
        Description("True= Fill at Startup. False= Not Fill"), _
        DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), _
      Category("Deklarit Work With ")> _
      Public Overridable ReadOnly Property DataView() As Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get

            ' A current index of -1 means the grid has no current row, and Nothing is returned
            ' instead of indexing the view.
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            ' The grid index is taken as a position in the DataView, which follows the view's sort
            ' and filter. For example, index 2 gives the third row as shown, then its underlying
            ' DataRow.
            Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row

        End Get
    End Property


    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' The DefaultValue attributes here only guide the designer's serialization. The actual value
    ''' is whatever the inner grid currently holds.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property


    ''' <summary>
    ''' The type converter supplies the list of fill method names that the designer offers for this
    ''' string.
    ''' </summary>
    <CategoryAttribute("Deklarit Work With "), TypeConverter(GetType(FillMethodsConverter)), DefaultValue("Fill")> _
     Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' This value is stored on the grid and passed through unchanged. It is neither used nor
    ''' checked here.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByJobIDJobID() As Long
        Get
            Return DataGrid.FillByJobIDJobID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByJobIDJobID = Value
        End Set
    End Property


    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByChargeTypeIDChargeTypeID() As Long
        Get
            Return DataGrid.FillByChargeTypeIDChargeTypeID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByChargeTypeIDChargeTypeID = Value
        End Set
    End Property


    ''' <summary>
    ''' Backed by m_Description, which is not linked to Title. The two start equal and can be
    ''' changed independently.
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
