' Wraps the typed aQuoteSections grid in a user control that forwards paging, page size, fill
' method and data view to the inner grid as designer properties. It also carries the title and
' description the smart part host reads. Filling at startup is optional and is skipped in design
' mode, and Fill forwards to the grid whenever a caller asks.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.CompositeUI.NetAdvantage

Namespace SmartParts

    Public Class aQuoteSectionsUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' When True, the load handler fills the grid outside design mode.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Default texts for the ISmartPartInfo members; the host can overwrite them through Title
        ''' and Description.
        ''' </summary>
        Private m_Description As String = "Work with aQuoteSections"
        Private m_Title As String = "Work with aQuoteSections"

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

        ''' <summary>
        ''' Hidden from the property grid; replacing the grid redirects every forwarding property
        ''' below to the new instance.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.aQuoteSectionsDataGrid
            Get
                Return userControlDataGridaQuoteSections
            End Get
            Set(ByVal Value As NetAdvantage.Controls.aQuoteSectionsDataGrid)
                userControlDataGridaQuoteSections = Value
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
                ' CurrentDataRow indexes this view with the grid's CurrentRowIndex.
                Return DataGrid.DataView
            End Get
        End Property

        <Category("Deklarit Work With "), _
        DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                ' The value is stored on the grid, not in this control, so this property and
                ' direct writes to DataGrid.FillByPage always agree.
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
        ''' The type converter offers the grid's fill method names in the designer; the value itself
        ''' lives on the grid.
        ''' </summary>
        <Category("Deklarit Work With "), _
        DefaultValue("Fill"), _
        TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property

        Private Sub aQuoteSectionsUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' The DesignMode check stops the control from loading data while it sits on a design
            ' surface.
            If Not Me.DesignMode Then
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

        Public Sub Fill()


            DataGrid.Fill()

        End Sub

        Private Sub aQuoteSectionsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' Same rule as in the work-with view: -1 yields Nothing, and any other index
                ' returns the row at that position in the DataView.
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                Return DataView(DataGrid.CurrentRowIndex).Row
            End Get
        End Property

#Region "ISmartPartInfo Members"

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
