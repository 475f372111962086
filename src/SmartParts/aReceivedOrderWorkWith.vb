' Shows received orders in a read-only grid, either for browsing or for picking one row. The host
' sets WorkWithMode, FillMethod and FillByRow through IFilteredView before the control loads. Load
' then wires the double-click behaviour, locks editing and calls FillData, which fills the grid
' and hands the resulting DataSet to the work item. Command handlers take the grid's current row
' through CurrentDataRow and pass it to the injected controller, which is also told of each row
' activation. In Select mode the chosen row is kept for SelectedRow and the parent form gets an OK
' result.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports System.Windows.Forms
Imports Deklarit.Resources
Imports CompositeUI = Microsoft.Practices.CompositeUI
Imports DeKlarit.Win
Imports NetAdvantage.Controllers
Imports NetAdvantage.Services
Imports NetAdvantage.Commands
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Infragistics.Win.UltraWinGrid
Namespace SmartParts
<SmartPart()> _
Public Partial Class aReceivedOrderWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

  #Region "Instance variables"
    ''' <summary>
    ''' Holds the title the workspace displays; its Title and Description are rewritten whenever the
    ''' mode or filter row is assigned.
    ''' </summary>
    Private smartPartInfo1 As CompositeUI.SmartParts.SmartPartInfo
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler and stays Nothing until a row is chosen; callers read it through
    ''' SelectedRow.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' The empty default makes FillData use the plain "Fill"; only "FillByOrderID" selects the
    ''' filtered fill.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row that supplies filter values; it must be set when FillMethod is "FillByOrderID",
    ''' and InsertHandler passes it to the controller.
    ''' </summary>
    Private m_FillByRow As DataRow
  #End Region

  #Region "ISmartPartInfoProvider Members"
    Private infoProvider As CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As aReceivedOrderWorkWithController
  #End Region
  
  #Region "Constructors"
    Public Sub New()
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Create the smartPartInfos that the clients have to bind to 
      smartPartInfo1 = New CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aReceivedOrderDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aReceivedOrderDescription))
      infoProvider = New CompositeUI.SmartParts.SmartPartInfoProvider
      infoProvider.Items.Add(smartPartInfo1)

      'Add any initialization after the InitializeComponent() call.
      AddHandler userControlDataGridaReceivedOrder.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
    End Sub
  #End Region

    ''' <summary>
    ''' Delegates to the provider holding the single info item, so asking for its type returns
    ''' smartPartInfo1.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
      Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

  #Region "aReceivedOrderController autowiring"
    ''' <summary>
    ''' CreateNew has ObjectBuilder build and inject a new controller; AddSelectedRowProviderService
    ''' and every handler dereference m_Controller, so injection must happen first.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aReceivedOrderWorkWithController
      Get
        Return m_Controller
      End Get
      Set(ByVal value As aReceivedOrderWorkWithController)
        m_Controller = value
      End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller and its WorkItem exist here; the grid-based
    ''' provider is registered as the work item's ISelectedRowsProviderService so other parts can
    ''' read the grid's selection.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()

      'CREACION DEL SELECTED ROW PROVIDER (TYPED)(STRONG TYPE)
      Dim srp As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aReceivedOrderDataSet)(userControlDataGridaReceivedOrder.DataGrid)
      m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), srp)
  
    End Sub

  #End Region

  #Region "IFilteredview autowiring"
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
      Set(ByVal Value As WorkWithMode)
        m_WorkWithMode = Value
        ' The mode also decides the double-click handler at Load, so it must be assigned before
        ' the control loads.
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

    ''' <summary>
    ''' The title depends only on m_WorkWithMode: Select mode gives the Select resource word
    ''' followed by "aReceivedOrder", any other mode the Workwith word; Description copies Title so
    ''' ShowMessage boxes use the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        smartPartInfo1.Title = String.Format("{0} aReceivedOrder ", Deklarit.Resources.Resources.Select)
      Else
        smartPartInfo1.Title = String.Format("{0} aReceivedOrder ", Deklarit.Resources.Resources.Workwith)
      End If
      smartPartInfo1.Description = smartPartInfo1.Title

    End Sub
#End Region

    Private Sub aReceivedOrderWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)
      ' Handlers are attached once at Load, so WorkWithMode must be set before the control loads.
      ' In Select mode a double-click on a row selects; otherwise only a row double-click
      ' opens it.
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        AddHandler Me.userControlDataGridaReceivedOrder.DataGrid.DoubleClickRow, AddressOf Select_Click
      Else
        AddHandler Me.userControlDataGridaReceivedOrder.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
      End If

      ' Delete, update and add-new are off in the grid, so changes go only through the controller
      ' commands; row filtering and single-column header sorting stay on.
      Me.userControlDataGridaReceivedOrder.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
      Me.userControlDataGridaReceivedOrder.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
      Me.userControlDataGridaReceivedOrder.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
      Me.userControlDataGridaReceivedOrder.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
      Me.userControlDataGridaReceivedOrder.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

      ' Filling happens after the handlers are attached, so the first load already runs with the
      ' right double-click behaviour.
      FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
      SelectHandler(sender, e)
    End Sub

  ''' <summary>
  ''' The DataSet is stored on a work item cast to the selection-list type in Select mode and to the
  ''' work-with type otherwise, so the controller's work item must match the mode or the cast
  ''' throws. Only Deklarit.Exception is caught and shown as an information box; other exceptions
  ''' propagate.
  ''' </summary>
  Public Overridable Sub FillData() Implements IFilteredView.FillData
    Try
      ' Any value other than "FillByOrderID" falls back to the unfiltered "Fill".
      Select Case m_FillByMethod
        Case "FillByOrderID"
          FillFillByOrderID()
        Case Else
          Me.userControlDataGridaReceivedOrder.FillMethod = "Fill"
      End Select

      ' Runs after FillMethod and its parameter are set, because the grid control reads them when
      ' filling.
      Me.userControlDataGridaReceivedOrder.Fill()

      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aReceivedOrderSelectionListWorkItem).DataSet = Me.userControlDataGridaReceivedOrder.DataView.Table.DataSet
      Else
        CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aReceivedOrderWorkWithWorkItem).DataSet = Me.userControlDataGridaReceivedOrder.DataView.Table.DataSet

      End If
    Catch ex As Deklarit.Exception
      ShowMessage(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Builds the caption from the order id: with OrderID 42, MsgTitle becomes ",42 " and
  ''' Substring(1) drops the leading comma, leaving "42 " after the For word.
  ''' </summary>
  Private Sub FillFillByOrderID()
    Dim MsgTitle As String = ""

    Me.userControlDataGridaReceivedOrder.FillMethod = "FillByOrderID"
    ' The OrderID value must convert to Long; a DBNull or non-numeric value makes CType throw.
    Me.userControlDataGridaReceivedOrder.FillByOrderIDOrderID = CType(GetValueFromRow("OrderID", "OrderID"), Long)
    MsgTitle &= "," & Me.userControlDataGridaReceivedOrder.FillByOrderIDOrderID.ToString & " "


    ' The caption is set only when FormHelperClass returns an empty description for the filter
    ' row; otherwise Me.Text is left as it was.
    If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        Me.Text = Deklarit.Resources.Resources.Select & "aReceivedOrder " & Deklarit.Resources.Resources.For & " " & MsgTitle.Substring(1)
      Else
        Me.Text = Deklarit.Resources.Resources.Workwith & "aReceivedOrder " & Deklarit.Resources.Resources.For & " " & MsgTitle.Substring(1)
      End If
    End If
  End Sub

  ''' <summary>
  ''' Prefers the column named by fieldSuperTypeName and falls back to fieldName; here both are
  ''' "OrderID", so the result is the same either way, and DataRow.Item throws if the column is
  ''' absent.
  ''' </summary>
  Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
    If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) = True Then
      Return m_FillByRow.Item(fieldSuperTypeName)
    Else
      Return m_FillByRow.Item(fieldName)
    End If

  End Function

  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

  ''' <summary>
  ''' Ignores double-clicks while the grid is loading and acts only when the grid has both an active
  ''' row and an active cell.
  ''' </summary>
  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    If Me.userControlDataGridaReceivedOrder.DataGrid.GridLoading Then
      Return
    End If

    If Not Me.userControlDataGridaReceivedOrder.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaReceivedOrder.DataGrid.ActiveCell Is Nothing Then
      DefaultAction()
    End If
  End Sub

  ''' <summary>
  ''' In work-with mode a double-click opens the current row for update, under the same guard as the
  ''' Update command.
  ''' </summary>
  Private Sub DefaultAction()
    If InValidState() Then
      m_Controller.Update(CurrentDataRow)
    End If

  End Sub

  ''' <summary>
  ''' Activating the first row also raises AfterRowActivate, which passes that row to the
  ''' controller.
  ''' </summary>
  Private Sub DataGrid_SetFocus()
    If Me.userControlDataGridaReceivedOrder.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaReceivedOrder.DataGrid.Rows(0) Is Nothing Then
      Me.userControlDataGridaReceivedOrder.DataGrid.Rows(0).Activate()
    End If
  End Sub

  ''' <summary>
  ''' Runs on the UI thread, so FillData can touch the grid whenever the aReceivedOrder update topic
  ''' fires.
  ''' </summary>
  <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aReceivedOrder", Thread:=ThreadOption.UserInterface)> _
  Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
    FillData()
  End Sub


  <LocalCommandHandler("FillAll")> _
  Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Like the other commands, this acts only while the work item is active.
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then  'Only if the output form is active (FOV0001)
      ' Paging is switched off so FillData loads every row, then the previous setting is restored
      ' so later refreshes page again.
      Dim fillByPage As Boolean = Me.userControlDataGridaReceivedOrder.DataGrid.FillByPage
      Me.userControlDataGridaReceivedOrder.DataGrid.FillByPage = False
      FillData()
      Me.userControlDataGridaReceivedOrder.DataGrid.FillByPage = fillByPage
    End If
  End Sub

  <LocalCommandHandler("Refresh")> _
  Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      FillData()
    End If
  End Sub

  <LocalCommandHandler("Insert")> _
  Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      ' Passes the filter row, which is Nothing when no FillByRow was assigned.
      m_Controller.Insert(m_FillByRow)
    End If
  End Sub

    <LocalCommandHandler("Update")> _
  Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.Update(CurrentDataRow)
    End If
  End Sub

    <LocalCommandHandler("Delete")> _
  Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.Delete(CurrentDataRow)
    End If
  End Sub

  <LocalCommandHandler("View")> _
  Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.View(CurrentDataRow)
    End If
  End Sub

  <LocalCommandHandler("Copy")> _
  Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If InValidState() Then
      m_Controller.Copy(CurrentDataRow)
    End If
  End Sub

  <LocalCommandHandler("ExportExcel")> _
  Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then  'Only if the output form is active (FOV0001)
      ' After exporting, Process.Start opens the saved file with the program the shell associates
      ' with it.
      Using dlg As New SaveFileDialog
      dlg.DefaultExt = "xls"
      dlg.Filter = "Excel file (*.xls)|*.xls"
      If dlg.ShowDialog = DialogResult.OK Then
        Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        excelExporter.Export(Me.userControlDataGridaReceivedOrder.DataGrid, dlg.FileName)
        End Using
        System.Diagnostics.Process.Start(dlg.FileName)
      End If
      End Using
    End If
  End Sub

  <LocalCommandHandler("Print")> _
  Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    ' The preview document is attached on the first print and reused afterwards; this setup runs
    ' even when the work item is inactive.
    If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
      Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
      Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
      Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
      Me.ultraPrintPreviewDialog1.Text = ""
    End If

    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then  'Only if the output form is active (FOV0001)
      Me.ultraPrintPreviewDialog1.ShowDialog(Me)
    End If
  End Sub

    ''' <summary>
    ''' Reached from the Select command or, in Select mode, a grid double-click. It stores the
    ''' current row, which is Nothing when no row is current, and setting DialogResult on a modally
    ''' shown parent form closes it with OK.
    ''' </summary>
    <LocalCommandHandler("Select")> _
  Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      m_RowSelected = CurrentDataRow()
      Me.ParentForm.DialogResult = DialogResult.OK
    End If
  End Sub


  ''' <summary>
  ''' Keeps the controller's CurrentRow in step with the grid; when no row is current, the
  ''' controller keeps its previous row.
  ''' </summary>
  Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
    If Not Me.CurrentDataRow Is Nothing Then
      m_Controller.CurrentRow = Me.CurrentDataRow
    End If
  End Sub


  ''' <summary>
  ''' True only when the work item is active and the grid has a current row; it guards all of the
  ''' row commands.
  ''' </summary>
  Private Function InValidState() As Boolean
    Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
  End Function

  Private ReadOnly Property CurrentDataRow() As DataRow
    Get
      ' Relies on CurrentRowIndex being an index into the control's DataView, with -1 meaning no
      ' current row.
      If Me.userControlDataGridaReceivedOrder.DataGrid.CurrentRowIndex = -1 Then
        Return Nothing
      Else
        Return Me.userControlDataGridaReceivedOrder.DataView.Item(Me.userControlDataGridaReceivedOrder.DataGrid.CurrentRowIndex).Row
      End If
    End Get
  End Property

End Class
End Namespace
