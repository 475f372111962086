' Shows aWeldTypes records in a read-only grid and turns grid actions and named commands into
' calls on an injected controller. The object builder supplies the controller, and once build-up
' finishes the view registers a selected-rows service for the grid in the controller's WorkItem.
' The host sets WorkWithMode and FillByRow before the view loads. Load then wires a double-click
' to either selection or update, locks the grid against direct edits and calls FillData, which
' refills the grid and hands the resulting DataSet to the WorkItem. Command handlers act only
' while the WorkItem is active, and row commands also need a current row.
Imports Deklarit.Utils
Imports CompositeUIAttributes = Deklarit.Practices.CompositeUI
Imports Deklarit.BaseObjects
Imports Deklarit.Exception

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class aWeldTypesWorkWith
  Implements CompositeUIAttributes.IFilteredView
  Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider

#Region " Windows Form Designer generated code "

  ''' <summary>
  ''' Title and description start as the same formatted resource string. They are overwritten
  ''' whenever WorkWithMode or FillByRow is set. The row-activation handler is attached after
  ''' InitializeComponent because the grid is created there.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aWeldTypesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aWeldTypesDescription))
    infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
    infoProvider.Items.Add(smartPartInfo1)

    AddHandler userControlDataGridaWeldTypes.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
  End Sub

  ''' <summary>
  ''' The provider holds only smartPartInfo1. Because that object is changed in place, any later
  ''' title change is visible to callers.
  ''' </summary>
  Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
    Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
  End Function

  Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
  Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

#End Region

  ''' <summary>
  ''' The mode is read by SetSmartPartInfoInformation, Load and FillData. m_RowSelected is set only
  ''' by SelectHandler. m_FillByRow is passed to the controller on Insert.
  ''' </summary>
  Private m_WorkWithMode As CompositeUIAttributes.WorkWithMode
  Private m_RowSelected As DataRow
  Private m_Controller As Controllers.aWeldTypesWorkWithController
  Private m_FillByMethod As String = ""
  Private m_FillByRow As DataRow

  ''' <summary>
  ''' Most handlers below use m_Controller.WorkItem without checking for Nothing, so the view relies
  ''' on this injection happening before Load or any command.
  ''' </summary>
  <Microsoft.Practices.ObjectBuilder.CreateNew()> Public Property Controller() As Controllers.aWeldTypesWorkWithController
    Get
      Return m_Controller
    End Get
    Set(ByVal Value As Controllers.aWeldTypesWorkWithController)
      m_Controller = Value
    End Set
  End Property

  ''' <summary>
  ''' Runs after build-up, when Controller is already injected. It registers a service that reads
  ''' selected rows from the inner grid, so other parts of the same WorkItem can query them.
  ''' </summary>
  <CompositeUIAttributes.BuilderStrategies.OnBuiltUp()> Public Sub AddSelectedRowProviderService()
    Me.Controller.WorkItem.Services.Add(GetType(CompositeUIAttributes.Services.ISelectedRowsProviderService), _
        New CompositeUIAttributes.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aWeldTypesDataSet)(userControlDataGridaWeldTypes.DataGrid))
  End Sub

  ''' <summary>
  ''' Load reads the mode once to choose the double-click handler, so setting it after Load changes
  ''' only the title.
  ''' </summary>
  Public WriteOnly Property WorkWithMode() As CompositeUIAttributes.WorkWithMode Implements CompositeUIAttributes.IFilteredView.WorkWithMode
    Set(ByVal Value As CompositeUIAttributes.WorkWithMode)
      Me.m_WorkWithMode = Value
      SetSmartPartInfoInformation()
    End Set
  End Property

  Public WriteOnly Property FillMethod() As String Implements CompositeUIAttributes.IFilteredView.FillMethod
    Set(ByVal Value As String)
      Me.m_FillByMethod = Value
    End Set
  End Property

  ''' <summary>
  ''' The title is recomputed here too, although SetSmartPartInfoInformation reads only the mode.
  ''' </summary>
  Public WriteOnly Property FillByRow() As System.Data.DataRow Implements CompositeUIAttributes.IFilteredView.FillByRow
    Set(ByVal Value As System.Data.DataRow)
      Me.m_FillByRow = Value
      SetSmartPartInfoInformation()
    End Set
  End Property


  ''' <summary>
  ''' This is Nothing until SelectHandler runs with an active WorkItem.
  ''' </summary>
  Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements CompositeUIAttributes.IFilteredView.SelectedRow
    Get
      Return Me.m_RowSelected
    End Get
  End Property

  ''' <summary>
  ''' The description copies the title, so message boxes from ShowMessage use the same caption.
  ''' </summary>
  Private Sub SetSmartPartInfoInformation()
    If m_WorkWithMode = CompositeUIAttributes.WorkWithMode.Select Then
      smartPartInfo1.Title = String.Format("{0} aWeldTypes ", Deklarit.Resources.Resources.Select)
    Else
      smartPartInfo1.Title = String.Format("{0} aWeldTypes ", Deklarit.Resources.Resources.Workwith)
    End If

    smartPartInfo1.Description = (smartPartInfo1.Title)
  End Sub

  Private Sub aWeldTypesWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    If m_WorkWithMode = CompositeUIAttributes.WorkWithMode.Select Then
      AddHandler userControlDataGridaWeldTypes.DataGrid.DoubleClickRow, AddressOf Select_Click
    Else
      AddHandler userControlDataGridaWeldTypes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
    End If

    ' Direct edits, deletes and new rows are switched off in the grid, which leaves changes to the
    ' Insert, Update and Delete commands. Row filtering and single-column header sorting stay
    ' available.
    userControlDataGridaWeldTypes.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    userControlDataGridaWeldTypes.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    userControlDataGridaWeldTypes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
    userControlDataGridaWeldTypes.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    userControlDataGridaWeldTypes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
    FillData()
  End Sub

  ''' <summary>
  ''' Adapts the grid's DoubleClickRow event to the Select command, so in Select mode a double-click
  ''' picks the row.
  ''' </summary>
  Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    SelectHandler(sender, e)
  End Sub

  ''' <summary>
  ''' Fills the grid with the "Fill" method, then casts the WorkItem to the type that matches the
  ''' mode before assigning the DataSet behind the grid's view. Only the library's own exception is
  ''' caught and shown; anything else, such as a failed cast, propagates.
  ''' </summary>
  Public Overridable Sub FillData() Implements CompositeUIAttributes.IFilteredView.FillData
    Try
      Dim m_FillByMethod As String = Me.m_FillByMethod

      userControlDataGridaWeldTypes.FillMethod = "Fill"
      userControlDataGridaWeldTypes.Fill()

      If m_WorkWithMode = CompositeUIAttributes.WorkWithMode.Select Then
        CType(Me.Controller.WorkItem, WorkItems.aWeldTypesSelectionListWorkItem).DataSet = userControlDataGridaWeldTypes.DataView.Table.DataSet
      Else
        CType(Me.Controller.WorkItem, WorkItems.aWeldTypesWorkWithWorkItem).DataSet = userControlDataGridaWeldTypes.DataView.Table.DataSet
      End If
    Catch exception As Deklarit.Exception
      ShowMessage(exception.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Prefers the supertype column when m_FillByRow's table has it and falls back to the plain field
  ''' name. m_FillByRow must be set, and the fallback column must exist or the row indexer throws.
  ''' </summary>
  Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
    If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
      Return m_FillByRow(fieldSuperTypeName)
    Else
      Return m_FillByRow(fieldName)
    End If
  End Function

  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

  ''' <summary>
  ''' Double-clicks are ignored while the grid is loading. An update opens only when the grid has
  ''' both an active row and an active cell.
  ''' </summary>
  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    If (userControlDataGridaWeldTypes.DataGrid.GridLoading) Then Exit Sub

    If (Not Me.userControlDataGridaWeldTypes.DataGrid.ActiveRow Is Nothing AndAlso _
        Not Me.userControlDataGridaWeldTypes.DataGrid.ActiveCell Is Nothing) Then

      DefaultAction()
    End If
  End Sub

  Private Sub DefaultAction()
    If InValidState() Then m_Controller.Update(CurrentDataRow)
  End Sub

  ''' <summary>
  ''' Activates the first row; an empty grid is left alone.
  ''' </summary>
  Private Sub DataGrid_SetFocus()
    If userControlDataGridaWeldTypes.DataGrid.Rows.Count > 0 AndAlso _
       Not userControlDataGridaWeldTypes.DataGrid.Rows(0) Is Nothing Then
      userControlDataGridaWeldTypes.DataGrid.Rows(0).Activate()
    End If
  End Sub

  ''' <summary>
  ''' The event broker calls this whenever the aWeldTypes business component is updated. The
  ''' UserInterface thread option runs it on the UI thread, where the grid may be touched.
  ''' </summary>
  <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aWeldTypes", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> Public Sub RefreshGrid(ByVal sender As Object, ByVal args As CompositeUIAttributes.ComponentEventArgs)
    FillData()
  End Sub

  ''' <summary>
  ''' Paging is turned off only for this fill, so every row is loaded, and then the previous setting
  ''' is restored. For example, if FillByPage was True, it becomes False for the fill and True again
  ''' afterwards, so later refreshes page as before.
  ''' </summary>
  <CompositeUIAttributes.LocalCommandHandlerAttribute("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      Dim previousFillByPageValue As Boolean = userControlDataGridaWeldTypes.DataGrid.FillByPage
      userControlDataGridaWeldTypes.DataGrid.FillByPage = False
      FillData()
      userControlDataGridaWeldTypes.DataGrid.FillByPage = previousFillByPageValue
    End If
  End Sub

  <CompositeUIAttributes.LocalCommandHandlerAttribute("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      FillData()
    End If
  End Sub

  ''' <summary>
  ''' Insert needs no current row, so only the WorkItem status is checked. The FillByRow value is
  ''' passed through as is, even when it is Nothing.
  ''' </summary>
  <CompositeUIAttributes.LocalCommandHandlerAttribute("Insert")> Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      m_Controller.Insert(m_FillByRow)
    End If
  End Sub

  ''' <summary>
  ''' Update, Delete, View and Copy all share this guard: an active WorkItem plus a current row.
  ''' Without a current row the command does nothing.
  ''' </summary>
  <CompositeUIAttributes.LocalCommandHandlerAttribute("Update")> Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.Update(CurrentDataRow)
    End If
  End Sub

  <CompositeUIAttributes.LocalCommandHandlerAttribute("Delete")> Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.Delete(CurrentDataRow)
    End If
  End Sub

  <CompositeUIAttributes.LocalCommandHandlerAttribute("View")> Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.View(CurrentDataRow)
    End If
  End Sub

  <CompositeUIAttributes.LocalCommandHandlerAttribute("Copy")> Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.Copy(CurrentDataRow)
    End If
  End Sub

  ''' <summary>
  ''' Cancelling the dialog exports nothing. After export, the saved file is opened with whatever
  ''' program the system associates with it. The Using blocks dispose of the dialog and the
  ''' exporter.
  ''' </summary>
  <CompositeUIAttributes.LocalCommandHandlerAttribute("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      Using saveFileDialog As New SaveFileDialog
      saveFileDialog.DefaultExt = "xls"
      saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
      If (saveFileDialog.ShowDialog() = DialogResult.OK) Then
        Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        exporter.Export(userControlDataGridaWeldTypes.DataGrid, saveFileDialog.FileName)
        End Using
        Process.Start(saveFileDialog.FileName)
      End If
      End Using
    End If

  End Sub

  ''' <summary>
  ''' The print document is attached on the first call only, even when the WorkItem is inactive. The
  ''' preview is shown only while the WorkItem is active.
  ''' </summary>
  <CompositeUIAttributes.LocalCommandHandlerAttribute("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If IsNothing(ultraPrintPreviewDialog1.Document) Then
      ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
      ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
      ultraPrintPreviewDialog1.Document.DocumentName = ""
      ultraPrintPreviewDialog1.Text = ""
    End If

    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      ultraPrintPreviewDialog1.ShowDialog(Me)
    End If
  End Sub

  ''' <summary>
  ''' The current row is stored without a Nothing check. Setting the parent form's DialogResult
  ''' closes that form when it was shown modally, and the host can then read SelectedRow.
  ''' </summary>
  <CompositeUIAttributes.LocalCommandHandlerAttribute("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      m_RowSelected = CurrentDataRow
      ParentForm.DialogResult = DialogResult.OK
    End If
  End Sub

  ''' <summary>
  ''' Keeps the controller's CurrentRow in step with the grid. When no row is current, the
  ''' controller keeps its previous row.
  ''' </summary>
  Private Sub DataGrid_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs)
    If CurrentDataRow Is Nothing Then Exit Sub
    m_Controller.CurrentRow = CurrentDataRow
  End Sub

  ''' <summary>
  ''' Returns True only when the WorkItem is active and the grid has a current row.
  ''' </summary>
  Private Function InValidState() As Boolean
    Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
  End Function

  ''' <summary>
  ''' -1 from the grid means no current row and maps to Nothing. Any other index is looked up in the
  ''' wrapped control's DataView, so it follows that view's sort and filter order.
  ''' </summary>
  Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
    Get
      If (userControlDataGridaWeldTypes.DataGrid.CurrentRowIndex = -1) Then
        Return Nothing
      Else
        Return userControlDataGridaWeldTypes.DataView(userControlDataGridaWeldTypes.DataGrid.CurrentRowIndex).Row
      End If
    End Get
  End Property

End Class
End Namespace
