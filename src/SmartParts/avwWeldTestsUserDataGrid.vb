' Wraps an avwWeldTests data grid as a composite UI smart part, so a host can place it, set its
' paging and parameter values, and trigger loading. Most properties have no storage of their own
' and forward to whatever grid DataGrid currently holds, so replacing that grid redirects them
' all. Data is loaded through the grid's Fill, either on demand through Fill or at load time when
' FillAtStartup is true and the control is not in design mode. Title and Description are plain
' stored strings that satisfy ISmartPartInfo.
#Region "Option Statements"

Option Explicit On
Option Strict On

#End Region

#Region "Imports Statements"

Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports System.Resources
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Drawing
Imports NetAdvantage.Controls
Imports DeKlarit.Win.Helper.RecordTemplate
Imports DeKlarit.Win.Helper.DataViewTemplate
Imports DeKlarit.Resources
Imports NetAdvantage.Resources
Imports DeKlarit.Diagnostics


#End Region

Namespace SmartParts

Partial Public Class avwWeldTestsUserDataGrid
	Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

	''' <summary>
	''' InitializeComponent creates the child controls, including the grid field that DataGrid
	''' returns, which the forwarding properties rely on.
	''' </summary>
	Public Sub New()
		MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region "WorkWith Smart Part Interface"

#Region "Declarations"

    ''' <summary>
    ''' Starts as True to agree with the DefaultValue attribute on FillAtStartup, so the designer
    ''' treats True as the unchanged default.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
#End Region

#Region "User Control Screen Parameters"

    ''' <summary>
    ''' Hidden from the Properties window; setting it swaps the grid that the paging, view and
    ''' parameter properties read and write.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwWeldTestsDataGrid
        Get
            Return userControlDataGridavwWeldTests
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwWeldTestsDataGrid)
            userControlDataGridavwWeldTests = Value
        End Set
    End Property

    <Description("True= Fill at Startup. False= Not Fill")> _
    <Category("Deklarit Work With ")> _
    <DefaultValue(True)> _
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
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get

    End Property

    ''' <summary>
    ''' The value lives on the grid, so reading it reports the grid's current setting; DefaultValue
    ''' only guides designer serialization.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    <DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    <DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
#End Region

#Region "Code Added to handle WorkWith Child Records"

    ''' <summary>
    ''' This control does not refill when a parameter changes; call Fill afterwards to load rows for
    ''' the new value.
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
    Public Overridable Property ParameterlngTestID() As Long
        Get
            Return DataGrid.ParameterlngTestID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterlngTestID = Value
        End Set
    End Property

#End Region

#Region "User Control Methods"

    Private Sub avwWeldTestsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping Fill in design mode lets the control sit on a design surface without loading
        ' data.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets a host reload on demand, for example after changing the parameter properties.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub


#End Region

#Region "Controls Events"

    Private Sub avwWeldTestsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)


    End Sub


#End Region

#Region "Code to Get Data from the Current DataGrid Record"

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means the grid has no current row, so Nothing is returned instead of
            ' indexing the view.
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            ' The index is applied to the view, so index 2 yields the third row in the view's
            ' current order, and Row gives its underlying DataRow.
            Return DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region


#End Region

#Region "Smart Part Info"

    ' Implement ISmartPartInfo interface to offer additional design time information
    ' to be displayed in the Properties Window and in the Guidance Package Map
    Private m_Description As String = "Work with avwWeldTests"
    ''' <summary>
    ''' Hosts see these initial strings until Title or Description is set.
    ''' </summary>
    Private m_Title As String = "Work with avwWeldTests"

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
