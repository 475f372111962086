' A Windows Forms user control that wraps an avwNDTRequestDataGrid and offers it to a smart part
' host with a title and a description. Almost every property passes straight through to the inner
' grid. That means paging, the data view and the four data provider parameters are read from and
' written to the grid itself. Only FillAtStartup, Title and Description are kept in this control's
' own fields. On load, outside the designer, the grid fills once if FillAtStartup is true, and
' Fill lets callers run the grid's fill again later.
Option Strict Off
Option Explicit On

Imports System.ComponentModel.Design
Imports System.ComponentModel

Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeKlarit.Practices.CompositeUI.SmartParts

Imports Infragistics.Win.UltraWinGrid

Imports DeklaritResources = DeKlarit.Resources

Namespace SmartParts
	Partial Public Class avwNDTRequestUserDataGrid
		Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region "Constructors"
        ''' <summary>
        ''' Create a new instance of avwNDTRequestUserDataGrid
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' The base constructor runs before InitializeComponent, so base control state exists
            ' before the designer code creates the child controls, including the inner grid that
            ' the forwarding properties read.
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub
#End Region

#Region "Class Members"

        ''' <summary>
        ''' True means a newly placed control fills its grid as soon as it loads. Set it to False to
        ''' hold off the query until Fill is called explicitly.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' This text and the title below are the defaults reported through ISmartPartInfo until a
        ''' host assigns other values.
        ''' </summary>
        Private m_Description As String = "Work with avwNDTRequest"
        Private m_Title As String = "Work with avwNDTRequest"

#End Region

#Region "Class Properties and Methods"

        ''' <summary>
        ''' Every forwarding property and Fill go through this reference. Assigning Nothing would
        ''' make those members throw NullReferenceException.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwNDTRequestDataGrid
            Get
                Return userControlDataGridavwNDTRequest
            End Get
            Set(ByVal Value As NetAdvantage.Controls.avwNDTRequestDataGrid)
                userControlDataGridavwNDTRequest = Value
            End Set
        End Property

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


        <Category("Deklarit Work With "), _
        Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                ' The view is fetched from the grid on every read, so it always reflects the
                ' grid's current binding rather than a cached copy.
                Return DataGrid.DataView
            End Get
        End Property


        <DefaultValue(True), _
        Category("Deklarit Work With ")> _
          Public Overridable Property FillByPage() As Boolean
            Get
                ' There is no backing field here. The DefaultValue attribute only guides designer
                ' serialization, while the real value lives on the grid.
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <Category("Deklarit Work With "), _
        DefaultValue(60)> _
         Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' The parameter properties store nothing locally; each value is held by the grid, which is
        ''' where Fill runs.
        ''' </summary>
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterlngWeldID() As Long
            Get
                Return DataGrid.ParameterlngWeldID
            End Get
            Set(ByVal Value As Long)
                DataGrid.ParameterlngWeldID = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterblnIsComplete() As Boolean
            Get
                Return DataGrid.ParameterblnIsComplete
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.ParameterblnIsComplete = Value
            End Set
        End Property


        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterblnIsCancelled() As Boolean
            Get
                Return DataGrid.ParameterblnIsCancelled
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.ParameterblnIsCancelled = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterlngJobID() As Long
            Get
                Return DataGrid.ParameterlngJobID
            End Get
            Set(ByVal Value As Long)
                DataGrid.ParameterlngJobID = Value
            End Set
        End Property


#End Region

#Region "Class Methods "

        Private Sub avwNDTRequestUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            ' --- Prevent the fill when in design mode.
            If Me.DesignMode Then
                Exit Sub
            End If

            ' --- Fill the grid if necessary.
            If FillAtStartup Then
                DataGrid.Fill()
            End If

        End Sub


        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub avwNDTRequestUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        ''' <summary>
        ''' The grid's current index is a position in the DataView, not in the table. With a sorted
        ''' or filtered view, index 3 gives the fourth row in view order, and that row may sit
        ''' elsewhere in the table. An index of -1 means no current row and yields Nothing.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get

                ' --- Is a current row present?
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                ' --- Return DataRow.
                Return DataView(DataGrid.CurrentRowIndex).Row

            End Get
        End Property

#End Region

#Region " ISmartPartInfo Implementation "

        ''' <summary>
        ''' Description and Title only store strings for the host to read; changing them does not
        ''' affect the grid.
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
