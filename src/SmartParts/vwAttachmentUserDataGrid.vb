' Wraps a vwAttachmentDataGrid as a smart part and gives it a title and description through
' ISmartPartInfo. The paging, page size and attachment ID parameter properties pass straight
' through to the grid, so they act on whichever grid DataGrid holds. The load handler fills the
' grid only outside the designer and only when FillAtStartup is true, while Fill fills it
' unconditionally. CurrentDataRow maps the grid's current row index to a row in the grid's data
' view.
Option Explicit On 
Option Strict On
Imports System.Data

Imports Infragistics.Win.UltraWinGrid



Namespace SmartParts

Public Class vwAttachmentUserDataGrid
  Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region "Declarations"
  ''' <summary>
  ''' Checked by the load handler; it defaults to True, so the grid fills unless this is turned off.
  ''' </summary>
  Private m_FillAtStartup As Boolean = True
  Private m_Description As String = "Work with vwAttachment"
  Private m_Title As String = "Work with vwAttachment"
#End Region

#Region "Constructor & Destructor"
  Public Sub New()
    MyBase.New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call

  End Sub
#End Region

#Region "Properties"

  ''' <summary>
  ''' Hidden from the property browser. All the pass-through properties below read and write through
  ''' this grid, so assigning a different grid changes what they act on.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
Public Overridable Property DataGrid() As NetAdvantage.Controls.vwAttachmentDataGrid
    Get
      Return userControlDataGridvwAttachment
    End Get
    Set(ByVal Value As NetAdvantage.Controls.vwAttachmentDataGrid)
      userControlDataGridvwAttachment = Value
    End Set
  End Property

  <System.ComponentModel.Category("Deklarit Work With "), _
   System.ComponentModel.DefaultValue(True), _
   System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
 Public Overridable Property FillAtStartup() As Boolean
    Get
      Return m_FillAtStartup
    End Get
    Set(ByVal Value As Boolean)
      m_FillAtStartup = Value
    End Set
  End Property

  ''' <summary>
  ''' Returns the grid's own view, and CurrentDataRow indexes into this view.
  ''' </summary>
  <System.ComponentModel.Category("Deklarit Work With "), _
System.ComponentModel.Browsable(False)> _
  Public Overridable ReadOnly Property DataView() As System.Data.DataView
    Get
      Return DataGrid.DataView
    End Get
  End Property

  <System.ComponentModel.Category("Deklarit Work With "), _
  System.ComponentModel.DefaultValue(True)> _
  Public Overridable Property FillByPage() As Boolean
    Get
      Return DataGrid.FillByPage
    End Get
    Set(ByVal Value As Boolean)
      DataGrid.FillByPage = Value
    End Set
  End Property

  <System.ComponentModel.Category("Deklarit Work With "), _
  System.ComponentModel.DefaultValue(60)> _
   Public Overridable Property PageSize() As Integer
    Get
      Return DataGrid.PageSize
    End Get
    Set(ByVal Value As Integer)
      DataGrid.PageSize = Value
    End Set
  End Property

#End Region

#Region "Properties - Parameters"

  ''' <summary>
  ''' The value is stored on the grid rather than in this control, so it follows whichever grid
  ''' DataGrid holds.
  ''' </summary>
  <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterintAttachmentID() As Integer
    Get
      Return DataGrid.ParameterintAttachmentID
    End Get
    Set(ByVal Value As Integer)
      DataGrid.ParameterintAttachmentID = Value
    End Set
  End Property

#End Region

#Region "UserControl Technical events"
  Private Sub vwAttachmentUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' Skipping the fill in design mode stops a data fill from running while the control is open in
    ' the designer.
    If Not Me.DesignMode Then
      If Me.FillAtStartup Then
        DataGrid.Fill()
      End If
    End If
  End Sub

#End Region

#Region "UserControl Methods"

  '''**********************************************************************
  ''' <summary> 
  ''' Fill the Control always ignores FillOnLoad
  ''' </summary>
  ''' <remarks>
  ''' </remarks>
  '''***********************************************************************
  Public Sub Fill()
    ' Unlike the load handler, this checks neither FillAtStartup nor DesignMode.
    DataGrid.Fill()
  End Sub

#End Region

#Region "UserControl Specific events"

  Private Sub vwAttachmentUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

  End Sub

#End Region

#Region "UserControl Helper Functions"
  Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
    Get
      ' An index of -1 means there is no current row, so callers must be ready for Nothing. For
      ' example, index 3 returns the row behind the fourth entry of DataView, which follows the
      ' view's sort and filter rather than the table's order.
      If DataGrid.CurrentRowIndex = -1 Then
        Return Nothing
      Else
        Return Me.DataView(DataGrid.CurrentRowIndex).Row
      End If
    End Get
  End Property
#End Region

#Region "ISmartPartInfo Members"
  ''' <summary>
  ''' Defaults to "Work with vwAttachment", the same text as Title.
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
