' Shows xStatus records in a read-only, filterable grid. In Select mode the user picks one row; in
' work-with mode row commands are passed to a controller. The host sets the mode and filter row
' through the IFilteredView setters, which refresh the title. The Load handler wires double-click
' according to the mode, locks the grid against edits and calls FillData, which fills the grid and
' hands its DataSet to the controller's work item. Command handlers act only while that work item
' is Active, and row commands also need CurrentDataRow. Row activation keeps the controller's
' CurrentRow in step with the grid.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports System.Data

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class xStatusWorkWith
        Implements ISmartPartInfoProvider, IFilteredView

        ''' <summary>
        ''' Holds the title and description the host shows for this view.
        ''' SetSmartPartInfoInformation rewrites both, and ShowMessage uses Description as the
        ''' message box caption.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

        ''' <summary>
        ''' Holds the enum's default until the host sets it. It decides which double-click handler
        ''' Load attaches, the title text, and which work item type FillData casts to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Written only by SelectHandler, so SelectedRow returns Nothing until a Select has run.
        ''' </summary>
        Private m_RowSelected As System.Data.DataRow

        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Filter row from the host. InsertHandler passes it to the controller as is, so Insert
        ''' receives Nothing if it was never set. GetValueFromRow reads from it.
        ''' </summary>
        Private m_FillByRow As DataRow

        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                ' The title is recomputed whenever the mode changes, so Select and work-with views
                ' get different captions.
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

        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property


        Private infoProvider As SmartPartInfoProvider
        Private m_Controller As NetAdvantage.Controllers.xStatusWorkWithController

        Public Sub New()
            InitializeComponent()
            ' Title and description start from the resource format string;
            ' SetSmartPartInfoInformation replaces them once WorkWithMode or FillByRow is set.
            smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.xStatusDescription), String.Format(Resources.WorkWithTitle, StringResources.xStatusDescription))
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            ' Row-activation sync is wired here for every mode, unlike the double-click handlers,
            ' which Load attaches per mode.
            AddHandler userControlDataGridxStatus.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' CreateNew makes ObjectBuilder create a new controller and inject it when the smart part
        ''' is built, so m_Controller is set before OnBuiltUp methods run.
        ''' </summary>
        <CreateNew()> _
        Public Property [Controller]() As NetAdvantage.Controllers.xStatusWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xStatusWorkWithController)
                m_Controller = Value
            End Set
        End Property

        'Provide an object of type UltraGridSelectedRowsProviderService when this smart part is added to the 
        '   local work item so that it will be provided to the command handlers.
        <OnBuiltUpAttribute()> _
        Public Sub AddSelectedRowProviderService()
            ' The service wraps the grid so that command handlers in the work item can read its
            ' selected rows.
            Dim service As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xStatusDataSet)(userControlDataGridxStatus.DataGrid)
            ' Registered under the interface type, so consumers resolve
            ' ISelectedRowsProviderService rather than the generic class.
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
        End Sub

        Private Sub SetSmartPartInfoInformation()

            ' For example, in Select mode the title becomes the Select resource text followed by "
            ' xStatus "; any other mode uses the Workwith text.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xStatus ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xStatus ", Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub xStatusWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Handlers are attached here, so WorkWithMode must be set before the control loads. In
            ' Select mode a double-click on a row selects the current row. Otherwise
            ' only a double-click on a row opens it for update.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridxStatus.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridxStatus.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If
            ' Rows cannot be deleted, edited or added in the grid itself; changes go through the
            ' controller commands below.
            userControlDataGridxStatus.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridxStatus.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridxStatus.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridxStatus.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            ' Header clicks sort, and SortMulti allows sorting on several columns at once.
            userControlDataGridxStatus.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            FillData()
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Dim prevFillMethod As String = m_FillByMethod
                ' The user control is told to fill with its "Fill" method before Fill runs.
                userControlDataGridxStatus.FillMethod = "Fill"
                userControlDataGridxStatus.Fill()
                ' The cast follows the mode. The controller's work item must be an
                ' xStatusSelectionListWorkItem in Select mode and an xStatusWorkWithWorkItem
                ' otherwise, or an InvalidCastException is raised, which the Catch below does not
                ' handle.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.xStatusSelectionListWorkItem).DataSet = userControlDataGridxStatus.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.xStatusWorkWithWorkItem).DataSet = userControlDataGridxStatus.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ' Only Deklarit.Exception is caught and shown as an information box; other
                ' exceptions propagate to the caller.
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Looks a value up in m_FillByRow, preferring the column named after the super type and
        ''' falling back to the field name. If neither column exists, the DataRow indexer throws.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            End If
            Return m_FillByRow(fieldName)
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Double-clicks that arrive while the grid is still loading are ignored.
            If userControlDataGridxStatus.DataGrid.GridLoading Then
                Return
            End If
            ' Both an active row and an active cell are required before the default action runs.
            If userControlDataGridxStatus.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridxStatus.DataGrid.ActiveCell IsNot Nothing Then
                DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Runs the same check and controller call as UpdateHandler, so a double-click in work-with
        ''' mode behaves like the Update command.
        ''' </summary>
        Private Sub DefaultAction()
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activating the first row raises AfterRowActivate, which passes that row to the
            ' controller as its CurrentRow.
            If Me.userControlDataGridxStatus.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridxStatus.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridxStatus.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Any publication on this topic refills the grid, and ThreadOption.UserInterface makes the
        ''' broker call FillData on the UI thread.
        ''' </summary>
        <EventSubscriptionAttribute("topic://NetAdvantage/BusinessComponentUpdated/xStatus", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            Me.FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' FillByPage is saved and turned off so this fill loads every row, then restored
                ' so later Refresh fills page again.
                Dim fillByPageAux As Boolean = Me.userControlDataGridxStatus.DataGrid.FillByPage
                Me.userControlDataGridxStatus.DataGrid.FillByPage = False
                Me.FillData()
                Me.userControlDataGridxStatus.DataGrid.FillByPage = fillByPageAux
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Unlike the row commands, Insert needs no current row, only an Active work item.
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
        Public Sub CopyHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Copy(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Using disposes the dialog once the export and launch are done, even if the user
                ' cancels.
                Using SFD As New System.Windows.Forms.SaveFileDialog
                SFD.DefaultExt = "xls"
                SFD.Filter = "Excel file (*.xls)|*.xls"

                If SFD.ShowDialog() = DialogResult.OK Then
                    Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    ' Exports what the grid holds at that moment, so the file follows the grid's
                    ' rows and layout rather than the raw DataSet.
                    excelExporter.Export(userControlDataGridxStatus.DataGrid, SFD.FileName)
                    End Using
                    ' Opens the saved file with whatever application the shell associates with
                    ' .xls.
                    System.Diagnostics.Process.Start(SFD.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The first Print binds the preview to the grid print document; later calls find
            ' Document already set and reuse it.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' The preview is modal and owned by this control.
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' May store Nothing if no row is current, and the caller then reads Nothing from
                ' SelectedRow.
                m_RowSelected = CurrentDataRow
                ' Setting the parent form's DialogResult closes a form shown modally, and returns
                ' OK to the code that opened it.
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Skipped when there is no current row, so the controller keeps its previous
            ' CurrentRow.
            If CurrentDataRow IsNot Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If

        End Sub
        ''' <summary>
        ''' Gate for row commands: true only when the work item is Active and a current row exists.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
        End Function
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' -1 means the grid has no current row. Any other index is used as a position in
                ' the control's DataView, whose row backs the grid row.
                If Me.userControlDataGridxStatus.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridxStatus.DataView(Me.userControlDataGridxStatus.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

    End Class
End Namespace
