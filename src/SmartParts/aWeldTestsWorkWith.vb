' Shows aWeldTests records in a read-only grid that serves either as a work-with screen or as a
' selection list, depending on the mode set through IFilteredView. Once the framework has built it
' with a new controller, it registers the grid as the work item's selected-rows provider. The
' owner sets WorkWithMode, FillMethod and FillByRow before Load. Load attaches the double-click
' handler once by mode and then calls FillData, which picks the grid's fill method, loads the grid
' and hands the resulting DataSet to the work item. Commands act on the grid's current row through
' the controller, and an update event for aWeldTests triggers a refill.
Option Strict Off
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics


Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports Deklarit
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies


Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.BuilderStrategies

Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Imports Deklarit.Practices.CompositeUI.Services

Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers

Namespace SmartParts
<Global.Microsoft.Practices.CompositeUI.SmartParts.SmartPartAttribute()> _
Public Class aWeldTestsWorkWith
  Inherits UserControl
  Implements ISmartPartInfoProvider
  Implements IFilteredView

#Region "Public Interfaces"

#Region " Private Class Variables "
  ''' <summary>
  ''' Load reads this only once when it picks the double-click handler, so changing it after Load
  ''' affects the titles and the fill but not double-click.
  ''' </summary>
  Private m_WorkWithMode As WorkWithMode
  Private m_RowSelected As DataRow
  ''' <summary>
  ''' Empty means a plain "Fill". Only "FillByWeldID" selects a filtered fill in FillData.
  ''' </summary>
  Private m_FillByMethod As String = ""
  ''' <summary>
  ''' Supplies the WeldID key for the filtered fill and is also passed to Insert. It must be set
  ''' whenever FillMethod is "FillByWeldID".
  ''' </summary>
  Private m_FillByRow As DataRow
#End Region

  Public Sub New()
    InitializeComponent()
    ' Title and description start from the generic work-with resource text.
    ' SetSmartPartInfoInformation later replaces them according to the mode.
    smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aWeldTestsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aWeldTestsDescription))
    infoProvider = New SmartPartInfoProvider()
    infoProvider.Items.Add(smartPartInfo1)
    ' Keeps the controller's CurrentRow in step with the grid in both modes.
    AddHandler userControlDataGridaWeldTests.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
  End Sub

#Region "Smart Part Info Provider"

  Private smartPartInfo1 As SmartPartInfo

#Region "SmartPartInfoName"

  Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
    Return infoProvider.GetSmartPartInfo(smartPartInfoType)
  End Function
  Private infoProvider As SmartPartInfoProvider
#End Region
#End Region

#Region "Controller Dependency Injection"
  Private m_Controller As aWeldTestsWorkWithController
  <CreateNew()> _
  Public Property Controller() As aWeldTestsWorkWithController
    Get
      Return m_Controller
    End Get
    Set(ByVal Value As aWeldTestsWorkWithController)
      m_Controller = Value
    End Set
  End Property
#End Region

  <OnBuiltUp()> _
  Public Sub AddSelectedRowProviderService()
    ' OnBuiltUp runs after injection, so m_Controller is already set here. Other parts of the work
    ' item can then read the grid's selected rows through ISelectedRowsProviderService.
    Dim selectedRowsProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aWeldTestsDataSet)(userControlDataGridaWeldTests.DataGrid)
    m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProvider)
  End Sub

#End Region

#Region "Public Interfaces"


  ''' <summary>
  ''' Setting the mode retitles the smart part straight away, and the mode must also be set before
  ''' Load to choose the double-click behaviour.
  ''' </summary>
  Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
    Set(ByVal Value As WorkWithMode)
      m_WorkWithMode = Value
      SetSmartPartInfoInformation()
    End Set
  End Property

  Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
    Set(ByVal Value As String)
      m_FillByMethod = Value
    End Set
  End Property
  Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
    Set(ByVal Value As DataRow)
      m_FillByRow = Value
      SetSmartPartInfoInformation()
    End Set
  End Property

  Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
    Get
      Return m_RowSelected
    End Get
  End Property


#End Region

#Region "User Interface"

  ''' <summary>
  ''' In Select mode the title is the Select resource followed by "aWeldTests ". The description is
  ''' kept the same, so ShowMessage boxes carry that caption.
  ''' </summary>
  Private Sub SetSmartPartInfoInformation()
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      smartPartInfo1.Title = String.Format("{0} aWeldTests ", Deklarit.Resources.Resources.Select)
    Else
      smartPartInfo1.Title = String.Format("{0} aWeldTests ", Deklarit.Resources.Resources.Workwith)
    End If
    smartPartInfo1.Description = smartPartInfo1.Title
  End Sub

#Region "User Control Events"

  ''' <summary>
  ''' In Selection mode a double-click on a row selects. Otherwise a double-click on a row opens it
  ''' for update. The grid is made read-only because changes go through the controller's commands.
  ''' </summary>
  Private Sub aWeldTestsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      AddHandler userControlDataGridaWeldTests.DataGrid.DoubleClickRow, AddressOf Select_Click
    Else
      AddHandler userControlDataGridaWeldTests.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
    End If
    ' In-grid delete, update and add-new are switched off, while row filtering and single-column
    ' header sorting stay available.
    userControlDataGridaWeldTests.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    userControlDataGridaWeldTests.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    userControlDataGridaWeldTests.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
    userControlDataGridaWeldTests.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    userControlDataGridaWeldTests.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
    FillData()
  End Sub

  Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    SelectHandler(sender, e)
  End Sub

#End Region

#Region "Fill Data"

  ''' <summary>
  ''' Only Deklarit exceptions are caught and shown. The DataSet is stored on the work item cast to
  ''' the selection-list or work-with work item type by mode, so the controller's work item must be
  ''' of the matching type.
  ''' </summary>
  Public Overridable Sub FillData() Implements IFilteredView.FillData
    Try
      ' Any other value, including the empty default, falls back to an unfiltered Fill.
      Select Case m_FillByMethod
        Case "FillByWeldID"
          FillFillByWeldID()
        Case Else
          userControlDataGridaWeldTests.FillMethod = "Fill"
      End Select
      userControlDataGridaWeldTests.Fill()
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        CType(m_Controller.WorkItem, aWeldTestsSelectionListWorkItem).DataSet = userControlDataGridaWeldTests.DataView.Table.DataSet
      Else
        CType(m_Controller.WorkItem, aWeldTestsWorkWithWorkItem).DataSet = userControlDataGridaWeldTests.DataView.Table.DataSet
      End If
    Catch Ex As Deklarit.Exception
      ShowMessage(Ex.Message)
    End Try
    
  End Sub

#Region "Init Filled By "

#Region "Init Fill By WeldID" 
  Private Sub FillFillByWeldID()
    Dim theCaption As String = ""
    userControlDataGridaWeldTests.FillMethod = "FillByWeldID"
    userControlDataGridaWeldTests.FillByWeldIDWeldID = CType(GetValueFromRow("WeldID", "WeldID"), Long)
    ' Builds a comma-led list and Substring(1) drops the leading comma. For example, WeldID 42
    ' gives ",42 " and a caption ending in "42 ".
    theCaption = theCaption & "," & userControlDataGridaWeldTests.FillByWeldIDWeldID.ToString & " "
    ' The view's Text is replaced only when the fill-by row yields an empty description.
    If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        Me.Text = Deklarit.Resources.Resources.Select & "aWeldTests " & Deklarit.Resources.Resources.For & " " & theCaption.Substring(1)
      Else
        Me.Text = Deklarit.Resources.Resources.Workwith & "aWeldTests " & Deklarit.Resources.Resources.For & " " & theCaption.Substring(1)
      End If
    End If
  End Sub
#End Region

  ''' <summary>
  ''' Prefers the column named by the first argument and otherwise uses the second. If the row has
  ''' neither column, the indexer throws.
  ''' </summary>
  Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
    If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
      Return m_FillByRow.Item(fieldSuperTypeName)
    End If
    Return m_FillByRow.Item(fieldName)
  End Function

#End Region

#End Region

#Region "Show message"
  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub
#End Region

#Region "Double Click Row"
  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    ' Double-clicks are ignored while the grid is loading, and an update needs both an active row
    ' and an active cell.
    If userControlDataGridaWeldTests.DataGrid.GridLoading Then Exit Sub
    If Not Me.userControlDataGridaWeldTests.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaWeldTests.DataGrid.ActiveCell Is Nothing Then
      DefaultAction()
    End If
  End Sub

  Private Sub DefaultAction()
    If InValidState() Then
      m_Controller.Update(CurrentDataRow)
    End If
  End Sub
#End Region

#Region "Set Focus"
  Private Sub DataGrid_SetFocus()
    If Me.userControlDataGridaWeldTests.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaWeldTests.DataGrid.Rows(0) Is Nothing Then
      Me.userControlDataGridaWeldTests.DataGrid.Rows(0).Activate()
    End If
  End Sub
#End Region

#Region "Event Subscriptions"

  ''' <summary>
  ''' Runs on the UI thread, so the refill can safely touch the grid whenever the aWeldTests update
  ''' topic is published.
  ''' </summary>
  <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aWeldTests", Thread:=ThreadOption.UserInterface)> _
  Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
    FillData()
  End Sub

#End Region

#End Region

#Region "Local Command Methods Section"

#Region "Local Command FillAll"
  <LocalCommandHandler("FillAll")> _
  Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' FillByPage is turned off for this one fill so that every row loads, then restored to its
    ' saved value. FillData handles Deklarit errors itself, so the restore still runs after those
    ' errors.
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      'Check if FillByPage property is turned on
      Dim FillByPageStatus As Boolean = userControlDataGridaWeldTests.DataGrid.FillByPage
      'Set temporarily FillByPage property to false
      userControlDataGridaWeldTests.DataGrid.FillByPage = False
      FillData()
      userControlDataGridaWeldTests.DataGrid.FillByPage = FillByPageStatus
    End If
  End Sub
#End Region

#Region "Local Command Refresh"
  <LocalCommandHandler("Refresh")> _
  Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      FillData()
    End If
  End Sub
#End Region

#Region "Local Command Insert"

  <LocalCommandHandler("Insert")> _
  Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      ' The controller receives the fill-by row, which is Nothing unless FillByRow was set.
      m_Controller.Insert(m_FillByRow)
    End If
  End Sub
#End Region

#Region "Local Command Update"
  <LocalCommandHandler("Update")> _
  Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.Update(CurrentDataRow)
    End If
  End Sub
#End Region

#Region "Local Command Delete"
  <LocalCommandHandler("Delete")> _
  Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.Delete(CurrentDataRow)
    End If
  End Sub
#End Region

#Region "Local Command View"
  <LocalCommandHandler("View")> _
  Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.View(CurrentDataRow)
    End If
  End Sub
#End Region

#Region "Local Command Copy"
  <LocalCommandHandler("Copy")> _
  Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.Copy(CurrentDataRow)
    End If
  End Sub
#End Region

#Region "Local Command ExportExcel"
  <LocalCommandHandler("ExportExcel")> _
  Public Sub ExportExcelHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' The grid is written with the Infragistics exporter, and the file is then opened with the
    ' program the shell associates with it. Cancelling the dialog exports nothing.
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      ' Create a sample SaveFileDialog and auto-set some properties
      Using SaveFileDialog1 As New System.Windows.Forms.SaveFileDialog
      SaveFileDialog1.DefaultExt = "xls"
      SaveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

      ' If the user clicks OK then export the grid
      If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        Using ExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        ExcelExporter.Export(userControlDataGridaWeldTests.DataGrid, SaveFileDialog1.FileName)
        End Using
        System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
      End If
      End Using
    End If
  End Sub
#End Region

#Region "Local Command Print"
  <LocalCommandHandler("Print")> _
  Public Sub PrintHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' The print document is attached on the first Print and reused afterwards. The attachment
    ' happens even when the work item is inactive, but the preview is shown only for an active
    ' one.
    If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
      Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
      Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
      Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
      Me.ultraPrintPreviewDialog1.Text = ""
    End If
    ' Show its dialog.
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      Me.ultraPrintPreviewDialog1.ShowDialog(Me)
    End If
  End Sub
#End Region

#Region "Local Command Select"
  <LocalCommandHandler("Select")> _
  Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Stores the current row, which may be Nothing, for SelectedRow. It then sets the hosting
    ' form's DialogResult to OK, which closes a modally shown form, so a ParentForm is required.
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      m_RowSelected = CurrentDataRow
      Me.ParentForm.DialogResult = DialogResult.OK
    End If
  End Sub
#End Region

#End Region

#Region "Current Data Row"
  Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
    ' When no row is current, the controller keeps the last row it was given.
    If Not CurrentDataRow Is Nothing Then
      m_Controller.CurrentRow = CurrentDataRow
    End If
  End Sub

  ''' <summary>
  ''' True only when the work item is active and the grid has a current row. Every row-based command
  ''' checks this first.
  ''' </summary>
  Private Function InValidState() As Boolean
    Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
  End Function

  ''' <summary>
  ''' Returns Nothing for index -1; otherwise it uses the index to take a row from the wrapped
  ''' control's DataView.
  ''' </summary>
  Private ReadOnly Property CurrentDataRow() As DataRow
    Get
      If Me.userControlDataGridaWeldTests.DataGrid.CurrentRowIndex = -1 Then
        Return Nothing
      Else
        Return Me.userControlDataGridaWeldTests.DataView(userControlDataGridaWeldTests.DataGrid.CurrentRowIndex).Row
      End If
    End Get
  End Property
#End Region

End Class
End Namespace
