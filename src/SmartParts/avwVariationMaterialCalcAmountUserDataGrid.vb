' A smart-part user control that wraps an avwVariationMaterialCalcAmountDataGrid child and passes
' paging, page size and the ParameterintID value straight through to it, keeping no copies of its
' own. The load handler fills the grid unless the control is in design mode or FillAtStartup is
' False. Fill lets a host reload on demand, so parameters should be set before load or before
' calling Fill. Title and Description are plain stored strings exposed through ISmartPartInfo.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports System.Windows.Forms
Imports NetAdvantage.Classes

Namespace SmartParts
Public Class avwVariationMaterialCalcAmountUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

#Region "Global Variables"
    ''' <summary>
    ''' Defaults to True, so the grid loads data on startup unless a host turns this off first.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwVariationMaterialCalcAmount"
    Private m_Title As String = "Work with avwVariationMaterialCalcAmount"
#End Region

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#Region "Public Properties"
    ''' <summary>
    ''' The forwarding properties below all read through this property, so assigning a different
    ''' grid redirects every one of them to it.
    ''' </summary>
    <Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.avwVariationMaterialCalcAmountDataGrid
        Get
            Return userControlDataGridavwVariationMaterialCalcAmount
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwVariationMaterialCalcAmountDataGrid)
            userControlDataGridavwVariationMaterialCalcAmount = Value
        End Set
    End Property
    <Category("Deklarit Work With "), _
    DefaultValue(True), _
    Description("True= Fill at Startup. False= Not Fill")> Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Browsable(False), _
    Category("Deklarit Work With ")> Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property
    <DefaultValue(True), _
    Category("Deklarit Work With ")> Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    <Category("Deklarit Work With "), _
    DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' The value is stored only on the child grid, so reading it back returns whatever the grid
    ''' holds.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> Public Overridable Property ParameterintID() As Long
        Get
            Return DataGrid.ParameterintID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterintID = Value
        End Set
    End Property

#End Region

    Private Sub avwVariationMaterialCalcAmountUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in the designer keeps design-time hosting from querying data.
        If Me.DesignMode Then Exit Sub
        If FillAtStartup Then DataGrid.Fill()
    End Sub
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub avwVariationMaterialCalcAmountUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

#Region "Data Row"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A row index of -1 means no row is current, so callers get Nothing and must check for
            ' it.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' Indexing the DataView rather than the table returns the row in the view's current
            ' order, so index 2 is the third row as the view presents it.
            Return DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property
#End Region

#Region "Implements ISmartPartInfo"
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
