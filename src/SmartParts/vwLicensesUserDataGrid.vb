' A user control that wraps a licenses grid control and fills it when it loads, unless the
' designer is hosting it or FillAtStartup is False. Its paging, parameter and DataView properties
' keep no state of their own. Each reads or writes the wrapped grid through the DataGrid property.
' Through ISmartPartInfo it exposes an editable Title and Description, which the Composite UI
' framework can show for this smart part.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
    Partial Public Class vwLicensesUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            '
            ' Required for Windows Form Designer support
            '
            InitializeComponent()

        End Sub


        ''' <summary>
        ''' Every forwarding property below goes through this accessor. Replacing the instance
        ''' redirects all of them, and if it is Nothing they throw NullReferenceException.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.vwLicensesDataGrid
            Get
                Return Me.userControlDataGridvwLicenses
            End Get
            Set(ByVal value As NetAdvantage.Controls.vwLicensesDataGrid)
                Me.userControlDataGridvwLicenses = value
            End Set
        End Property

        ''' <summary>
        ''' Starts as True to match the DefaultValue(True) attribute on FillAtStartup, so the
        ''' designer treats an untouched control as holding the default.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        '******************************
        'This region is for custom properties
        '******************************
        'Start of CustomPropertiesRegion
#Region "Properties"
        <Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        ''' <summary>
        ''' CurrentDataRow reads rows from this view, so row positions here must line up with the
        ''' grid's CurrentRowIndex.
        ''' </summary>
        <Category("Deklarit Work With "), Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' The value lives in the wrapped grid. DefaultValue only affects designer serialization
        ''' and does not set the grid's starting value.
        ''' </summary>
        <Category("Deklarit Work With "), DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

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
        ''' Both parameter strings pass straight through to the grid, with no checking here.
        ''' </summary>
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrKey() As String
            Get
                Return DataGrid.ParameterstrKey
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrKey = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrValue() As String
            Get
                Return DataGrid.ParameterstrValue
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrValue = Value
            End Set
        End Property
#End Region
        'End of CustomPropertiesRegion

        Private Sub vwLicensesUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' Skipping Fill in design mode keeps the Windows Forms designer from triggering a data
            ' load when it hosts the control.
            If Not Me.DesignMode Then
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Lets callers reload the grid on demand, whatever FillAtStartup says.
        ''' </summary>
        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub vwLicensesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub

        ''' <summary>
        ''' These texts are returned until a caller assigns new ones through Title or Description.
        ''' </summary>
        Dim m_Description As String = "Work with vwLicenses"
        Dim m_Title As String = "Work with vwLicenses"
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

        ''' <summary>
        ''' The grid reports -1 when no row is current, and this returns Nothing in that case.
        ''' Otherwise the index is a position in the DataView, so an index of 2 yields the third row
        ''' in the view's current sort and filter order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then Return Nothing
                Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
            End Get
        End Property

    End Class
End Namespace
