' A user control that wraps an inner avwConstructionCodesDataGrid and passes most of its settings
' straight through to it. DataView, FillByPage, PageSize and ParameterstrDescription keep no state
' of their own and read or write the inner grid. The load handler fills the grid only outside
' design mode and only when FillAtStartup is True. Callers can fill later through Fill. Title and
' Description supply smart part information through ISmartPartInfo.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports DeKlarit.Resources
Imports DeKlarit.Practices.CompositeUI.NetAdvantage.SmartParts
Imports SteelManufacturingSystem
Imports DeKlarit.Win.Helper

Namespace SmartParts
    Partial Public Class avwConstructionCodesUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        ''' <summary>
        ''' Starts as True to match the DefaultValue(True) attribute on FillAtStartup, so the
        ''' designer sees True as unchanged and does not write it out.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True


        '_______________________________________________________________________________________________________________
        '                                          DATA GRID
        '_______________________________________________________________________________________________________________


        <Browsable(False)> _
        Public Overridable Property DataGrid() As Controls.avwConstructionCodesDataGrid
            Get
                ' Every forwarding property below reads through this reference, so assigning
                ' Nothing here makes them throw a NullReferenceException on the next access.
                Return userControlDataGridavwConstructionCodes
            End Get
            Set(ByVal Value As Controls.avwConstructionCodesDataGrid)
                userControlDataGridavwConstructionCodes = Value
            End Set
        End Property

        <Description("True= Fill at Startup. False= Not Fill"), _
        DefaultValue(True), _
        Category("Deklarit Work With ")> _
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
                ' This is the view that CurrentDataRow indexes with the grid's current row index,
                ' so both must come from the same inner grid.
                Return Me.DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' The DefaultValue attributes here and on PageSize only tell the designer what counts as
        ''' the default, because the real value lives in the inner grid.
        ''' </summary>
        <DefaultValue(True), Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

        <DefaultValue(60), Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' The value is only passed to the inner grid, and any effect on what data is loaded
        ''' happens inside that grid's fill.
        ''' </summary>
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrDescription() As String
            Get
                Return Me.DataGrid.ParameterstrDescription
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.ParameterstrDescription = Value
            End Set
        End Property

        '_______________________________________________________________________________________________________________
        '                                          METODOS
        '_______________________________________________________________________________________________________________

        Private Sub avwConstructionCodesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The design mode check stops a data fill from running while the control is hosted on
            ' a designer surface.
            If Not Me.DesignMode Then
                If Me.FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' This fill ignores FillAtStartup, so code that turned startup filling off can load the
        ''' data when it chooses.
        ''' </summary>
        Public Sub Fill()
            Me.DataGrid.Fill()
        End Sub

        Private Sub avwConstructionCodesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means the grid has no current row, so Nothing is returned instead
                ' of indexing the view. With index 3, the row comes from the fourth entry of the
                ' view, which may not be the fourth table row if the view is sorted or filtered.
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

        '_______________________________________________________________________________________________________________
        '                                          CAMPOS DE DESCRIPCIÓN PARA EL AppExplorer
        '_______________________________________________________________________________________________________________

        Private m_Description As String = "Work with avwConstructionCodes"
        Private m_Title As String = "Work with avwConstructionCodes"
        ''' <summary>
        ''' Description and Title both start with the same text, and hosts that read ISmartPartInfo
        ''' can replace either one through these setters.
        ''' </summary>
        Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property
        ''' <summary>
        ''' VB lets the Set block come before the Get block, so this order changes nothing.
        ''' </summary>
        Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Set(ByVal Value As String)
                m_Title = Value
            End Set
            Get
                Return m_Title
            End Get
        End Property
    End Class
End Namespace
