' Hosts the xDepartment grid control as a work-with list or a selection list and routes local
' commands to an xDepartmentWorkWithController built for this view. These commands are insert,
' update, delete, view, copy, select, refresh, fill-all, export and print. The work-with mode, set
' through IFilteredView before the control loads, decides the title, which double-click action is
' wired and which work item type receives the filled DataSet. Row-level commands act on the grid's
' current row and only run while the controller's work item is active. Row activation pushes the
' current row into the controller, and the xDepartment update topic on the event broker triggers a
' refill.
Option Strict Off
Option Explicit On 

Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.EventHandlers
Imports Deklarit.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.EventBroker

Imports Deklarit.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI

Imports System.Data
Imports System.Data.SqlClient
Imports Deklarit.Practices.CompositeUI.Resources
Imports Deklarit.Practices.CompositeUI.Services

Imports Deklarit.DataAccess
Imports Deklarit.Resources

Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Windows.Forms
Imports System.Diagnostics

Namespace SmartParts
<SmartPart()> _
Partial Public Class xDepartmentWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Title and description both start as the same formatted work-with text.
        ' SetSmartPartInfoInformation overwrites both when the mode or fill-by row is set.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xDepartmentDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xDepartmentDescription))
        infoProvider = New SmartPartInfoProvider()
        ' GetSmartPartInfo answers from this provider, so the shell sees whatever smartPartInfo1
        ' holds at the moment it asks.
        infoProvider.Items.Add(smartPartInfo1)

        ' Keeps the controller's CurrentRow in step with the grid, as done in
        ' DataGrid_AfterRowActivate.
        AddHandler userControlDataGridxDepartment.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        'Add any initialization after the InitializeComponent() call


    End Sub

    Private smartPartInfo1 As SmartPartInfo

#End Region

    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.xDepartmentWorkWithController

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' CreateNew makes the object builder create a fresh controller for this view.
    ''' AddSelectedRowProviderService and every command handler dereference it.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
   Public Property Controller() As NetAdvantage.Controllers.xDepartmentWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xDepartmentWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so Controller and its WorkItem exist by then. This registers
    ''' a service over the grid so other parts of the work item can ask for the selected rows
    ''' through ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim dataAdapterProducts As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xDepartmentDataSet) = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xDepartmentDataSet)(userControlDataGridxDepartment.DataGrid)
        Me.Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), dataAdapterProducts)
    End Sub

    ''' <summary>
    ''' Select mode turns the view into a picker whose result the caller reads from SelectedRow. Any
    ''' other value gives the work-with behaviour.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Passed unchanged to the controller's Insert. It may still be Nothing if the host never set
    ''' it.
    ''' </summary>
    Private m_FillByRow As DataRow

    WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            ' The title depends on the mode, so it is recomputed on every set.
            SetSmartPartInfoInformation()
        End Set
    End Property
    WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' Both Title and Description become the localized Select or Work with word followed by the
    ''' entity name. Every mode other than Select gets the work-with wording.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xDepartment ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xDepartment ", Deklarit.Resources.Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title

    End Sub

    ''' <summary>
    ''' The double-click handler is chosen from m_WorkWithMode at load time, so the mode must be set
    ''' before the control loads. A later change does not rewire the double-click.
    ''' </summary>
    Private Sub xDepartmentWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' In Select mode a double-click on a row selects the current row. In other
        ' modes a double-click on a row opens it for update.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridxDepartment.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridxDepartment.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is made read-only, so deletes, edits and new rows only go through the
        ' controller commands. Row filtering and multi-column sorting by header click stay
        ' enabled.
        userControlDataGridxDepartment.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridxDepartment.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridxDepartment.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridxDepartment.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridxDepartment.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Always fills with the grid's plain Fill method, then gives the resulting DataSet to the work
    ''' item so other parts of it can reach the loaded data. The work item's actual type must match
    ''' the mode: xDepartmentSelectionListWorkItem in Select mode, xDepartmentWorkWithWorkItem
    ''' otherwise.
    ''' </summary>
    Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            Dim FillMethod As String = m_FillByMethod
            Me.userControlDataGridxDepartment.FillMethod = "Fill"

            Me.userControlDataGridxDepartment.Fill()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Controller.WorkItem, WorkItems.xDepartmentSelectionListWorkItem).DataSet = Me.userControlDataGridxDepartment.DataView.Table.DataSet
            Else
                CType(Controller.WorkItem, WorkItems.xDepartmentWorkWithWorkItem).DataSet = Me.userControlDataGridxDepartment.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        ' Double-clicks are ignored while the grid is loading. A double-click that leaves no
        ' active row or no active cell also does nothing.
        If userControlDataGridxDepartment.DataGrid.GridLoading Then Exit Sub

        If Not Me.userControlDataGridxDepartment.DataGrid.ActiveRow Is Nothing AndAlso _
           Not Me.userControlDataGridxDepartment.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' Opens the current row for update, the same as the Update command.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then Me.m_Controller.Update(CurrentDataRow)
    End Sub

    Private Sub DataGrid_SetFocus()
        If Not Me.userControlDataGridxDepartment.DataGrid.Rows.Count > 0 Then Exit Sub

        If Not Me.userControlDataGridxDepartment.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridxDepartment.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' The broker delivers this on the UI thread, so FillData may touch the grid directly. Any
    ''' xDepartment update published on this topic refills the list.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xDepartment", Thread:=ThreadOption.UserInterface)> _
    Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Paging is switched off only for this fill so every row loads, then the previous setting
        ' is restored so later refreshes page again. Because FillData catches data-layer errors
        ' itself, the restore still runs after such a failure.
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim _fillByPage As Boolean = Me.userControlDataGridxDepartment.DataGrid.FillByPage
            Me.userControlDataGridxDepartment.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridxDepartment.DataGrid.FillByPage = _fillByPage
        End If

    End Sub

    <LocalCommandHandler("Refresh")> _
    Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If

    End Sub

    <LocalCommandHandler("Insert")> _
    Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Insert needs no current row, so only the work item status is checked.
            m_Controller.Insert(Me.m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> _
    Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' InValidState requires an active work item and a current row. When nothing is selected,
        ' Update, Delete, View and Copy are silently ignored.
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> _
    Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> _
    Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The user picks the target file. After export, Process.Start opens it with the
            ' program the shell associates with .xls.
            Using ExcelFile As New SaveFileDialog
            ExcelFile.DefaultExt = "xls"
            ExcelFile.Filter = "Excel file (*.xls)|*.xls"

            If ExcelFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using exporter As New UltraGridExcelExporter()
                exporter.Export(Me.userControlDataGridxDepartment.DataGrid, ExcelFile.FileName)
                End Using
                Process.Start(ExcelFile.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The print document is attached on first use and kept for later calls. Its document name
        ' and the dialog caption are left empty.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            'define the document name
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    <LocalCommandHandler("Select")> _
  Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on the parent form closes a modally shown form, and the caller
            ' then reads SelectedRow. This requires the control to be placed on a form.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' Only real rows reach the controller, so its CurrentRow keeps the last one when the grid has
    ''' no current row.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
    End Function

    ''' <summary>
    ''' -1 means no current row. Any other index is a position in the grid's DataView, and .Row
    ''' returns the underlying DataRow that the controller methods receive.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridxDepartment.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return userControlDataGridxDepartment.DataView.Item(userControlDataGridxDepartment.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

End Class
End Namespace
