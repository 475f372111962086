' Lists aClientSupply rows in a read-only grid and sends command actions on the current row to the
' injected controller. FillData either loads every row or loads only rows whose JobID matches the
' parent row given through FillByRow. After loading, it hands the grid's DataSet to the
' controller's work item, cast to the selection-list or work-with type according to WorkWithMode.
' Row commands first check that the work item is Active and that the grid has a current row, which
' is looked up through the grid's DataView. WorkWithMode, FillMethod and FillByRow should be set
' before the control loads, since Load and FillData read them.
Imports Infragistics.Win.Printing

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports ValtatiaGeneric
Imports ValtatiaGeneric.aClientSupplyDataSet
Imports Deklarit.Practices.CompositeUI

Namespace SmartParts
<SmartPart()> _
Public Class aClientSupplyWorkWith
  Inherits System.Windows.Forms.UserControl
  Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
  Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region " Private Variables "
    ''' <summary>
    ''' Holds the enum's zero value until the host sets it; it decides the title text, which
    ''' double-click handler Load attaches, and which work item type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler, just before the parent form's DialogResult becomes OK, so the
    ''' host reads SelectedRow after the dialog returns.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' An empty or unknown value makes FillData use the plain "Fill" method; only "FillByJobID"
    ''' turns on filtering.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' The parent row that supplies the JobID filter and that Insert passes to the controller;
    ''' FillFillByJobID reads it directly, so it must be set whenever FillMethod is "FillByJobID".
    ''' </summary>
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' Title and description both start from the WorkWithTitle format; SetSmartPartInfoInformation
    ''' overwrites both once a mode or parent row is set.
    ''' </summary>
    Private smartPartInfo1 As New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aClientSupplyDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aClientSupplyDescription))
    Private infoProvider As New SmartPartInfoProvider
    Private m_Controller As Controllers.aClientSupplyWorkWithController
#End Region
  Public Sub New()
    MyBase.New()
    components = Nothing
    InitializeComponent()
    ' Registering the item lets GetSmartPartInfo answer from infoProvider; the row-activate
    ' handler keeps the controller's CurrentRow in step with the grid.
    infoProvider.Items.Add(smartPartInfo1)
    AddHandler userControlDataGridaClientSupply.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
  End Sub

  Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
    Return infoProvider.GetSmartPartInfo(smartPartInfoType)
  End Function

  ''' <summary>
  ''' CreateNew asks the ObjectBuilder to create a new controller and inject it here when the view
  ''' is built; every handler below dereferences m_Controller.
  ''' </summary>
  <CreateNew()> _
  Public Property Controller() As Controllers.aClientSupplyWorkWithController
    Get
      Return m_Controller
    End Get
    Set(ByVal value As Controllers.aClientSupplyWorkWithController)
      m_Controller = value
    End Set
  End Property

  ''' <summary>
  ''' Runs after build-up, when m_Controller is expected to be injected, and publishes the grid's
  ''' selected rows to the work item under ISelectedRowsProviderService.
  ''' </summary>
  <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
  Public Sub AddSelectedRowProviderService()
    Dim selectedRowsProviderService As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of aClientSupplyDataSet) = _
        New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of aClientSupplyDataSet)(userControlDataGridaClientSupply.DataGrid)

    m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowsProviderService)
  End Sub

  ''' <summary>
  ''' Setting the mode immediately rewrites the title to match it.
  ''' </summary>
  Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
    Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
      m_WorkWithMode = Value
      SetSmartPartInfoInformation()
    End Set
  End Property

  Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
    Set(ByVal Value As String)
      m_FillByMethod = Value
    End Set
  End Property

  Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
    Set(ByVal Value As DataRow)
      m_FillByRow = Value
      SetSmartPartInfoInformation()
    End Set
  End Property

  Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
    Get
      Return m_RowSelected
    End Get
  End Property


#Region " Private Methods "
  ''' <summary>
  ''' Example: in Select mode the title becomes the Select resource text followed by " aClientSupply
  ''' "; Description copies it, so ShowMessage captions also follow the mode.
  ''' </summary>
  Private Sub SetSmartPartInfoInformation()
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      smartPartInfo1.Title = String.Format("{0} aClientSupply ", Deklarit.Resources.Resources.Select)
    Else
      smartPartInfo1.Title = String.Format("{0} aClientSupply ", Deklarit.Resources.Resources.Workwith)
    End If

    smartPartInfo1.Description = smartPartInfo1.Title
  End Sub

  Private Sub aClientSupplyWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    ' The double-click handler is chosen once at Load, so WorkWithMode must be set before the
    ' control loads. In Select mode a double-click on a row selects; otherwise it
    ' needs a row and opens it for update.
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      AddHandler userControlDataGridaClientSupply.DataGrid.DoubleClickRow, AddressOf Select_Click
    Else
      AddHandler userControlDataGridaClientSupply.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
    End If

    ' Editing, deleting and adding in the grid are switched off, so changes go through the
    ' controller commands; row filtering and single-column header sorting stay available.
    userControlDataGridaClientSupply.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    userControlDataGridaClientSupply.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    userControlDataGridaClientSupply.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
    userControlDataGridaClientSupply.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    userControlDataGridaClientSupply.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
    FillData()
  End Sub

  Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    SelectHandler(sender, e)
  End Sub

  ''' <summary>
  ''' Also reachable through IFilteredView so the host can reload. A Deklarit.Exception raised while
  ''' filling is shown in a message box; any other exception, including an InvalidCastException when
  ''' the work item type does not match the mode, propagates.
  ''' </summary>
  Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
    Try
      Select Case m_FillByMethod
        Case "FillByJobID"
          FillFillByJobID()
        Case Else
          userControlDataGridaClientSupply.FillMethod = "Fill"
      End Select
      ' Fill uses whichever FillMethod the Select Case set, plus the JobID parameter when
      ' filtering.
      userControlDataGridaClientSupply.Fill()

      ' Select mode expects an aClientSupplySelectionListWorkItem; every other mode expects an
      ' aClientSupplyWorkWithWorkItem.
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        CType(m_Controller.WorkItem, WorkItems.aClientSupplySelectionListWorkItem).DataSet = userControlDataGridaClientSupply.DataView.Table.DataSet
      Else
        CType(m_Controller.WorkItem, WorkItems.aClientSupplyWorkWithWorkItem).DataSet = userControlDataGridaClientSupply.DataView.Table.DataSet
      End If
    Catch ex As Deklarit.Exception
      ShowMessage(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' The description starts with a comma so that Substring(1) can strip it. For JobID 42 it is ",42
  ''' " and becomes "42 ". Me.Text changes only when FormHelperClass.GetDescription of the parent
  ''' row returns an empty string.
  ''' </summary>
  Private Sub FillFillByJobID()
    Dim FillByMethodDescription As String = ""
    userControlDataGridaClientSupply.FillMethod = "FillByJobID"
    userControlDataGridaClientSupply.FillByJobIDJobID = GetValueFromRow("JobID", "JobID")
    FillByMethodDescription &= "," & userControlDataGridaClientSupply.FillByJobIDJobID.ToString & " "
    If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        Me.Text = Deklarit.Resources.Resources.Select & "aClientSupply " & Deklarit.Resources.Resources.For & " " & FillByMethodDescription.Substring(1)
      Else
        Me.Text = Deklarit.Resources.Resources.Workwith & "aClientSupply " & Deklarit.Resources.Resources.For & " " & FillByMethodDescription.Substring(1)
      End If
    End If
  End Sub

  ''' <summary>
  ''' Uses the supertype column name when the parent row's table has it, and otherwise the plain
  ''' field name. Here both are "JobID", so a missing column makes DataRow.Item throw.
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


  ''' <summary>
  ''' Does nothing while the grid is loading, and acts only when both an active row and an active
  ''' cell exist.
  ''' </summary>
  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    If userControlDataGridaClientSupply.DataGrid.GridLoading Then Return
    If Not userControlDataGridaClientSupply.DataGrid.ActiveRow Is Nothing AndAlso _
       Not userControlDataGridaClientSupply.DataGrid.ActiveCell Is Nothing Then
      DefaultAction()
    End If
  End Sub
  ''' <summary>
  ''' Uses the same guard and controller call as UpdateHandler.
  ''' </summary>
  Private Sub DefaultAction()
    If InValidState() Then m_Controller.Update(CurrentDataRow)
  End Sub
  ''' <summary>
  ''' Does nothing on an empty grid and otherwise activates the first row.
  ''' </summary>
  Private Sub DataGrid_SetFocus()
    If userControlDataGridaClientSupply.DataGrid.Rows.Count > 0 AndAlso Not (userControlDataGridaClientSupply.DataGrid.Rows(0) Is Nothing) Then
      userControlDataGridaClientSupply.DataGrid.Rows(0).Activate()
    End If
  End Sub
#End Region

#Region " Event Handlers "
  ''' <summary>
  ''' Any published update of an aClientSupply business component reloads the grid; the subscription
  ''' asks for the user interface thread, so FillData touches the grid on the thread that owns it.
  ''' </summary>
  <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aClientSupply", _
                                                      Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
    FillData()
  End Sub

  ''' <summary>
  ''' Turns off page-by-page filling for one FillData call so that every row loads, then restores
  ''' the previous setting.
  ''' </summary>
  <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
  Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      Dim oldFillByPageValue As Boolean = userControlDataGridaClientSupply.DataGrid.FillByPage
      userControlDataGridaClientSupply.DataGrid.FillByPage = False
      FillData()
      userControlDataGridaClientSupply.DataGrid.FillByPage = oldFillByPageValue
    End If
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
  Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      FillData()
    End If
  End Sub

  ''' <summary>
  ''' Needs no current row; it passes m_FillByRow, which stays Nothing unless the host set a parent
  ''' row.
  ''' </summary>
  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
  Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
        m_Controller.Insert(m_FillByRow)
    End If
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
  Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then m_Controller.Update(CurrentDataRow)
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
  Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then m_Controller.Delete(CurrentDataRow)
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
  Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then m_Controller.View(CurrentDataRow)
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
  Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then m_Controller.Copy(CurrentDataRow)
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
  Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Exports the grid as shown to the chosen .xls path, then opens that file with the program the
    ' shell associates with it.
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      Using saveFileDialog As New SaveFileDialog
      saveFileDialog.DefaultExt = "xls"
      saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
      If saveFileDialog.ShowDialog = DialogResult.OK Then
        Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        excelExporter.Export(userControlDataGridaClientSupply.DataGrid, saveFileDialog.FileName)
        End Using
        Process.Start(saveFileDialog.FileName)
      End If
      End Using
    End If
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
  Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    ' The preview dialog is linked to the grid print document only on first use, so later prints
    ' reuse that setup.
    If (IsNothing(ultraPrintPreviewDialog1.Document)) Then
      ' Set the document to the Print Preview Dialog
      ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1

      ' Set the name of the print preview dialog
      ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"

      ' Clear the title of the print document
      ultraPrintPreviewDialog1.Document.DocumentName = String.Empty

      ' Clear the text of the Print Preview Dialog
      ultraPrintPreviewDialog1.Text = String.Empty
    End If

    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      ' Show the print preview
      ultraPrintPreviewDialog1.ShowDialog(Me)
    End If
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
   Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Stores the current row, which is Nothing when the grid has no current row, and closes the
    ' hosting form with OK; this needs ParentForm to exist.
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      m_RowSelected = CurrentDataRow
      ParentForm.DialogResult = DialogResult.OK
    End If
  End Sub

  ''' <summary>
  ''' When no row is current, the controller keeps its previous CurrentRow.
  ''' </summary>
  Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
    If Not CurrentDataRow Is Nothing Then
      m_Controller.CurrentRow = CurrentDataRow
    End If
  End Sub
#End Region

#Region " Properties "
  ''' <summary>
  ''' True only when the work item is Active and a current row exists; every row-based command is
  ''' guarded by this check.
  ''' </summary>
  Private Function InValidState() As Boolean
    Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
  End Function

  ''' <summary>
  ''' Maps the grid's CurrentRowIndex into the DataView, so the index follows the view's order
  ''' rather than the table's. For example, index 2 returns DataView(2).Row, and -1 returns Nothing.
  ''' </summary>
  Private ReadOnly Property CurrentDataRow() As DataRow
    Get
      If userControlDataGridaClientSupply.DataGrid.CurrentRowIndex <> -1 Then
        Dim row As DataRow
        row = userControlDataGridaClientSupply.DataView.Item(userControlDataGridaClientSupply.DataGrid.CurrentRowIndex).Row
        Return row
      Else
        Return Nothing
      End If
    End Get
  End Property
#End Region

End Class
End Namespace
