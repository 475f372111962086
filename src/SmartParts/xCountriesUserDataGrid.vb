' Wraps a country grid control in a user control that the CompositeUI shell can host, reporting a
' title and description through ISmartPartInfo. Paging, page size and fill-method settings are not
' stored here but forwarded to the inner grid, so reading them always shows the grid's own current
' state. Data is loaded either by the load handler, which fills only at runtime and only when
' FillAtStartup is True, or on demand through Fill. DataView and the row lookup both read through
' the same inner grid, so replacing it through DataGrid changes what every other member sees.
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Controls
Imports System.Data
Imports System.ComponentModel
Imports NetAdvantage.Controls
Namespace SmartParts
    Partial Public Class xCountriesUserDataGrid
        Inherits UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region "Public methods"

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub
#End Region

#Region "Atributes"
        ''' <summary>
        ''' Starts True to match the DefaultValue attribute on FillAtStartup, so the designer writes
        ''' the setting only when it is turned off.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Description and Title start with the same text but are stored separately, so setting one
        ''' leaves the other unchanged.
        ''' </summary>
        Private m_Description As String = "Work with xCountries"
        Private m_Title As String = "Work with xCountries"
#End Region

#Region "public component"

        ''' <summary>
        ''' Hidden from the property grid; the setter swaps the grid that every forwarding property
        ''' and both fill paths use.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As xCountriesDataGrid
            Get
                Return userControlDataGridxCountries
            End Get
            Set(ByVal Value As xCountriesDataGrid)
                userControlDataGridxCountries = Value
            End Set
        End Property


#End Region
 
#Region "public properties"
        <DefaultValue(True)> _
        <Category("Deklarit Work With ")> _
        <Description("True= Fill at Startup. False= Not Fill")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        <Category("Deklarit Work With ")> _
        <Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return Me.DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' DefaultValue here only controls designer serialization; the actual starting value is
        ''' whatever the inner grid holds.
        ''' </summary>
        <Category("Deklarit Work With ")> _
        <DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

        <Category("Deklarit Work With ")> _
        <DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' The type converter offers the grid's fill method names in the designer; the chosen
        ''' string is passed to the grid unchanged.
        ''' </summary>
        <Category("Deklarit Work With ")> _
        <TypeConverter(GetType(DeklaritDataGrid.FillMethodsConverter))> _
        <DefaultValue("Fill")> _
        Public Overridable Property FillMethod() As String
            Get
                Return Me.DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.FillMethod = Value
            End Set
        End Property

#End Region

#Region "Event handlers: data load"
        Private Sub xCountriesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The DesignMode check stops a data fill from running while the control is open in the
            ' designer.
            If Not Me.DesignMode AndAlso Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End Sub
        ''' <summary>
        ''' Fills regardless of FillAtStartup, for callers that disabled the startup fill and load
        ''' later.
        ''' </summary>
        Public Sub Fill()
            DataGrid.Fill()
        End Sub
#End Region

#Region "events handlers"

        Private Sub xCountriesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' A CurrentRowIndex of -1 means the grid has no current row, so callers get
                ' Nothing instead of an index error.
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    ' The index is a position in the DataView, not in the underlying table, so it
                    ' is mapped through the view before returning the DataRow.
                    Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property


#End Region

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
