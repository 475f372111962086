' A user control that wraps an avwInventoryDataGrid and passes its paging and query-parameter
' properties straight through to that grid. It keeps no copy of those values. On Load it calls
' Fill on the grid, unless the control is in design mode or FillAtStartup is False. Callers that
' turn off startup filling call Fill themselves. It also supplies a title and description to the
' CompositeUI host through ISmartPartInfo.
Imports System.ComponentModel
Imports DeKlarit.Resources.Resources

Namespace SmartParts
Partial Public Class avwInventoryUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Variables"
    ''' <summary>
    ''' Every forwarding property below reads and writes through this grid, so assigning a different
    ''' grid redirects them all, and settings made on the old grid are not carried over.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwInventoryDataGrid
        Get
            Return userControlDataGridavwInventory
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwInventoryDataGrid)
            userControlDataGridavwInventory = Value
        End Set
    End Property
    ''' <summary>
    ''' Only the Load handler reads this; the public Fill ignores it.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' Returned through ISmartPartInfo and kept until the host or designer sets another value.
    ''' </summary>
    Private m_Description As String = "Work with avwInventory"
    Private m_Title As String = "Work with avwInventory"
#End Region

#Region "Properties"

    <Category("Deklarit Work With "), _
    DefaultValue(True), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    ''' <summary>
    ''' CurrentDataRow indexes into this view, so both must refer to the same grid.
    ''' </summary>
    <Category("Deklarit Work With "), _
   Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property
    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    ''' <summary>
    ''' DefaultValue only tells the designer which value to leave out of serialized code; the real
    ''' page size is whatever the grid holds.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' Like the other Parameter properties, this holds no state here and only reads and writes the
    ''' grid's value.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngPartID() As Long
        Get
            Return Me.DataGrid.ParameterlngPartID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.ParameterlngPartID = Value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngCategoryID() As Long
        Get
            Return Me.DataGrid.ParameterlngCategoryID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.ParameterlngCategoryID = Value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrPartNumber() As String
        Get
            Return Me.DataGrid.ParameterstrPartNumber
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrPartNumber = Value
        End Set
    End Property

#End Region

#Region "Methods"
    Private Sub avwInventoryUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from loading data when it creates
        ' the control.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the grid whatever FillAtStartup says, for callers that postpone loading.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    'Handles initializing a row
    Private Sub avwInventoryUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means the grid has no current row, so callers must handle Nothing.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is a position in the DataView, so the view's sort and filter decide
                ' which row comes back; index 0 is the first row in view order, not necessarily in
                ' the table.
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

#Region "Implementation of ISmartPartInfo"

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
