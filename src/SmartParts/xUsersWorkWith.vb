' Shows xUsers records in a read-only grid that works either as a browse-and-maintain list or as a
' selection list, depending on WorkWithMode. The builder injects a new controller, and
' AddSelectedRowProviderService then registers a provider over the grid in the controller's work
' item. The host sets WorkWithMode, FillMethod and FillByRow before loading, and the load picks
' the double-click action, locks editing and calls FillData, which fills the grid and hands its
' DataSet to the work item. Command handlers act only while the work item is active, and the row
' commands pass the current row to the controller.
Imports Deklarit.Practices.CompositeUI.DeklaritCustomFunctions
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.SmartParts
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.AppearanceObjectBase
Imports NetAdvantage.Controls
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.EventBroker
Imports System.ComponentModel
Imports DeKlarit.Win.Helper
Imports Deklarit.Resources
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controls.WinFormRegExp
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports System.IO
Imports ValtatiaGeneric


Namespace SmartParts
<SmartPart()> _
Partial Public Class xUsersWorkWith
    Implements ISmartPartInfoProvider, IFilteredView

    ''' <summary>
    ''' This single info object is held by infoProvider, and title changes mutate it in place, so
    ''' later changes show through GetSmartPartInfo.
    ''' </summary>
    Private smartPartInfo1 As SmartPartInfo
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler, and it may be Nothing if no row was current; the host reads it
    ''' through SelectedRow.
    ''' </summary>
    Private m_RowSelected As DataRow ' Editing row
    ''' <summary>
    ''' Empty by default, which FillData treats like any unknown name by filling with the plain
    ''' "Fill" method.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row for the filtered fill and the argument for Insert; FillFillByPrivilegeID assumes
    ''' it is not Nothing.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As xUsersWorkWithController

    Public Sub New()

        MyBase.New()

        'Requerido por el Windows Form Designer 
        InitializeComponent()

        'Agregar cualquier inicializacion despues de la llamada de InitializeComponent 
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xUsersDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xUsersDescription))
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        ' Events 
        AddHandler userControlDataGridxUsers.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' CreateNew asks the object builder to create a fresh controller for this view when it is
    ''' built, rather than locating an existing one.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As xUsersWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As xUsersWorkWithController)
            m_Controller = Value
        End Set
    End Property
    ''' <summary>
    ''' Runs after build-up, once Controller has been injected, so its work item exists to receive
    ''' the service; other components in that work item can then ask for
    ''' ISelectedRowsProviderService and get a provider built on this grid.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim service As UltraGridSelectedRowsProviderService(Of xUsersDataSet)
        service = New UltraGridSelectedRowsProviderService(Of xUsersDataSet)(userControlDataGridxUsers.DataGrid)
        Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
    End Sub
    ''' <summary>
    ''' The title refreshes immediately, but the double-click wiring reads the mode only at load, so
    ''' the mode must be set before the control loads.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    ''' <summary>
    ''' Stored only; it takes effect on the next FillData call and does not change the title.
    ''' </summary>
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
    ''' The title depends only on the mode: "&lt;Select&gt; xUsers " in selection mode and
    ''' "&lt;Workwith&gt; xUsers " otherwise, built from the resource strings. The description is
    ''' kept identical, so message boxes use the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xUsers ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xUsers ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub
    ''' <summary>
    ''' Handlers are attached once here, so switching mode after load leaves the original
    ''' double-click behaviour in place. The grid is then made read-only, apart from row filtering
    ''' and single-column header sorting, before the first fill.
    ''' </summary>
    Private Sub xUsersWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Selection mode a double-click on a row selects the current row.
            AddHandler userControlDataGridxUsers.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridxUsers.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        userControlDataGridxUsers.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridxUsers.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridxUsers.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridxUsers.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        userControlDataGridxUsers.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Only Deklarit.Exception is caught and shown; any other failure propagates to the caller,
    ''' including an invalid cast when the work item type does not match the mode. The DataSet is
    ''' republished to the work item after every fill.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            Select Case m_FillByMethod
                Case "FillByPrivilegeID"
                    FillFillByPrivilegeID()
                Case Else
                    ' Resetting to "Fill" keeps a method left on the grid by an earlier filtered
                    ' fill from being reused.
                    userControlDataGridxUsers.FillMethod = "Fill"
            End Select
            userControlDataGridxUsers.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' Selection mode expects an xUsersSelectionListWorkItem and any other mode an
                ' xUsersWorkWithWorkItem; the cast fails if the controller's work item is the
                ' other kind.
                CType(Controller.WorkItem, xUsersSelectionListWorkItem).DataSet = userControlDataGridxUsers.DataView.Table.DataSet
            Else
                CType(Controller.WorkItem, xUsersWorkWithWorkItem).DataSet = userControlDataGridxUsers.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switches the grid to the PrivilegeID fill and takes the key from the parent row. The window
    ''' text is set only when the parent row has no description: for example, PrivilegeID 42 builds
    ''' filters ",42 ", and Substring(1) drops the leading comma to give "42 " after the For
    ''' resource text.
    ''' </summary>
    Private Sub FillFillByPrivilegeID()
        Dim filters As String = ""
        'Change method Fill to FillByPrivilegeID
        userControlDataGridxUsers.FillMethod = "FillByPrivilegeID"
        userControlDataGridxUsers.FillByPrivilegeIDPrivilegeID = CLng(GetValueFromRow("PrivilegeID", "PrivilegeID"))
        filters &= "," & userControlDataGridxUsers.FillByPrivilegeIDPrivilegeID.ToString & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "xUsers " & Deklarit.Resources.Resources.For & " " & filters.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "xUsers " & Deklarit.Resources.Resources.For & " " & filters.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Prefers the supertype column name and falls back to the plain field name; if neither column
    ''' exists, the DataRow indexer throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function
    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Ignores clicks while the grid is still loading, and needs both an active row and an active
    ''' cell before running the default update action.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        If userControlDataGridxUsers.DataGrid.GridLoading Then
        ElseIf userControlDataGridxUsers.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridxUsers.DataGrid.ActiveCell IsNot Nothing Then
            DefaultAction()
        End If
    End Sub
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub
    Private Sub DataGrid_SetFocus()
        If userControlDataGridxUsers.DataGrid.Rows.Count > 0 AndAlso userControlDataGridxUsers.DataGrid.Rows(0) IsNot Nothing Then
            userControlDataGridxUsers.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Refills whenever an xUsers business component update is published on this topic; the broker
    ''' delivers the call on the UI thread because FillData touches the grid.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xUsers", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub
    ''' <summary>
    ''' Turns paging off for a single fill so that every row is loaded, then restores the previous
    ''' FillByPage value so later refreshes page again.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim tmpFillByPage As Boolean = userControlDataGridxUsers.DataGrid.FillByPage
            userControlDataGridxUsers.DataGrid.FillByPage = False
            FillData()
            userControlDataGridxUsers.DataGrid.FillByPage = tmpFillByPage
        End If
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Passes the filter row to the controller's insert, or Nothing when none was set; unlike the
    ''' row commands, it needs no current row.
    ''' </summary>
    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub
    ''' <summary>
    ''' Update, Delete, View and Copy all follow this pattern: nothing happens unless InValidState
    ''' confirms an active work item and a current row.
    ''' </summary>
    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub
    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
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
    ''' <summary>
    ''' Using blocks dispose of the file dialog and the exporter; after the export, Process.Start
    ''' opens the file with whatever program the system associates with .xls.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using dialog As New SaveFileDialog
            dialog.DefaultExt = "xls"
            dialog.Filter = "Excel file (*.xls)|*.xls"
            If dialog.ShowDialog() = DialogResult.OK Then
                Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExporter.Export(userControlDataGridxUsers.DataGrid, dialog.FileName)
                End Using
                Process.Start(dialog.FileName)
            End If
            End Using
        End If

    End Sub
    ''' <summary>
    ''' The print document is set up on the first call whatever the status, but the preview is shown
    ''' only while the work item is active.
    ''' </summary>
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    ''' <summary>
    ''' Sets the parent form's DialogResult to OK, which ends a form shown modally; the stored row
    ''' is not checked and is Nothing when no row is current.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
    ''' <summary>
    ''' Pushes each newly activated row to the controller; when no row is current, the controller
    ''' keeps the last one it was given.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If Me.CurrentDataRow IsNot Nothing Then
            Me.Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub
    Private Function InValidState() As Boolean
        Return Me.Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Me.CurrentDataRow IsNot Nothing
    End Function
    ''' <summary>
    ''' Maps the grid's current index into the DataView the same way as the user data grid control:
    ''' -1 gives Nothing, and any other position is read in the view's sorted and filtered order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridxUsers.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridxUsers.DataView.Item(userControlDataGridxUsers.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
End Class
End Namespace
