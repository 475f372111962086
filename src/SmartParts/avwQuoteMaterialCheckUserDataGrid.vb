' Wraps an avwQuoteMaterialCheckDataGrid in a user control that a host can show as a smart part.
' Paging, the view and the two Long data-provider parameters pass straight through to the inner
' grid. The control itself keeps only the startup-fill flag and the title and description strings
' it reports through ISmartPartInfo. Filling runs either once when the control loads or later
' through Fill.
Imports System
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Imports NetAdvantage.Controls
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeKlarit.Win.Helper

Namespace SmartParts
Public Class avwQuoteMaterialCheckUserDataGrid
  Inherits System.Windows.Forms.UserControl
  Implements ISmartPartInfo

#Region " Variables "
  ''' <summary>
  ''' Defaults to True, so the load handler fills the grid unless a host turns it off before the
  ''' control loads.
  ''' </summary>
  Private m_FillAtStartup As Boolean = True

#Region " Work With ... Variables "
  ''' <summary>
  ''' Returned through ISmartPartInfo; Title starts with the same text, and a host can replace
  ''' either one.
  ''' </summary>
  Private m_Description As String = "Work with avwQuoteMaterialCheck"
  Private m_Title As String = "Work with avwQuoteMaterialCheck"
#End Region

#End Region

  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

#Region " Controls Definition "

  ' Work With ...
  <Browsable(False)> _
  Public Overridable Property DataGrid() As avwQuoteMaterialCheckDataGrid
    Get
      ' Every delegating property below goes through this getter, so they all act on whichever
      ' grid was assigned last, and they throw if Nothing was assigned.
      Return userControlDataGridavwQuoteMaterialCheck
    End Get
    Set(ByVal Value As avwQuoteMaterialCheckDataGrid)
      userControlDataGridavwQuoteMaterialCheck = Value
    End Set
  End Property

  <Category("Deklarit Work With "), _
    Description("True= Fill at Startup. False= Not Fill"), _
    DefaultValue(True)> _
  Public Overridable Property FillAtStartup() As Boolean
    Get
      Return m_FillAtStartup
    End Get
    Set(ByVal Value As Boolean)
      m_FillAtStartup = Value
    End Set
  End Property

#End Region

#Region " Data Grid Properties "
  <Browsable(False), Category("Deklarit Work With ")> _
  Public Overridable ReadOnly Property DataView() As System.Data.DataView
    Get
      ' Comes from the inner grid, so CurrentDataRow indexes the same rows the grid shows.
      Return DataGrid.DataView
    End Get
  End Property

  <Category("Deklarit Work With "), DefaultValue(True)> _
  Public Overridable Property FillByPage() As Boolean
    Get
      Return DataGrid.FillByPage
    End Get
    Set(ByVal Value As Boolean)
      DataGrid.FillByPage = Value
    End Set
  End Property

  ''' <summary>
  ''' DefaultValue(60) only tells the designer what to show; the live value is whatever the inner
  ''' grid holds.
  ''' </summary>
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
  ''' No copy is stored here, so reading this property returns the inner grid's current value.
  ''' </summary>
  <Category("DeKlarit Data Provider Parameters")> _
  Public Overridable Property ParameterlngJobSectionID() As Long
    Get
      Return DataGrid.ParameterlngJobSectionID
    End Get
    Set(ByVal Value As Long)
      DataGrid.ParameterlngJobSectionID = Value
    End Set
  End Property

  <Category("DeKlarit Data Provider Parameters")> _
  Public Overridable Property ParameterlngPartID() As Long
    Get
      Return DataGrid.ParameterlngPartID
    End Get
    Set(ByVal Value As Long)
      DataGrid.ParameterlngPartID = Value
    End Set
  End Property

#End Region

#Region " UserControl Events "
  Private Sub avwQuoteMaterialCheckUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
    ' Skipping the fill in design mode keeps the designer from querying data while the form is
    ' edited.
    If Not Me.DesignMode Then
      If FillAtStartup = True Then
        DataGrid.Fill()
      End If
    End If
  End Sub
#End Region

  ''' <summary>
  ''' Lets a host that set FillAtStartup to False fill the grid later.
  ''' </summary>
  Public Sub Fill()
    Me.DataGrid.Fill()
  End Sub

  Private Sub avwQuoteMaterialCheckUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
  End Sub

  Private ReadOnly Property CurrentDataRow() As DataRow
    Get
      ' -1 means there is no current row. Otherwise the index is read against DataView, so index 3
      ' gives the row behind the view's fourth item, in view order rather than table order.
      If Me.DataGrid.CurrentRowIndex = -1 Then
        Return Nothing
      Else
        Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
      End If
    End Get
  End Property

#Region " Work With ... Properties "
  Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
    Get
      ' In VB, assigning to the property name sets the getter's return value.
      Description = m_Description
    End Get
    Set(ByVal Value As String)
      m_Description = Value
    End Set
  End Property

  Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
    Get
      Title = m_Title
    End Get
    Set(ByVal Value As String)
      m_Title = Value
    End Set
  End Property

#End Region

End Class
End Namespace
