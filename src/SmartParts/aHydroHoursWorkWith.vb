' Shows aHydroHours rows in a grid and forwards the grid's current row to a controller for insert,
' update, delete, view, copy, export, print and selection commands. The hosting code sets
' WorkWithMode, FillMethod and FillByRow first, because FillData reads all three. FillData picks
' the grid's fill method, fills the grid and publishes the resulting DataSet on the controller's
' work item. In Select mode a double-click or the Select command records the current row in
' SelectedRow and sets the parent form's DialogResult to OK. Grid row activation keeps the
' controller's CurrentRow in step with the grid.
#Region "Imports Region"
Imports System
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports System.Windows.Forms

Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.VisualBasic

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing

Imports Infragistics.Win.UltraWinGrid.ExcelExport

Imports DeKlarit.Win.Helper

Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.BuilderStrategies
Imports DeKlarit.Practices.CompositeUI.Services
Imports DeKlarit.Practices.CompositeUI.Win.Services
Imports DeKlarit.Practices.CompositeUI.NetAdvantage.Services

Imports DeKlarit.Resources

Imports ValtatiaGeneric
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems

#End Region

Namespace SmartParts
<SmartPart()> _
Partial Public Class aHydroHoursWorkWith
    Implements ISmartPartInfoProvider
    Implements DeKlarit.Practices.CompositeUI.IFilteredView

#Region "Declarations Region"
    ''' <summary>
    ''' Chooses between Select and work-with behaviour in titles, the double-click handler and the
    ''' work item type that FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler and read back through SelectedRow after the dialog returns.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Empty or unrecognised names fall through to the plain "Fill" method in FillData.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row supplying the filter key values; it is also passed to the controller on Insert.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As aHydroHoursWorkWithController
#End Region

#Region "Constructor Region"
    Public Sub New()
        InitializeComponent()

        ' Title and description start as the same formatted string, and
        ' SetSmartPartInfoInformation overwrites both once a mode or filter row is set.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aHydroHoursDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aHydroHoursDescription))

        infoProvider = New SmartPartInfoProvider()

        'Set our smart part information into a provider  
        infoProvider.Items.Add(smartPartInfo1)

        ' Each row activation pushes the new current row to the controller, so the handler relies
        ' on m_Controller already being injected.
        AddHandler userControlDataGridaHydroHours.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub
#End Region

#Region "ISmartPartInfo Interface Implementation"
    'Pass to the info provider
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region

#Region "Controller Creation"

    ''' <summary>
    ''' CreateNew makes the builder create and inject a fresh controller, which every handler below
    ''' uses without a null check.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aHydroHoursWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aHydroHoursWorkWithController)
            m_Controller = Value
        End Set
    End Property

#Region "CreateNewSelectedRowsProviderService"

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller and its WorkItem exist here. Other
    ''' components can then ask the work item for the grid's selected rows through
    ''' ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> _
       Public Sub AddSelectedRowProviderService()
        Dim selectedRowProviderService As New UltraGridSelectedRowsProviderService(Of aHydroHoursDataSet)(userControlDataGridaHydroHours.DataGrid)

        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowProviderService)
    End Sub

#End Region

#End Region

#Region "IFilteredView Interface Implementation"

    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            ' Refreshes the titles immediately, so the mode can be set after the view is built.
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
            ' Also refreshes the titles, although the title text built there does not use the
            ' row's contents.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Builds titles such as the Select resource text followed by " aHydroHours ", and uses the
    ''' same text for the description that ShowMessage uses as the message box caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aHydroHours ", DeKlarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aHydroHours ", DeKlarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' Wiring and grid settings depend on m_WorkWithMode, so the mode must be set before this
    ''' handler runs.
    ''' </summary>
    Private Sub aHydroHoursWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Set Double click In the UserControlDataGrid1
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode a double-click selects the row and ends the dialog instead of opening
            ' it for update.
            AddHandler userControlDataGridaHydroHours.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridaHydroHours.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        'Set allow delete to False
        userControlDataGridaHydroHours.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False

        'Set allow update to False
        userControlDataGridaHydroHours.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False

        'Set allow add to false
        userControlDataGridaHydroHours.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

        ' The grid is read-only: no delete, edit or add. Users can still filter rows and sort on
        ' several columns by clicking headers.
        userControlDataGridaHydroHours.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

        userControlDataGridaHydroHours.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

        FillData()

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#Region "FillData Methods"
    ''' <summary>
    ''' Sets up the grid's fill parameters, loads the rows, then stores the loaded DataSet on the
    ''' work item. Only DeKlarit.Exception is caught and shown; other exceptions propagate to the
    ''' caller.
    ''' </summary>
    Overridable Sub FillData() Implements DeKlarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            Select Case m_FillByMethod
                Case "FillByJobID"
                    FillFillByJobID()
                Case "FillByChargeTypeID"
                    FillFillByChargeTypeID()
                Case Else
                    ' Any other value, including an empty string, loads the grid without a filter.
                    userControlDataGridaHydroHours.FillMethod = "Fill"
            End Select
            userControlDataGridaHydroHours.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' DirectCast throws InvalidCastException unless Select mode runs under the
                ' selection-list work item and other modes under the work-with work item.
                DirectCast(m_Controller.WorkItem, aHydroHoursSelectionListWorkItem).DataSet = userControlDataGridaHydroHours.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, aHydroHoursWorkWithWorkItem).DataSet = userControlDataGridaHydroHours.DataView.Table.DataSet
            End If
        Catch exc As DeKlarit.Exception
            ShowMessage(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the JobID of m_FillByRow to the grid as its fill parameter and may retitle the form,
    ''' so m_FillByRow must be set before FillData runs.
    ''' </summary>
    Private Sub FillFillByJobID()
        Dim filterString As String = ""
        Me.userControlDataGridaHydroHours.FillMethod = "FillByJobID"
        ' CLng throws if the column holds DBNull or a value that cannot convert to Long.
        Me.userControlDataGridaHydroHours.FillByJobIDJobID = CLng(GetValueFromRow("JobID", "JobID"))
        ' For JobID 42 filterString becomes ",42 ", and Substring(1) below drops the leading comma
        ' to give "42 ".
        filterString &= "," + Me.userControlDataGridaHydroHours.FillByJobIDJobID.ToString & " "
        ' The form text is replaced only when the filter row has no description. Note that the
        ' Select and Workwith resource texts are joined to "aHydroHours " with no space between
        ' them.
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aHydroHours " & Deklarit.Resources.Resources.For & " " + filterString.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aHydroHours " & Deklarit.Resources.Resources.For & " " + filterString.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as FillFillByJobID, but keyed on ChargeTypeID.
    ''' </summary>
    Private Sub FillFillByChargeTypeID()
        Dim filterString As String = ""
        Me.userControlDataGridaHydroHours.FillMethod = "FillByChargeTypeID"
        Me.userControlDataGridaHydroHours.FillByChargeTypeIDChargeTypeID = CLng(GetValueFromRow("ChargeTypeID", "ChargeTypeID"))
        filterString &= "," + Me.userControlDataGridaHydroHours.FillByChargeTypeIDChargeTypeID.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aHydroHours " & Deklarit.Resources.Resources.For & " " + filterString.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aHydroHours " & Deklarit.Resources.Resources.For & " " + filterString.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName and falls back to fieldName. Both callers pass
    ''' the same name, so a missing column makes the DataRow indexer throw.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function
#End Region

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks raised while the grid is still loading are ignored.
        If Me.userControlDataGridaHydroHours.DataGrid.GridLoading Then Return
        ' Requires an active cell as well as an active row, so double-clicks that land on no cell
        ' do not trigger an update.
        If Me.userControlDataGridaHydroHours.DataGrid.ActiveRow IsNot Nothing AndAlso Me.userControlDataGridaHydroHours.DataGrid.ActiveCell IsNot Nothing Then
            Me.DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' Opens the current row for update through the controller, but only while the work item is
    ''' active and a row is current.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activating row 0 also raises AfterRowActivate, which passes that row to the controller.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridaHydroHours.DataGrid.Rows.Count > 0 AndAlso Me.userControlDataGridaHydroHours.DataGrid.Rows(0) IsNot Nothing Then
            ' Try to select and activate on row
            Me.userControlDataGridaHydroHours.DataGrid.Rows(0).Activate()
        End If
    End Sub

#Region "Event Handlers"
    ''' <summary>
    ''' Refills the grid on the UI thread whenever an aHydroHours business component is updated, so
    ''' changes made elsewhere appear here.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aHydroHours", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As System.Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub
#End Region

#Region "Command Handlers Region"
    <LocalCommandHandler("FillAll")> _
Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Paging is switched off for a single fill so that every row loads, and the previous
            ' setting is restored afterwards.
            Dim fillByPage As Boolean = Me.userControlDataGridaHydroHours.DataGrid.FillByPage
            Me.userControlDataGridaHydroHours.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaHydroHours.DataGrid.FillByPage = fillByPage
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
            ' Insert passes the filter row rather than a grid row, so new records can inherit the
            ' parent key. The row is Nothing when no filter is set.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    ''' <summary>
    ''' Update, Delete, View and Copy all act on CurrentDataRow and do nothing when the work item is
    ''' inactive or no row is current.
    ''' </summary>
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

    ''' <summary>
    ''' Exports the grid with its current layout to the chosen file, then opens the file with the
    ''' program associated with its extension.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using fileDialog As New SaveFileDialog
            fileDialog.DefaultExt = "xls"
            fileDialog.Filter = "Excel file (*.xls)|*.xls"

            If fileDialog.ShowDialog() = DialogResult.OK Then
                Using exporter As New UltraGridExcelExporter()
                exporter.Export(Me.userControlDataGridaHydroHours.DataGrid, fileDialog.FileName)
                End Using
                System.Diagnostics.Process.Start(fileDialog.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview dialog is given its document only once, on first use; later calls reuse it.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        ' The preview document is set up even when the work item is inactive, but the dialog is
        ' shown only while it is active.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Stores the row before closing so that the caller can read it through SelectedRow. If
            ' no row is current, Nothing is stored and the dialog still returns OK.
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on a modal form closes it, returning OK to whoever opened the
            ' selection dialog.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

#End Region

#Region "Private Methods Region"
    ''' <summary>
    ''' Shared guard for the row-based commands: the work item must be active and the grid must have
    ''' a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
    End Function
#End Region

#Region "Private Properties"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no current row, which makes InValidState and
            ' DataGrid_AfterRowActivate skip their actions.
            If Me.userControlDataGridaHydroHours.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is a position in the grid's DataView, not in the underlying table, so
                ' the row returned follows the view's own ordering.
                Return Me.userControlDataGridaHydroHours.DataView(Me.userControlDataGridaHydroHours.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

End Class
End Namespace
