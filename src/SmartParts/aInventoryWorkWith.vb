' Hosts an inventory grid as a composite-UI smart part that lists records either for browsing and
' editing or for picking one row in a selection dialog. The host sets WorkWithMode, FillMethod and
' FillByRow before the control loads; Load then wires the double-click behaviour, makes the grid
' read-only and calls FillData. FillData picks the fill method, loads the grid and hands the
' resulting DataSet to whichever work item matches the mode. Command handlers act on the row under
' the grid's current index and pass it to the injected controller, which does the insert, update,
' delete, view and copy work.
Option Explicit On 

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports NetAdvantage.Helpers
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.ComponentModel
Imports Deklarit.Win
Imports Infragistics.Win.Printing
Imports System.Drawing.Printing
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports NetAdvantage.Adapters
Imports Deklarit.Win.Helper
Imports SteelManufacturingSystemBusinessFramework
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports ValtatiaGeneric
Namespace SmartParts

<SmartPart()> _
Partial Public Class aInventoryWorkWith : Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView
    Private smartPartInfo1 As SmartPartInfo

    ''' <summary>
    ''' Decides both the title text and whether double-click selects or opens for update; it stays
    ''' at its default until the host sets it.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler and read back by the caller through SelectedRow after the dialog
    ''' closes.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Empty means an unfiltered "Fill"; only the two names tested in FillData filter the grid.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row whose key columns filter the grid; InsertHandler also passes it to the
    ''' controller.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aInventoryDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aInventoryDescription))
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        ' Keeps the controller's CurrentRow in step with the grid as the user moves between rows.
        AddHandler userControlDataGridaInventory.DataGrid.AfterRowActivate, New EventHandler(AddressOf DataGrid_AfterRowActivate)

    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    <CreateNew()> _
    Public Property Controller() As aInventoryWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aInventoryWorkWithController)
            m_Controller = Value
        End Set
    End Property
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim service As UltraGridSelectedRowsProviderService(Of aInventoryDataSet) = New UltraGridSelectedRowsProviderService(Of aInventoryDataSet)(userControlDataGridaInventory.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
    End Sub
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            ' The title follows the mode, so a mode change rebuilds it; FillMethod's setter has no
            ' such step because the title does not depend on it.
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
    ''' Chooses the "Select" or "Work with" resource as the prefix and copies the title into
    ''' Description, which ShowMessage later uses as its caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aInventory ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aInventory ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub aInventoryWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' WorkWithMode must be set before Load, since the double-click handler is chosen once
        ' here. In SelectFrom mode a double-click on a row selects. Otherwise a row
        ' double-click opens the record for update.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridaInventory.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridaInventory.DataGrid.DoubleClickRow, New DoubleClickRowEventHandler(AddressOf DataGrid_DoubleClickRow)
        End If

        ' Editing in the grid is turned off so every change goes through the controller commands;
        ' filtering and multi-column header sorting stay available.
        userControlDataGridaInventory.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridaInventory.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridaInventory.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridaInventory.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridaInventory.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Any exception other than a Deklarit.Exception propagates to the caller; a Deklarit.Exception
    ''' is shown in a message box and the grid keeps its previous data.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            Select Case Me.m_FillByMethod
                Case "FillByLocationID" : FillFillByLocationID()
                Case "FillByPartID" : FillFillByPartID()
                Case Else
                    userControlDataGridaInventory.FillMethod = "Fill"
            End Select
            userControlDataGridaInventory.Fill()
            ' The chained comparison is true only in Select mode, and the cast then needs a
            ' selection-list work item; in any other mode the work item must be the work-with
            ' type, or the cast throws.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select = True Then
                CType(m_Controller.WorkItem, aInventorySelectionListWorkItem).DataSet = userControlDataGridaInventory.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, aInventoryWorkWithWorkItem).DataSet = userControlDataGridaInventory.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub FillFillByLocationID()
        Dim filterDescription As String = ""
        userControlDataGridaInventory.FillMethod = "FillByLocationID"
        ' FillByRow must be set and must hold a numeric LocationID; a null row or a DBNull value
        ' would fail here before any data is fetched.
        userControlDataGridaInventory.FillByLocationIDLocationID = CLng(GetValueFromRow("LocationID", "LocationID"))
        ' With LocationID 7, the text becomes ",7 ", and Substring(1) below strips the leading
        ' comma to give "7 ".
        filterDescription += "," + userControlDataGridaInventory.FillByLocationIDLocationID.ToString() + " "
        ' The title is rewritten with the key value only when the parent row yields no
        ' description, so a described row keeps the title built earlier.
        If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select = True Then
                Me.Text = Deklarit.Resources.Resources.Select + "aInventory " + Deklarit.Resources.Resources.For + " " + filterDescription.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith + "aInventory " + Deklarit.Resources.Resources.For + " " + filterDescription.Substring(1)
            End If
        End If
    End Sub

    Private Sub FillFillByPartID()
        Dim filterDescription As String = ""
        userControlDataGridaInventory.FillMethod = "FillByPartID"
        ' Same pattern as the location filter, reading PartID from FillByRow; for PartID 42 the
        ' title ends with "42 ".
        userControlDataGridaInventory.FillByPartIDPartID = CLng(GetValueFromRow("PartID", "PartID"))
        filterDescription += "," + userControlDataGridaInventory.FillByPartIDPartID.ToString() + " "
        If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select = True Then
                Me.Text = Deklarit.Resources.Resources.Select + "aInventory " + Deklarit.Resources.Resources.For + " " + filterDescription.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith + "aInventory " + Deklarit.Resources.Resources.For + " " + filterDescription.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the first column name and falls back to the second; both shown callers pass the same
    ''' name, so a missing column makes the second lookup throw.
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

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks that arrive while the grid is still loading are ignored, so no update
        ' opens on a half-filled grid.
        If userControlDataGridaInventory.DataGrid.GridLoading Then Exit Sub
        ' Opens the record only when a cell is active as well as a row.
        If Not userControlDataGridaInventory.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridaInventory.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub

    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activates the first row when the grid has any rows; an empty grid is left without an active
    ''' row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If userControlDataGridaInventory.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridaInventory.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridaInventory.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Refills the grid on the UI thread each time an inventory business component publishes an
    ''' update on this topic.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aInventory", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Paged filling is turned off for one call so FillData loads every row, and the
            ' previous setting is put back afterwards.
            Dim oldFillByPage As Boolean = userControlDataGridaInventory.DataGrid.FillByPage
            userControlDataGridaInventory.DataGrid.FillByPage = False
            FillData()
            userControlDataGridaInventory.DataGrid.FillByPage = oldFillByPage
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then FillData()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The filter row is passed to the controller, which can use it to prefill the new
            ' record's parent keys; it may be Nothing when the list is unfiltered.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless the work item is active; a cancelled save dialog skips the export.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)


        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using dialog As SaveFileDialog = New SaveFileDialog
            dialog.DefaultExt = "xls"
            dialog.Filter = "Excel file (*.xls)|*.xls"
            If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The exporter is disposed before Process.Start, so the workbook is fully written
                ' when the file's associated program opens it.
                Using exporter As UltraWinGrid.ExcelExport.UltraGridExcelExporter = New UltraWinGrid.ExcelExport.UltraGridExcelExporter
                exporter.Export(userControlDataGridaInventory.DataGrid, dialog.FileName)
                End Using
                System.Diagnostics.Process.Start(dialog.FileName)
            End If
            End Using

        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The print document is attached on the first call only and reused afterwards; this setup
        ' runs even when the work item is not active.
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

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' If no row is current, SelectedRow becomes Nothing but the dialog still closes with
            ' OK, so the caller has to check for Nothing.
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on the parent form closes it when it was shown modally, which
            ' ends the selection.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' All row commands share this guard: the work item must be active and the grid must have a
    ''' current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = WorkItemStatus.Active) AndAlso (Not CurrentDataRow Is Nothing)
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' CurrentRowIndex is -1 when no row is current; otherwise it indexes the DataView, so
            ' the row comes from the view's sorted and filtered order, not from the table's order.
            If userControlDataGridaInventory.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return userControlDataGridaInventory.DataView(userControlDataGridaInventory.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

    Private m_Controller As aInventoryWorkWithController

End Class
End Namespace
