Imports DeKlarit.Win.Controls
#Region "User Control DataGrid"
Namespace SmartParts
Partial Public Class sLogonUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Windows Form Designer generated code "

     Public Sub New()
         MyBase.New()

        'This call is required by the Windows Form Designer.
         InitializeComponent()
     End Sub

#End Region

     ' Hold a reference to the Data Grid on the User Control
     Dim m_FillAtStartup As Boolean = True
     <System.ComponentModel.Browsable(False)> _
     Public Overridable Property DataGrid() As NetAdvantage.Controls.sLogonDataGrid
         Get
             Return userControlDataGridsLogon
         End Get
         Set(ByVal Value As NetAdvantage.Controls.sLogonDataGrid)
             ' Only the reference changes: the control placed in Controls and the InitializeRow
             ' handler added in InitializeComponent stay on the original grid.
             userControlDataGridsLogon = Value
         End Set
     End Property

     ''' <summary>
     ''' True= Fill at Startup. False= Not Fill
     ''' </summary>
     ''' <value></value>
     ''' <remarks></remarks>
     <System.ComponentModel.DefaultValue(True), _
      System.ComponentModel.Category("Deklarit Work With "), _
      System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
      Public Overridable Property FillAtStartup() As Boolean
         Get
             ' Read once in the Load handler; changing it after the panel has loaded does not
             ' trigger a fill.
             Return m_FillAtStartup
         End Get
         Set(ByVal Value As Boolean)
             m_FillAtStartup = Value
         End Set
     End Property

    ''' <summary>
    ''' DataView to display value
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
     <System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Every pass-through property reads DataGrid, so each one throws if DataGrid has been
            ' set to Nothing.
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' Enable the Filled by Page propertie
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    <System.ComponentModel.Category("Deklarit Work With "), _
         System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

     ''' <summary>
     ''' Enable the Page Size
     ''' </summary>
     ''' <value></value>
     ''' <remarks></remarks>
    <System.ComponentModel.Category("Deklarit Work With "), _
         System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

     ''' <summary>
     ''' Provides the strName Parameter
     ''' </summary>
     ''' <value></value>
     ''' <remarks></remarks>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrName() As String
        Get
            ' The value is stored on the inner grid, not on this panel, so it follows whichever
            ' grid DataGrid returns at the time.
            Return DataGrid.ParameterstrName
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrName = Value
        End Set
    End Property

     ''' <summary>
     ''' Provides the strPassword Parameter
     ''' </summary>
     ''' <value></value>
     ''' <remarks></remarks>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrPassword() As String
        Get
            Return DataGrid.ParameterstrPassword
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrPassword = Value
        End Set
    End Property

     ''' <summary>
     ''' Provides the blnIsActive Parameter
     ''' </summary>
     ''' <value></value>
     ''' <remarks></remarks>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterblnIsActive() As Boolean
        Get
            Return DataGrid.ParameterblnIsActive
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.ParameterblnIsActive = Value
        End Set
    End Property

     '''<summary>
     ''' Called to fills the UserControl with Data
     ''' </summary>
     ''' <remarks>
     ''' </remarks>
    Private Sub sLogonUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Stops the designer from running a data fill when the panel is opened in the form
        ' designer.
        If DesignMode Then Return                ' Return if in Design Mode
        ' The inner grid's own FillAtStartup is set False in InitializeComponent, so this handler
        ' is the only fill on load; turning that flag on as well could load the data twice.
        If FillAtStartup Then
            DataGrid.Fill()
        End If
    End Sub

     ''' <summary>
     ''' Called to fills the Grid with Data
     ''' </summary>
     ''' <remarks>
     ''' </remarks>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub


     ''' <summary>
     ''' Handles the InitializeRow event
     ''' </summary>
     ''' <param name="sender"></param>
     ''' <param name="e"></param>
     ''' <remarks></remarks>
    Private Sub sLogonUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

     Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
         Get
             ' Return the current DataRow
             If DataGrid.CurrentRowIndex = -1 Then
                ' -1 means the grid has no current row, so callers get Nothing instead of an index
                ' error.
                Return Nothing
            Else
                ' CurrentRowIndex is used as a position in DataView, so it follows the view's
                ' current sort and filter rather than the order of the underlying table.
                Return DataView(DataGrid.CurrentRowIndex).Row
             End If
        End Get
     End Property

     '''<summary>
     ''' Description of the smart part.
     ''' </summary>
     Private m_Description As String = "Work with sLogon"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
         Get
             Return m_Description
         End Get
         Set(ByVal Value As String)
             m_Description = Value
         End Set
     End Property

     '''<summary>
     ''' Title of the smart part.
     ''' </summary>
     Private m_Title As String = "Work with sLogon"

    ''' <summary>
    ''' Defaults to the same text as Description until a caller sets its own.
    ''' </summary>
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
#End Region
