' A Composite UI smart part that wraps one avwVariationGetNextNumberDataGrid and exposes its
' paging and job-ID parameter settings as its own properties, so a host can configure the grid
' through this control. On load, outside design mode, it fills the grid only when FillAtStartup is
' True; otherwise the host calls Fill itself. Title and Description satisfy ISmartPartInfo. Most
' properties read or write the inner grid, so DataGrid must be assigned before they are used, or
' they fail with a null reference.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.UI
Imports Infragistics.Win.UltraWinEditors
Imports DeKlarit.Win.Data
Imports NetAdvantage.Controls

Namespace SmartParts

  Partial Public Class avwVariationGetNextNumberUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    Public Sub New()
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub avwVariationGetNextNumberUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

      ' Skipping the fill in design mode keeps the forms designer from querying data while the
      ' control is being edited.
      If Not Me.DesignMode Then
        If Me.FillAtStartup Then
          Me.DataGrid.Fill()
        End If
      End If

    End Sub

    ''' <summary>
    ''' Lets the host populate the grid on demand, for example when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
      Me.DataGrid.Fill()
    End Sub

    Private Sub avwVariationGetNextNumberUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
      Get
        ' An index of -1 means no row is current, so Nothing is returned instead of indexing the
        ' view.
        If Me.DataGrid.CurrentRowIndex = -1 Then
          Return Nothing
        Else
          ' The grid's index is looked up in its DataView, so it refers to the view's current sort
          ' and filter order and not to the underlying table.
          Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
        End If
      End Get
    End Property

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

#Region "Public Properties"

    ''' <summary>
    ''' Hidden from the property browser; replacing the grid here changes the target of every
    ''' delegating property below.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As avwVariationGetNextNumberDataGrid
      Get
        Return userControlDataGridavwVariationGetNextNumber
      End Get
      Set(ByVal Value As avwVariationGetNextNumberDataGrid)
        userControlDataGridavwVariationGetNextNumber = Value
      End Set
    End Property

    ''' <summary>
    ''' Read only by the Load handler, so changing it after the control has loaded has no effect.
    ''' </summary>
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
    Category("Deklarit Work With "), _
    DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
      Get
        Return m_FillAtStartup
      End Get
      Set(ByVal Value As Boolean)
        m_FillAtStartup = Value
      End Set
    End Property
    <Category("Deklarit Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
      Get
        Return Me.DataGrid.DataView
      End Get
    End Property

    ''' <summary>
    ''' Holds no value of its own; the setting lives on the inner grid.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(True)> _
       Public Overridable Property FillByPage() As Boolean
      Get
        Return Me.DataGrid.FillByPage
      End Get
      Set(ByVal value As Boolean)
        Me.DataGrid.FillByPage = value
      End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> _
       Public Overridable Property PageSize() As Integer
      Get
        Return Me.DataGrid.PageSize
      End Get
      Set(ByVal value As Integer)
        Me.DataGrid.PageSize = value
      End Set
    End Property

    ''' <summary>
    ''' Stored on the inner grid rather than in this control.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Int64
      Get
        Return Me.DataGrid.ParameterlngJobID
      End Get
      Set(ByVal Value As Int64)
        Me.DataGrid.ParameterlngJobID = Value
      End Set
    End Property


#End Region

#Region "attributes"

    ''' <summary>
    ''' The True default matches the DefaultValue(True) attribute on FillAtStartup.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwVariationGetNextNumber"
    Private m_Title As String = "Work with avwVariationGetNextNumber"
#End Region

  End Class

End Namespace
