Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.DataGrid
Imports DeKlarit.Parsing
Imports DeKlarit.Data
Imports DeKlarit.Win.Helper
Imports CS = Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.Controls


Namespace SmartParts
    Partial Public Class avwChargeTypeUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements CS.ISmartPartInfo

        Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        ''' <summary>
        ''' Keep this initial value equal to the DefaultValue(True) on FillAtStartup, or the
        ''' designer will decide wrongly whether to write the setting out.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        Private m_Description As String = "Work with avwChargeType"
        Private m_Title As String = "Work with avwChargeType"

#Region "Properties"

        ''' <summary>
        ''' Gets or sets the data grid
        ''' </summary>
        ''' <value>The data grid</value>
        ''' <remarks></remarks>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As avwChargeTypeDataGrid
            Get
                Return userControlDataGridavwChargeType
            End Get
            Set(ByVal Value As avwChargeTypeDataGrid)
                ' This only swaps the field. The control already added to Controls and its
                ' InitializeRow handler stay with the grid created in InitializeComponent.
                userControlDataGridavwChargeType = Value
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets if must fill at startup
        ''' </summary>
        ''' <value><c>true</c> if [fill at startup]; otherwise, <c>false</c>.</value>
        ''' <remarks></remarks>
        <Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property
        <Browsable(False), Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property
        ''' <summary>
        ''' Gets or sets by page.
        ''' </summary>
        ''' <value><c>true</c> if [fill by page]; otherwise, <c>false</c>.</value>
        ''' <remarks></remarks>
        <Category("Deklarit Work With "), DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                ' Paging settings live on the inner grid and are only forwarded here, so DataGrid
                ' must be set before they are used.
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets the size of the page.
        ''' </summary>
        ''' <value>The size of the page.</value>
        ''' <remarks></remarks>
        <Category("Deklarit Work With "), DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                ' DefaultValue(60) only guides designer serialization. The page size in effect is
                ' whatever the inner grid holds.
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the MRU parameter description.
        ''' </summary>
        ''' <value>The MRU parameter description.</value>
        ''' <remarks>The MRU for this parameter is declared in the xml configuration file</remarks>
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrDescription() As String
            Get
                Return DataGrid.ParameterstrDescription
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrDescription = Value
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets the MRU parameter Category.
        ''' </summary>
        ''' <value>The MRU parameter Category.</value>
        ''' <remarks>The MRU for this parameter is declared in the xml configuration file</remarks>
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrCategory() As String
            Get
                Return DataGrid.ParameterstrCategory
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrCategory = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Handles the Load event of the UserControl control.
        ''' </summary>
        ''' <param name="sender">The source of the event.</param>
        ''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        Private Sub avwChargeTypeUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The designer runs Load too, so filling is skipped there to keep design time from
            ' querying data.
            If Not Me.DesignMode Then
                ' This flag alone decides the startup load, because the inner grid has its own
                ' FillAtStartup set to False in InitializeComponent and will not fill by itself.
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Fills this instance.
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Fill()
            ' Loads on demand whatever FillAtStartup says, for hosts that turned the startup load
            ' off.
            DataGrid.Fill()
        End Sub


        ''' <summary>
        ''' Handles the InitializeRow event of the userControlDataGridavwChargeType control.
        ''' </summary>
        ''' <param name="sender">The source of the event.</param>
        ''' <param name="e">The <see cref="Infragistics.Win.UltraWinGrid.InitializeRowEventArgs"/> instance containing the event data.</param>
        Private Sub avwChargeTypeUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub


        ''' <summary>
        ''' The selected row, or Nothing when the grid has no current row.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    ' The grid's row index is used directly as a position in its DataView, so the
                    ' two must list rows in the same order.
                    Return DataView(DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#Region "ISmartPartInfo Members"

        ''' <summary>
        ''' Text the composite shell shows for this panel. It defaults to the same string as Title.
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
