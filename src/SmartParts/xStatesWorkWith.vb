' Shows xStates rows in a read-only grid and passes list commands such as insert, update, delete,
' view, copy, export, print and select to an injected controller. The constructor builds the title
' info and hooks row activation. After build-up, AddSelectedRowProviderService registers the grid
' in the controller's work item. The host sets WorkWithMode, FillMethod and FillByRow through
' IFilteredView. xStatesWorkWith_Load chooses the double-click action by mode, locks the grid and
' calls FillData, which loads the grid and gives its DataSet to the work item. The command
' handlers act on the row at the grid's CurrentRowIndex.
Option Strict Off
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
<SmartPart()> Public Class xStatesWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Holds the title and description that the host shows. SetSmartPartInfoInformation rewrites
    ''' both, and ShowMessage uses the description as its message box caption.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    ''' <summary>
    ''' Sets Select versus work-with behaviour: the title text, which double-click handler is
    ''' attached, and which work item type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler and read back through SelectedRow once the parent form has closed
    ''' with OK.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row given by the host. InsertHandler passes it to the controller, and GetValueFromRow
    ''' reads from it, so it must be set before GetValueFromRow runs.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.xStatesWorkWithController

    Sub New()
        MyBase.New()
        InitializeComponent()
        ' Both strings start as the generic work-with title formatted with the xStates
        ' description. Setting WorkWithMode or FillByRow later replaces them with the shorter
        ' Select or Workwith text.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xStatesDescription), _
                                           String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xStatesDescription))

        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        ' Subscribed once here, so the controller's CurrentRow follows the grid for the whole life
        ' of the control.
        AddHandler userControlDataGridxStates.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' CreateNew makes ObjectBuilder build a new controller and inject it here during build-up.
    ''' Every member below that touches m_Controller depends on this.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.xStatesWorkWithController
        Get
            Return m_Controller
        End Get

        Set(ByVal Value As NetAdvantage.Controllers.xStatesWorkWithController)
            m_Controller = Value
        End Set
    End Property

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' Wraps the grid so other parts of the work item can ask for its selected rows, typed to
        ' the xStates DataSet.
        Dim serv As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xStatesDataSet)(userControlDataGridxStates.DataGrid)
        ' Runs only after build-up, because it needs the injected controller's WorkItem.
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), serv)
    End Sub

#Region "IFilteredView"
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            ' The title is recomputed on each set so it follows the latest mode.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region

    Private Sub SetSmartPartInfoInformation()
        ' Any mode other than Select gets the work-with label. In Select mode the title is the
        ' Select resource text followed by " xStates ", with a trailing space, and the description
        ' copies it.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xStates ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xStates ", Deklarit.Resources.Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub xStatesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler is chosen once, from the mode at load time. In Select mode a double-click
        ' acts as the Select command; otherwise it opens the row for update.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridxStates.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridxStates.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is view-only, so edits, deletes and new rows go only through the controller
        ' commands. Filtering and single-column header sorting stay on.
        userControlDataGridxStates.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridxStates.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridxStates.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridxStates.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridxStates.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Dim dkEx As Deklarit.Exception
        Try
            Dim m As String
            m = m_FillByMethod
            userControlDataGridxStates.FillMethod = "Fill"
            userControlDataGridxStates.Fill()

            ' The cast must match the work item type that the mode implies, or it throws
            ' InvalidCastException. The filled DataSet is handed over so the work item sees the
            ' same rows as the grid.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xStatesSelectionListWorkItem).DataSet = userControlDataGridxStates.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xStatesWorkWithWorkItem).DataSet = userControlDataGridxStates.DataView.Table.DataSet
            End If

        Catch dkEx
            ' Only Deklarit.Exception is caught and shown as an information box captioned with the
            ' description. Other exceptions go on to the caller.
            ShowMessage(dkEx.Message)
        End Try
    End Sub

    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        ' Uses the supertype column when the parent row's table has it, otherwise fieldName. For
        ' example, with both columns present, GetValueFromRow("A", "B") returns column A. If
        ' neither column exists, Item throws.
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        End If
        Return m_FillByRow.Item(fieldName)
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        Dim caption As String = smartPartInfo1.Description
        MessageBox.Show(msg, caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, _
                                        ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks are ignored while the grid is still loading.
        If userControlDataGridxStates.DataGrid.GridLoading Then Exit Sub

        ' Both an active row and an active cell are needed before the current row is opened for
        ' update.
        If Not userControlDataGridxStates.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridxStates.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub

    Private Sub DefaultAction()
        ' Same path as the Update command: the work item must be active and a current row must
        ' exist.
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row and does nothing when the grid is empty.
        If userControlDataGridxStates.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridxStates.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridxStates.DataGrid.Rows(0).Activate()
        End If
    End Sub

#Region "Events Handlers"

    '3- Referenciar el Event Handler
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xStates", _
         Thread:=ThreadOption.UserInterface)> _
Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        ' Reloads whenever an xStates business component reports an update, running on the UI
        ' thread that owns the grid.
        FillData()
    End Sub

#End Region

#Region "Commands Handlers"

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Paging is switched off so FillData loads every row, and the previous setting is
            ' restored afterwards.
            Dim fillByPage As Boolean = userControlDataGridxStates.DataGrid.FillByPage
            userControlDataGridxStates.DataGrid.FillByPage = False
            FillData()
            userControlDataGridxStates.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Commands are ignored unless the work item is active. The other handlers use the same
        ' guard, directly or through InValidState.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Insert needs no current row. It passes the parent row, which is Nothing if the host
            ' never set FillByRow.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ' The Using blocks dispose the dialog and the exporter. The saved file is then opened
            ' with its associated program through Process.Start. Cancelling the dialog does
            ' nothing.
            Using saveFileDialog As New SaveFileDialog
            saveFileDialog.DefaultExt = "xls"
            saveFileDialog.Filter = "Excel file (*.xls)|*.xls"

            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                Using infragisticsExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                infragisticsExcelExporter.Export(userControlDataGridxStates.DataGrid, saveFileDialog.FileName)
                End Using
                Process.Start(saveFileDialog.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The grid print document is attached to the preview dialog only on first use, and later
        ' calls reuse it. This setup runs even when the work item is inactive, but the preview is
        ' shown only when it is active.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The row is stored before the dialog result is set, because setting DialogResult on a
            ' modal parent form closes it and the caller then reads SelectedRow. With no current
            ' row, the stored row is Nothing but the result is still OK.
            m_RowSelected = CurrentDataRow
            MyBase.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ' Updates the CurrentRow of the Controller when the active grid row changes
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, _
     ByVal e As System.EventArgs)
        ' Only a real row is pushed. When CurrentRowIndex is -1, the controller keeps its previous
        ' CurrentRow.
        If CurrentDataRow Is Nothing = False Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

#End Region

    Private Function InValidState() As Boolean
        ' Guard for the row-based commands: true only when the work item is active and
        ' CurrentDataRow finds a row.
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means there is no current row. Otherwise the index is applied to the DataView, so
            ' index 2 returns the third row in the view's sort and filter order, not the table's
            ' third row.
            If userControlDataGridxStates.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return userControlDataGridxStates.DataView.Item(userControlDataGridxStates.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

End Class
End Namespace
