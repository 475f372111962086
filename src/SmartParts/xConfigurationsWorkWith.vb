Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.Windows.Forms
Imports NetAdvantage.WorkItems
Imports ValtatiaGeneric


Namespace SmartParts
<SmartPart()> _
Partial Public Class xConfigurationsWorkWith
    Implements ISmartPartInfoProvider, IFilteredView

    Private smartPartInfo1 As SmartPartInfo
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Only SelectHandler sets this. It stays Nothing until a selection closes the dialog, and
    ''' SelectedRow then hands it to the caller.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' InsertHandler passes this row to the controller's Insert. It is Nothing unless a caller set
    ''' FillByRow.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As xConfigurationsWorkWithController

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Title and description both come from the WorkWithTitle format applied to the
        ' xConfigurations description. SetSmartPartInfoInformation replaces both as soon as
        ' WorkWithMode or FillByRow is assigned.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xConfigurationsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xConfigurationsDescription))
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        ' Row tracking is wired in the constructor, so Controller.CurrentRow follows activations
        ' from the start. The double-click handler is attached later, in Load, because it depends
        ' on WorkWithMode.
        AddHandler userControlDataGridxConfigurations.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    End Sub

    ''' <summary>
    ''' infoProvider holds only smartPartInfo1, so callers get the same object whose Title
    ''' SetSmartPartInfoInformation later rewrites.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' The builder injects a new controller here. Handlers below use Controller and m_Controller
    ''' interchangeably because both read this one field.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As xConfigurationsWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As xConfigurationsWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so the CreateNew Controller and its WorkItem are available
    ''' here. The service lets other parts of the work item read the grid's selected rows.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim service As New UltraGridSelectedRowsProviderService(Of xConfigurationsDataSet)(userControlDataGridxConfigurations.DataGrid)
        ' The service is keyed by the ISelectedRowsProviderService type. Other parts of the work
        ' item look it up by that type and read the grid's selected rows through it.
        Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
    End Sub

    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            ' Select mode also decides which work item type FillData casts to and which
            ' double-click handler Load attaches.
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
            ' The title depends only on m_WorkWithMode, so this call re-applies the title for the
            ' current mode.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    Private Sub SetSmartPartInfoInformation()
        ' In Select mode the title becomes the Select resource followed by " xConfigurations ",
        ' with a trailing space. Description copies it, so ShowMessage boxes carry the same
        ' caption.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xConfigurations ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xConfigurations ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' The double-click handlers are chosen here from WorkWithMode, so the mode must be set before
    ''' the control loads.
    ''' </summary>
    Private Sub xConfigurationsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridxConfigurations.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridxConfigurations.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' The grid is read-only, so inserts, edits and deletes go only through the controller
        ' commands below.
        userControlDataGridxConfigurations.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridxConfigurations.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridxConfigurations.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        ' Filtering and single-column header sorting stay on as view-only operations, while the
        ' three settings above block in-grid changes.
        userControlDataGridxConfigurations.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridxConfigurations.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        ' The data loads after the read-only settings are applied, so the first rows shown already
        ' cannot be edited.
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' xConfigurations has no parent, so every list is the unfiltered "Fill".
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' The grid's FillMethod is reset on every call, so any other value set through the
            ' wrapper is replaced before loading.
            userControlDataGridxConfigurations.FillMethod = "Fill"
            userControlDataGridxConfigurations.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' Only Deklarit.Exception is caught below, so if the work item is not of the type
                ' expected for the mode, this cast throws out of FillData. Either work item
                ' receives the dataset behind the grid's view.
                CType(Controller.WorkItem, xConfigurationsSelectionListWorkItem).DataSet = userControlDataGridxConfigurations.DataView.Table.DataSet
            Else
                CType(Controller.WorkItem, xConfigurationsWorkWithWorkItem).DataSet = userControlDataGridxConfigurations.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ' Load errors are shown as an information box captioned with the current title instead
            ' of being rethrown.
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        ' Ignored while the grid is loading. Otherwise the row opens for update only when both an
        ' active row and an active cell exist.
        If userControlDataGridxConfigurations.DataGrid.GridLoading Then
        ElseIf userControlDataGridxConfigurations.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridxConfigurations.DataGrid.ActiveCell IsNot Nothing Then
            ' DefaultAction checks InValidState again, so the update also needs an active work
            ' item and a current row.
            DefaultAction()
        End If
    End Sub

    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Reloads whenever any xConfigurations business component is updated.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xConfigurations", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        ' The subscription asks for the user-interface thread, so FillData touches the grid on the
        ' thread that owns it. Each reload uses the grid's current FillByPage setting.
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Paging is switched off for one load so every row is fetched, then the previous
            ' setting is restored.
            Dim tmpFillByPage As Boolean = userControlDataGridxConfigurations.DataGrid.FillByPage
            ' For example, with FillByPage True the value True is saved, paging is turned off,
            ' every row loads, and True is put back. FillData handles Deklarit.Exception itself,
            ' so the restore still runs after a load error of that kind.
            userControlDataGridxConfigurations.DataGrid.FillByPage = False
            FillData()
            userControlDataGridxConfigurations.DataGrid.FillByPage = tmpFillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Insert needs no current row, only an active work item. m_FillByRow may be Nothing
            ' here.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' Deletion happens only through the controller, because Load disallows deleting in the
            ' grid.
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using dialog As New SaveFileDialog
            ' SaveFileDialog adds the default extension when the user types a name without one.
            dialog.DefaultExt = "xls"
            dialog.Filter = "Excel file (*.xls)|*.xls"
            If dialog.ShowDialog() = DialogResult.OK Then
                ' The exporter is disposed after writing, before the file is opened below.
                Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExporter.Export(userControlDataGridxConfigurations.DataGrid, dialog.FileName)
                End Using
                ' The exported file is opened with its associated application right after export.
                Process.Start(dialog.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The preview document is attached on the first print only and reused afterwards.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ' Name, document name and caption are assigned only in this first-time branch.
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        ' The preview document is attached even when the work item is not active, but the dialog
        ' opens only when it is.
        If Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' CurrentDataRow may be Nothing here, and the dialog still closes with OK. SelectedRow
            ' then returns Nothing.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        ' The controller keeps its last row when activation leaves no current row.
        If CurrentDataRow IsNot Nothing Then
            ' Each activation hands the controller the row from the DataView at the current index.
            Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' Commands that act on a row do nothing unless the work item is active and a row is current.
    ''' </summary>
    Private Function InValidState() As Boolean
        ' AndAlso evaluates CurrentDataRow only when the work item is active.
        Return Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means no current row. The index is looked up in the DataView, not the underlying
            ' table.
            If userControlDataGridxConfigurations.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridxConfigurations.DataView.Item(userControlDataGridxConfigurations.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
End Class
End Namespace
