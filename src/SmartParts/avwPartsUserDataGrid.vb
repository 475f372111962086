' A user control that wraps a single parts data grid and exposes it to a CompositeUI host as a
' smart part with a title and description. The paging, data view and provider parameter properties
' hold no state here; they read and write straight through to the inner grid. The load handler
' fills the grid at runtime only when FillAtStartup is set. Callers can also trigger a fill at any
' time through Fill.
Namespace SmartParts
Partial Public Class avwPartsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo
    ''' <summary>
    ''' Starts as True to match the DefaultValue attribute on FillAtStartup, so the designer only
    ''' writes the setting when it is turned off.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwParts"
    Private m_Title As String = "Work with avwParts"
#Region "Constructors"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Hidden from the property browser. Every pass-through property below goes through this
    ''' getter, so replacing the grid makes them act on the new instance.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwPartsDataGrid
        Get
            Return Me.userControlDataGridavwParts
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwPartsDataGrid)
            Me.userControlDataGridavwParts = Value
        End Set
    End Property
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
        <System.ComponentModel.Category("Deklarit Work With ")> _
        <System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
#Region "DataGrid Properties"
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property
    ''' <summary>
    ''' The DefaultValue attributes here only steer designer serialization. The real starting values
    ''' are whatever the inner grid holds.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
#End Region
#Region "DeKlarit Data Provider Parameters"
    ''' <summary>
    ''' Forwarded unchanged to the grid, which keeps the value for its data provider.
    ''' </summary>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrPartNumber() As String
        Get
            Return Me.DataGrid.ParameterstrPartNumber
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrPartNumber = Value
        End Set
    End Property
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngCategoryID() As Long
        Get
            Return Me.DataGrid.ParameterlngCategoryID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.ParameterlngCategoryID = Value
        End Set
    End Property
 
#End Region
#End Region

#Region "Sub Form Load"
    Private Sub avwPartsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill on a design surface keeps the designer from running a data load while
        ' the form is being edited.
        If Me.DesignMode = False Then
            If Me.FillAtStartup = True Then
                Me.DataGrid.Fill()
            End If
        End If

    End Sub
 
#End Region
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

#Region "Sub avwPartsDataGrid.InitializeRow"
    Private Sub avwPartsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub
 
#End Region
    ''' <summary>
    ''' Returns Nothing when the grid reports -1, meaning there is no current row. Otherwise the
    ''' grid index is read through the DataView, so index 2 gives the row behind the view's third
    ''' item, in the view's sorted and filtered order rather than table order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
        End Get
    End Property
#Region "ISmartPartInfo"

    ''' <summary>
    ''' Title and Description are plain stored strings. Both start as "Work with avwParts".
    ''' </summary>
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property
#End Region
End Class
End Namespace
