' Shows xSalutation rows in a wrapped grid, either as a browse-and-maintain view or, in Select
' mode, as a picker that returns one row to the dialog that hosts it. The constructor builds the
' SmartPartInfo, and the title is rewritten whenever WorkWithMode or FillByRow is set. Once the
' controller has been injected, AddSelectedRowProviderService registers the grid as the
' selected-rows service of the controller's work item. On load the view wires double-click by
' mode, makes the grid read-only and fills it, and FillData hands the filled DataSet to a work
' item whose type depends on the mode. Command handlers act only while the work item is active and
' pass CurrentDataRow to the controller, so WorkWithMode must be set before the control loads.
Imports System.Data
Imports Deklarit.Resources
Imports DeklaritLibrary
Imports System.windows.forms
Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Imports Infragistics.Win
Imports Deklarit.Practices.CompositeUI.winClient
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI.NetAdvantage.wClient
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.wClient
Imports System.Resources
Imports System.Reflection
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Win

Namespace SmartParts
<SmartPart()> _
Partial Public Class xSalutationWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView

    ' This field is closely tied to the SmartPartInfoProvider. For best performance it is
    ' recommended to have this field declared either at Module scope or as a shared field
    ' in the class, as we don't need to generate a new instance for every workItem.
    ' Alternatively, you can put the SmartPartInfoProvider property at module level.
    Private smartPartInfo1 As SmartPartInfo
    ''' <summary>
    ''' Read at load to pick the double-click handler, and in FillData to pick which work item type
    ''' to cast to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Only SelectHandler assigns this, so SelectedRow returns Nothing until a selection is made.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Handed unchanged to the controller's Insert and may still be Nothing if FillByRow was never
    ''' set.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.xSalutationWorkWithController

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xSalutationDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xSalutationDescription))
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        ' This is wired in the constructor rather than at load, so the controller's CurrentRow
        ' follows the active row from the first activation onward.
        AddHandler userControlDataGridxSalutation.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' AddSelectedRowProviderService dereferences m_Controller.WorkItem, so the controller has to
    ''' be in place before that method runs.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.xSalutationWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xSalutationWorkWithController)
            m_Controller = Value
        End Set
    End Property

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' The service wraps the inner grid and is registered under the
        ' ISelectedRowsProviderService key, so other components in the same work item can get the
        ' grid's selected rows through the services collection.
        Dim ss As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xSalutationDataSet)
        ss = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xSalutationDataSet)(Me.userControlDataGridxSalutation.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), ss)
    End Sub

    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            ' The title is rewritten immediately, so the host shows the correct Select or Work
            ' With caption before the control loads.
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
            ' InsertHandler reads this row later, and the title is also recomputed here.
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
    ''' This replaces the constructor's resource-based title with text such as the localized select
    ''' word followed by " xSalutation ", keeping the trailing space. Description is copied from
    ''' Title, so ShowMessage boxes carry the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xSalutation ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xSalutation ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' Selection mode makes a double-click on a row select and close. Other modes open
    ''' the row for update through DoubleClickRow.
    ''' </summary>
    Private Sub xSalutationWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridxSalutation.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler Me.userControlDataGridxSalutation.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        ' Deleting, editing and adding are blocked inside the grid, so every change must go
        ' through the controller's commands. Row filtering and sorting on several header columns
        ' stay available.
        userControlDataGridxSalutation.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridxSalutation.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridxSalutation.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridxSalutation.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridxSalutation.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

        ' The fill runs last, so the first rows are shown with the read-only settings already
        ' applied.
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' "Fill" is forced on every call, which overrides any fill method set in the designer.
            Me.userControlDataGridxSalutation.FillMethod = "Fill"

            Me.userControlDataGridxSalutation.Fill()
            ' The cast must match the mode: Select mode expects the selection-list work item and
            ' every other mode the work-with one. An InvalidCastException from a mismatch is not
            ' caught, because only Deklarit.Exception is turned into a message box.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.xSalutationSelectionListWorkItem).DataSet = userControlDataGridxSalutation.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.xSalutationWorkWithWorkItem).DataSet = userControlDataGridxSalutation.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' The caption comes from the SmartPartInfo description that SetSmartPartInfoInformation
        ' maintains.
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        ' Double-clicks that arrive while the grid is still loading are dropped.
        If userControlDataGridxSalutation.DataGrid.GridLoading Then
            Return 'Do not process the doubleClick while grid is loading
        End If

        ' The update action runs only when the grid has both an active row and an active cell.
        If Not userControlDataGridxSalutation.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridxSalutation.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If

    End Sub

    ''' <summary>
    ''' Does the same as the Update command: it opens the current row for editing through the
    ''' controller.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    Private Sub DataGrid_SetFocus()
        If userControlDataGridxSalutation.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridxSalutation.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridxSalutation.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' The grid is refilled whenever this topic is published. Delivery is forced onto the UI thread
    ''' because FillData touches the grid controls.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xSalutation", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' Paging is switched off for this one fill and the earlier setting is then restored. For
        ' example, with FillByPage true and PageSize 60, this call loads every row, and the next
        ' Refresh pages again.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim pageEnabled As Boolean = userControlDataGridxSalutation.DataGrid.FillByPage
            userControlDataGridxSalutation.DataGrid.FillByPage = False
            FillData()
            userControlDataGridxSalutation.DataGrid.FillByPage = pageEnabled
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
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
        If m_Controller.WorkItem.Status <> WorkItemStatus.Active Then Return
        ' The grid is exported as currently shown to an .xls file, which is then opened with the
        ' shell's file association. The exporter is disposed before Process.Start runs.
        Using proxyFile As New SaveFileDialog()
        proxyFile.DefaultExt = "xls"
        proxyFile.Filter = "Excel file (*.xls)|*.xls"
        If proxyFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Write the contents of the grid to an excel file.
            Using exporter As UltraGridExcelExporter = New UltraGridExcelExporter()

            exporter.Export(Me.userControlDataGridxSalutation.DataGrid, proxyFile.FileName)
            End Using
            System.Diagnostics.Process.Start(proxyFile.FileName)
        End If
        End Using
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The print document is attached on first use only. That setup happens even when the work
        ' item is inactive, while the preview itself opens only when the work item is active.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status <> WorkItemStatus.Active Then Return
        ' This does not use InValidState, so m_RowSelected can be Nothing when no row is current.
        ' Setting DialogResult to OK closes the parent form when it is shown modally, and the
        ' caller then reads SelectedRow.
        Me.m_RowSelected = CurrentDataRow
        Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        ' With no current row the controller keeps its previous CurrentRow instead of being
        ' cleared.
        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub
    '--------------------------------------------------------------------------------------------------------------
    ' Common Methods
    '--------------------------------------------------------------------------------------------------------------

    Private Function InValidState() As Boolean
        ' This is true only when the work item is active and a current row exists, and it guards
        ' Update, Delete, View, Copy and the double-click default action.
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' The lookup goes through the wrapped control's DataView, so the index follows the
            ' grid's sort and filter order, and -1 gives Nothing.
            If Me.userControlDataGridxSalutation.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridxSalutation.DataView.Item(Me.userControlDataGridxSalutation.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class
End Namespace
