' Wraps the aWeldTests grid in a user control so a container can configure and trigger loading
' through it. Most properties simply read and write the settings of the grid held in DataGrid;
' only FillAtStartup, Title and Description are stored here. At run time the Load handler fills
' the grid once if FillAtStartup is true, and Fill reloads it on demand.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Deklarit
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.WorkItems
Namespace SmartParts
Public Class aWeldTestsUserDataGrid
  Inherits UserControl
  Implements ISmartPartInfo

  Public Sub New()
    InitializeComponent()
  End Sub

#Region " Properties "

#Region "DataGrid "
  ''' <summary>
  ''' Replacing the grid here changes the target of every forwarding property below. If it is set to
  ''' Nothing, those properties throw on access.
  ''' </summary>
  <Browsable(False)> _
  Public Overridable Property DataGrid() As NetAdvantage.Controls.aWeldTestsDataGrid
    Get
      Return Me.userControlDataGridaWeldTests
    End Get
    Set(ByVal Value As NetAdvantage.Controls.aWeldTestsDataGrid)
      Me.userControlDataGridaWeldTests = Value
    End Set
  End Property

  Private m_FillAtStartup As Boolean = True
  <DefaultValue(True), Description("True= Fill at Startup. False= Not Fill"), Category("Deklarit Work With ")> _
  Public Overridable Property FillAtStartup() As Boolean
    Get
      Return m_FillAtStartup
    End Get
    Set(ByVal Value As Boolean)
      m_FillAtStartup = Value
    End Set
  End Property

  <Category("Deklarit Work With "), Browsable(False)> _
  Public Overridable ReadOnly Property DataView() As System.Data.DataView
    Get
      Return Me.DataGrid.DataView
    End Get
  End Property

  <DefaultValue(True), Category("Deklarit Work With ")> _
  Public Overridable Property FillByPage() As Boolean
    Get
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

  <Category("Deklarit Work With "), DefaultValue("Fill"), TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
  Public Overridable Property FillMethod() As String
    Get
      Return Me.DataGrid.FillMethod
    End Get
    Set(ByVal Value As String)
      Me.DataGrid.FillMethod = Value
    End Set
  End Property

#End Region

#Region " FillByWeldIDWeldID"
  ''' <summary>
  ''' The work-with view sets this together with FillMethod "FillByWeldID" before it calls Fill.
  ''' </summary>
  <Category("Deklarit Work With ")> _
  Public Overridable Property FillByWeldIDWeldID() As Long
    Get
      Return Me.DataGrid.FillByWeldIDWeldID
    End Get
    Set(ByVal value As Long)
      Me.DataGrid.FillByWeldIDWeldID = value
    End Set
  End Property

#End Region

#End Region

#Region " ISmartPartInfo "

  Private m_Description As String = "Work with aWeldTests"
  Public Property Description() As String Implements ISmartPartInfo.Description
    Get
      Return m_Description
    End Get
    Set(ByVal Value As String)
      m_Description = Value
    End Set
  End Property

  Private m_Title As String = "Work with aWeldTests"
  Public Property Title() As String Implements ISmartPartInfo.Title
    Get
      Return m_Title
    End Get
    Set(ByVal Value As String)
      m_Title = Value
    End Set
  End Property

#End Region

#Region " User Interface "

  ''' <summary>
  ''' The DesignMode check keeps the designer from loading data. At run time, with FillAtStartup
  ''' False, nothing loads until Fill is called.
  ''' </summary>
  Private Sub aWeldTestsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    If Not Me.DesignMode Then
      If FillAtStartup Then
        Me.DataGrid.Fill()
      End If
    End If
  End Sub

  Public Sub Fill()
    Me.DataGrid.Fill()
  End Sub

#End Region

#Region "Initialize Grid Methods"


  Private Sub aWeldTestsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

  End Sub
#End Region

#Region "Current Data Row"

  ''' <summary>
  ''' A CurrentRowIndex of -1 means no row is current and gives Nothing. Otherwise the index is
  ''' applied to DataView, so index 2 returns the third row in the view's order.
  ''' </summary>
  Private ReadOnly Property CurrentDataRow() As DataRow
    Get
      If Me.DataGrid.CurrentRowIndex = -1 Then
        Return Nothing
      Else
        Return Me.DataView(DataGrid.CurrentRowIndex).Row
      End If
    End Get
  End Property
#End Region

End Class
End Namespace
