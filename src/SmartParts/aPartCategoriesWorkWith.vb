' A user control that lists aPartCategories rows in a read-only grid and turns command-handler
' calls into calls on an injected controller, passing the row at the grid's current index. The
' builder creates the controller, and AddSelectedRowProviderService then registers a selected-rows
' service on the controller's work item. WorkWithMode decides the title and, at Load, what a row
' double-click does: select the row and close the parent dialog, or open the row for update. Each
' command handler acts only while the work item is Active. FillData fills the grid and stores the
' resulting data set on the work item, whose expected type depends on the mode.
Option Explicit On
Option Strict On
Imports System.Data
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Infragistics.Win.UltraWinGrid

Imports Microsoft.Practices.CompositeUI.EventBroker
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controls
Imports Deklarit.Resources
Namespace SmartParts
<SmartPart()> _
 Partial Public Class aPartCategoriesWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

   ''' <summary>
   ''' Both Title and Description are rewritten by SetSmartPartInfoInformation; Description is also
   ''' the caption of ShowMessage boxes.
   ''' </summary>
   Private smartPartInfo1 As SmartPartInfo

   Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
   ''' <summary>
   ''' Written only by SelectHandler and exposed through SelectedRow, so callers read it after the
   ''' dialog returns OK; it can be Nothing if no row was current.
   ''' </summary>
   Private m_RowSelected As Data.DataRow
   Private m_FillByMethod As String = ""
   ''' <summary>
   ''' Passed as-is to the controller's Insert and read by GetValueFromRow, which needs it to be
   ''' set.
   ''' </summary>
   Private m_FillByRow As DataRow
  Private infoProvider As SmartPartInfoProvider
   Private m_Controller As NetAdvantage.Controllers.aPartCategoriesWorkWithController

  Public Sub New()
    MyBase.New()
    'This call is required by the Windows Form Designer.
    InitializeComponent()
    ' This initial title holds only until WorkWithMode or FillByRow is assigned, since both
    ' setters replace it.
    smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.aPartCategoriesDescription), String.Format(Resources.WorkWithTitle, StringResources.aPartCategoriesDescription))
    infoProvider = New SmartPartInfoProvider()
    infoProvider.Items.Add(smartPartInfo1)
   ' Keeps the controller's CurrentRow in step with the grid's active row from construction on.
   AddHandler Me.userControlDataGridaPartCategories.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
  End Sub
   Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
    Return infoProvider.GetSmartPartInfo(smartPartInfoType)
  End Function

   ''' <summary>
   ''' The builder assigns a new controller here; AddSelectedRowProviderService and every command
   ''' handler dereference it, so it must be set before they run.
   ''' </summary>
   <CreateNew()> Public Property Controller() As aPartCategoriesWorkWithController
    Get
      Return m_Controller
    End Get
    Set(ByVal controller As aPartCategoriesWorkWithController)
      m_Controller = controller
    End Set
  End Property

   ''' <summary>
   ''' Runs after build-up, when Controller is already injected, so the service lands in that
   ''' controller's work item under the ISelectedRowsProviderService key.
   ''' </summary>
   <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
    Dim selectedRowProviderService As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aPartCategoriesDataSet) = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aPartCategoriesDataSet)(Me.userControlDataGridaPartCategories.DataGrid)
    Me.Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowProviderService)
  End Sub

  Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
    Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
      m_WorkWithMode = Value
      ' The title depends on the mode, so it is recomputed on every assignment.
      SetSmartPartInfoInformation()
    End Set
  End Property

  Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
    Set(ByVal Value As String)
      m_FillByMethod = Value
    End Set
  End Property

  Public WriteOnly Property FillByRow() As Data.DataRow Implements IFilteredView.FillByRow
    Set(ByVal Value As Data.DataRow)
      m_FillByRow = Value
      SetSmartPartInfoInformation()
    End Set
  End Property

  Public ReadOnly Property SelectedRow() As Data.DataRow Implements IFilteredView.SelectedRow
    Get
      Return m_RowSelected
    End Get
  End Property

  Private Sub SetSmartPartInfoInformation()
    ' In Select mode the title becomes the Select resource text followed by " aPartCategories ";
    ' any other mode uses the Workwith text, and Description mirrors the title.
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      smartPartInfo1.Title = String.Format("{0} aPartCategories ", Resources.Select)
    Else
      smartPartInfo1.Title = String.Format("{0} aPartCategories ", Resources.Workwith)
    End If
    smartPartInfo1.Description = smartPartInfo1.Title
  End Sub

  Private Sub aPartCategoriesWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)
      If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
         ' In Select mode a double-click on a row selects the current row and closes
         ' the dialog. In any other mode only a row double-click opens the row for update.
         ' WorkWithMode must be set before Load, because the choice is made here.
         AddHandler Me.userControlDataGridaPartCategories.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
      Else
         AddHandler Me.userControlDataGridaPartCategories.DataGrid.DoubleClickRow, New Infragistics.Win.UltraWinGrid.DoubleClickRowEventHandler(AddressOf Me.DataGrid_DoubleClickRow)
      End If

      ' The grid itself cannot delete, edit or add rows; changes go through the controller
      ' commands, while filtering and multi-column header sorting stay available.
      Me.userControlDataGridaPartCategories.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
      Me.userControlDataGridaPartCategories.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
      Me.userControlDataGridaPartCategories.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
      Me.userControlDataGridaPartCategories.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
      Me.userControlDataGridaPartCategories.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti


      ' Filling happens last, after the double-click handler and the layout overrides are in
      ' place.
      Me.FillData()
   End Sub

   Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
      SelectHandler(sender, e)
   End Sub

   Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
    Try

      Dim fillByMethod As String = m_FillByMethod
      ' The fill method is reset to "Fill" on every call, so each refill uses the same method.
      Me.userControlDataGridaPartCategories.FillMethod = "Fill"
      Me.userControlDataGridaPartCategories.Fill()

      ' The cast must match the mode: in Select mode the controller's work item has to be an
      ' aPartCategoriesSelectionListWorkItem, otherwise an aPartCategoriesWorkWithWorkItem, or
      ' CType throws InvalidCastException.
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        CType(m_Controller.WorkItem, aPartCategoriesSelectionListWorkItem).DataSet = Me.userControlDataGridaPartCategories.DataView.Table.DataSet
      Else
        CType(m_Controller.WorkItem, aPartCategoriesWorkWithWorkItem).DataSet = Me.userControlDataGridaPartCategories.DataView.Table.DataSet
      End If

    Catch ex As Deklarit.Exception
      ' Only this exception type becomes an information box; any other exception propagates to the
      ' caller.
      ShowMessage(ex.Message)
    End Try
  End Sub
  ''' <summary>
  ''' Prefers the column named by fieldSuperTypeName when the row's table has it, otherwise reads
  ''' fieldName, which throws if that column is missing too.
  ''' </summary>
  Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
    If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
      Return m_FillByRow.Item(fieldSuperTypeName)
    Else
      Return m_FillByRow.Item(fieldName)
    End If
  End Function


  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    ' Ignores double-clicks that arrive while the grid is still loading.
    If userControlDataGridaPartCategories.DataGrid.GridLoading() Then Return
    ' Both an active row and an active cell must exist before the row is opened for update.
    If Not (Me.userControlDataGridaPartCategories.DataGrid.ActiveRow Is Nothing) AndAlso Not (Me.userControlDataGridaPartCategories.DataGrid.ActiveCell Is Nothing) Then
      DefaultAction()
    End If
  End Sub

  ''' <summary>
  ''' Applies the same checks as UpdateHandler and performs the same update.
  ''' </summary>
  Private Sub DefaultAction()
    If InValidState() Then
    m_Controller.Update(Me.CurrentDataRow)
   End If
  End Sub

  Private Sub DataGrid_SetFocus()
    ' Returns when the grid has no rows; otherwise activates the first row, which also updates the
    ' controller's CurrentRow through AfterRowActivate.
    If Not (Me.userControlDataGridaPartCategories.DataGrid.Rows.Count > 0 AndAlso Not (Me.userControlDataGridaPartCategories.DataGrid.Rows.Item(0) Is Nothing)) Then Return
    Me.userControlDataGridaPartCategories.DataGrid.Rows.Item(0).Activate()
  End Sub

  ''' <summary>
  ''' Refills on the UI thread whenever an update is published under this topic, whether or not the
  ''' work item is Active.
  ''' </summary>
  <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aPartCategories", Thread:=ThreadOption.UserInterface)> Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
    FillData()
  End Sub

   <LocalCommandHandler("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
      If Not Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
         Return
      End If
      ' Paging is switched off only for this fill, so every row is loaded, and the previous
      ' setting is then restored.
      Dim fill As Boolean = Me.userControlDataGridaPartCategories.DataGrid.FillByPage
      Me.userControlDataGridaPartCategories.DataGrid.FillByPage = False
      FillData()
      Me.userControlDataGridaPartCategories.DataGrid.FillByPage = fill
   End Sub

   <LocalCommandHandler("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
      If Not m_Controller.WorkItem.Status = WorkItemStatus.Active Then Return
      FillData()
   End Sub

   <LocalCommandHandler("Insert")> Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
      If Not m_Controller.WorkItem.Status = WorkItemStatus.Active Then Return
      ' Insert needs no current row; it receives the row set through FillByRow, which may be
      ' Nothing.
      m_Controller.Insert(m_FillByRow)

   End Sub

   <LocalCommandHandler("Update")> Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
      If InValidState() Then
         m_Controller.Update(Me.CurrentDataRow)
      End If
   End Sub
   <LocalCommandHandler("Delete")> Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
      If InValidState() Then
         m_Controller.Delete(Me.CurrentDataRow)
      End If
   End Sub

   <LocalCommandHandler("View")> Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
      If InValidState() Then
         m_Controller.View(Me.CurrentDataRow)
      End If
   End Sub

   <LocalCommandHandler("Copy")> Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
      If InValidState() Then
         m_Controller.Copy(Me.CurrentDataRow)
      End If
   End Sub


   <LocalCommandHandler("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
      If Not m_Controller.WorkItem.Status = WorkItemStatus.Active Then Return
      Using win As New Windows.Forms.SaveFileDialog
      win.DefaultExt = "xls"
      win.Filter = "Excel file (*.xls)|*.xls"
      If win.ShowDialog = Windows.Forms.DialogResult.OK Then
        Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        exporter.Export(Me.userControlDataGridaPartCategories.DataGrid, win.FileName)
        End Using
        ' After export, the saved file is opened with whatever program the shell associates with
        ' .xls.
        Process.Start(win.FileName)
      End If
      End Using

   End Sub
   <LocalCommandHandler("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
      ' The preview dialog is bound to the grid's print document on the first call only, even when
      ' the work item is not Active; later calls reuse that binding.
      If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
        Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
        Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
        Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
        Me.ultraPrintPreviewDialog1.Text = ""
      End If
      If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
        Me.ultraPrintPreviewDialog1.ShowDialog(Me)
      End If
   End Sub

   <LocalCommandHandler("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
      If Not Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then Return
      ' Stores the current row, possibly Nothing, then sets the parent form's DialogResult, which
      ' closes it when it is shown modally; this requires the control to sit on a form.
      m_RowSelected = Me.CurrentDataRow
      Me.ParentForm.DialogResult = DialogResult.OK
   End Sub
  Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Only a non-null row is forwarded, so the controller keeps its last row when the grid has
    ' none active.
    If Not CurrentDataRow Is Nothing Then
      m_Controller.CurrentRow = CurrentDataRow
    End If
  End Sub


  'Additional
  Private Function InValidState() As Boolean
    ' True only when the work item is Active and the grid has a current row; every row-based
    ' command checks this first.
    Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) AndAlso Not Me.CurrentDataRow Is Nothing
  End Function

  ''' <summary>
  ''' Maps the grid's current index into the wrapper's view, returning Nothing for index -1, the
  ''' same way the user grid's own CurrentDataRow does.
  ''' </summary>
  Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
    Get
      If Me.userControlDataGridaPartCategories.DataGrid.CurrentRowIndex = -1 Then Return Nothing
      Return Me.userControlDataGridaPartCategories.DataView(Me.userControlDataGridaPartCategories.DataGrid.CurrentRowIndex).Row
    End Get
  End Property
End Class
End Namespace
