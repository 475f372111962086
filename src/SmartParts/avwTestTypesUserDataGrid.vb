Imports NetAdvantage.Controls
Imports System.ComponentModel

Imports Infragistics.Win.UltraWinGrid
'remarks
'The control must be set to dock fill
'avwTestTypesDataGrid is a Deklarit control
'The deklarit control avwTestTypesDataGrid is created with dock fill to make easy the designergrid control use in any form
'we recommend create a new class to handle the avwTestTypesDataGrid as a avwTestTypesUserDataGrid usercontrol
'and put the grid dock fill or any other property you need.
'this is to make independent the control from the usercontrol and to set the properties for every particular form you want to use it
Namespace SmartParts
Public Partial Class avwTestTypesUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    <Browsable(False)> _
    Public Overridable Property DataGrid() As avwTestTypesDataGrid
        Get
            Return userControlDataGridavwTestTypes
        End Get
        Set(ByVal Value As avwTestTypesDataGrid)
            userControlDataGridavwTestTypes = Value
        End Set
    End Property

    ''' <summary>
    ''' This matches DefaultValue(True), so the designer writes this property only when it is set to
    ''' False.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <Category("Deklarit Work With "), DefaultValue(True), Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Category("Deklarit Work With "), Browsable(False)> _
   Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get

            ' FillByPage, PageSize and ParameterstrType keep no value of their own. They read and
            ' write the inner grid, and throw if DataGrid is Nothing.
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property


    ''' <summary>
    ''' DefaultValue only steers designer serialization. The running value is whatever the inner
    ''' grid holds.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal value As Integer)
            DataGrid.PageSize = value
        End Set
    End Property

    Private m_Description As String = "Work with avwTestTypes"


    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrType() As String
        Get

            Return DataGrid.ParameterstrType
        End Get
        Set(ByVal Value As String)

            DataGrid.ParameterstrType = Value
        End Set
    End Property
    Private m_Title As String = "Work with avwTestTypes"

    Private Sub avwTestTypesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' DesignMode keeps the designer from loading data. The inner grid has its own
        ' FillAtStartup set to False, so this is the only fill when the control opens.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If

    End Sub

    'add this function only if you need to fill after the user control is created and not in the program load

   Public Sub Fill()
       ' Use this when FillAtStartup is False, to load the list after the control is created.
       Me.DataGrid.Fill()
   End Sub

   Private Sub avwTestTypesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

   End Sub


   Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, so callers get Nothing instead of
            ' an index error.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    ''' <summary>
    ''' Hidden from the designer, so Title and Description keep their field values unless set at run
    ''' time.
    ''' </summary>
    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property


    <Browsable(False)> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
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
