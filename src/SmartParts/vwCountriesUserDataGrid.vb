' A user control that wraps a vwCountriesDataGrid and presents it as a composite UI smart part
' with its own title and description. Paging, fill and data provider parameter properties hold no
' state here and pass straight through to the wrapped grid. The load handler fills the grid only
' outside design mode and only while FillAtStartup is True, and Fill lets a caller fill later.
' CurrentDataRow turns the grid's current row index into a DataRow through the grid's DataView.
Option Strict On
Option Explicit On 


Imports System.ComponentModel
Imports NetAdvantage.Controls
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
Partial Public Class vwCountriesUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    ''' <summary>
    ''' Starts True, so the load handler fills the grid unless this is switched off beforehand.
    ''' </summary>
    Dim m_FillAtStartup As Boolean = True



    ''' <summary>
    ''' Backing values for the ISmartPartInfo Description and Title properties below.
    ''' </summary>
    Private m_Description As [String] = "Work with vwCountries"
    Private m_Title As [String] = "Work with vwCountries"

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
     End Sub

#Region "Properties"

    <Browsable(False)> _
    Public Overridable Property DataGrid() As vwCountriesDataGrid
        Get
            Return Me.userControlDataGridvwCountries
        End Get
        Set(ByVal Value As vwCountriesDataGrid)
            ' Every forwarding property below reads through DataGrid, so they act on whichever
            ' grid is assigned here.
            Me.userControlDataGridvwCountries = Value
        End Set
    End Property


    <Category("Deklarit Work With "), DefaultValue(True), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property


    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
                Return Me.DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
                ' Held by the grid rather than this control, so the grid's own value is what
                ' counts.
                Return Me.DataGrid.FillByPage
        End Get

        Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
        End Set
    End Property


    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
                Return Me.DataGrid.PageSize
        End Get

        Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
        End Set
    End Property


    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrCode() As string
        Get
                ' Passed to the grid, which holds both data provider parameters.
                Return Me.DataGrid.ParameterstrCode
        End Get

        Set(ByVal Value As string)
                Me.DataGrid.ParameterstrCode = Value
        End Set
    End Property

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrName() As string
        Get
                Return Me.DataGrid.ParameterstrName
        End Get

        Set(ByVal Value As string)
                Me.DataGrid.ParameterstrName = Value
        End Set
    End Property

#End Region

#Region "Smart Part    ISmartPartInfo"

    <Browsable(False)> _
     Public Property Description() As [String] Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As [String])
            m_Description = Value
        End Set
    End Property

    <Browsable(False)> _
        Public Property Title() As [String] Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As [String])
            m_Title = Value
        End Set
    End Property

#End Region

#Region "Methods"

    Private Sub vwCountriesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
		' Skipping the fill in design mode keeps the designer from loading data while the control
		' is edited.
		If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        ' Lets a caller fill on demand, for instance after setting FillAtStartup to False.
        Me.DataGrid.Fill()
    End Sub

    Private Sub vwCountriesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

#End Region

#Region "Properties"

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' A row index of -1 means there is no current row, so callers get Nothing and must
            ' check for it.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index counts rows of the DataView, so index 2 is the third row in the view's
                ' current sort and filter.
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row()
            End If
        End Get
    End Property
#End Region

End Class


End Namespace
