' Shows aLocations in a read-only grid that works either as a pick list in Select mode or as a
' work-with list. Commands are routed to the injected controller, and most of them first check
' that the controller's work item is Active. Update, Delete, View and Copy also need a current
' row. The view reads WorkWithMode during Load to choose its double-click behaviour, so the mode
' must be set beforehand. FillData fills the grid and hands the resulting DataSet to the work
' item, whose expected type depends on the mode. Row activation keeps the controller's CurrentRow
' in step with the grid. Selecting a row stores it for SelectedRow and closes the parent form with
' OK.
Option Explicit On 
Option Strict On

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports DeKlarit.Win.Helper
Imports System.Data.SqlClient
Imports System.IO
Imports DeKlarit.Win
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports NetAdvantage.WorkItems
Imports DeklaritLibrary
Imports System.Data.Common
Imports Deklarit.Resources
Imports NetAdvantage.SmartParts
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker

Namespace SmartParts
    <SmartPart()> Public Class aLocationsWorkWith
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
        Implements IFilteredView

        ''' <summary>
        ''' Holds the title and description shown by the workspace. ShowMessage also uses the
        ''' description as its message box caption.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

        ''' <summary>
        ''' Read by Load, FillData and SetSmartPartInfoInformation. It keeps the enum's default
        ''' value until the WorkWithMode setter runs.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Set through IFilteredView.FillByRow and handed to Controller.Insert. It stays Nothing if
        ''' never set.
        ''' </summary>
        Private m_FillByRow As DataRow

        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As NetAdvantage.Controllers.aLocationsWorkWithController

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aLocationsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aLocationsDescription))

            ' The provider holds smartPartInfo1 so GetSmartPartInfo can look it up by type. Both
            ' texts come from the WorkWithTitle template until SetSmartPartInfoInformation
            ' replaces them.
            Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            Me.infoProvider.Items.Add(Me.smartPartInfo1)
            ' Hooked once in the constructor, whatever the mode, so activating a row always
            ' updates the controller's CurrentRow.
            AddHandler userControlDataGridaLocations.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' CreateNew tells ObjectBuilder to create a new controller and inject it when the smart
        ''' part is built. Code that runs after build-up depends on this.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.aLocationsWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aLocationsWorkWithController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after build-up, once Controller has been injected. It registers the inner UltraGrid
        ''' as the ISelectedRowsProviderService of the controller's work item, so other parts of
        ''' that work item can ask for the selected rows.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> Public Sub AddSelectedRowProviderService()
            Dim service As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aLocationsDataSet)(Me.userControlDataGridaLocations.DataGrid)
            Me.Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
        End Sub

        ''' <summary>
        ''' Setting the mode retitles the smart part at once. It must also be set before Load,
        ''' because Load reads the mode to decide which handler a row double-click gets.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Also calls the retitle step, although the title depends only on the mode.
        ''' </summary>
        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property
        ''' <summary>
        ''' Stays Nothing until SelectHandler runs, and is also Nothing if no row was current at
        ''' that time.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' In Select mode the title is the Select resource followed by " aLocations ". In every
        ''' other mode the Workwith resource is used instead. The description is then copied from
        ''' the title.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} aLocations ", Deklarit.Resources.Resources.Select)

            Else

                Me.smartPartInfo1.Title = String.Format("{0} aLocations ", Deklarit.Resources.Resources.Workwith)

            End If

            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title

        End Sub

        Private Sub aLocationsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            ' In Selection mode a double-click on a row picks the current row.
            ' Otherwise only a row double-click opens it for update.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridaLocations.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler Me.userControlDataGridaLocations.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            ' Turns off in-grid delete, update and add-new, so changes only happen through the
            ' controller commands.
            Me.userControlDataGridaLocations.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            Me.userControlDataGridaLocations.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            Me.userControlDataGridaLocations.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

            Me.userControlDataGridaLocations.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True 'Set true to show last row to perform filtering
            ' Clicking a column header sorts by that one column only.
            Me.userControlDataGridaLocations.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' Runs after the grid has been configured, so the first fill uses the read-only,
            ' filterable layout.
            FillData()

        End Sub

        ''' <summary>
        ''' Takes a plain EventArgs so it can be hooked to DoubleClickRow and forward the call to
        ''' SelectHandler.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Always fills with the "Fill" method, then gives the DataSet behind the view's table to
        ''' the work item. The cast must match the mode: Select expects
        ''' aLocationsSelectionListWorkItem and any other mode expects aLocationsWorkWithWorkItem.
        ''' Only DeKlarit.Exception is caught and shown, so an InvalidCastException still
        ''' propagates.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Dim currentfillmethod As String = m_FillByMethod
                Me.userControlDataGridaLocations.FillMethod = "Fill"

                Me.userControlDataGridaLocations.Fill()


                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

                    DirectCast(Controller.WorkItem, aLocationsSelectionListWorkItem).DataSet = userControlDataGridaLocations.DataView.Table.DataSet

                Else
                    DirectCast(Controller.WorkItem, aLocationsWorkWithWorkItem).DataSet = userControlDataGridaLocations.DataView.Table.DataSet

                End If

            Catch ex As DeKlarit.Exception
                ShowMessage(ex.Message)

            End Try

        End Sub

        ''' <summary>
        ''' Reads from m_FillByRow. If that row's table has a column named fieldSuperTypeName, its
        ''' value is returned. Otherwise the value of fieldName is returned.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If Not m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return Me.m_FillByRow(fieldName)
            End If

            Return Me.m_FillByRow(fieldSuperTypeName)

        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Sub

#Region " Actions "

        'This event is fired when the Grid is double clicked (Enter key is pressed)
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Ignores double-clicks that arrive while the grid is still loading.
            If Me.userControlDataGridaLocations.DataGrid.GridLoading Then
                Return
            End If

            ' Opens the row only when the grid has both an active row and an active cell.
            If Not Me.userControlDataGridaLocations.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaLocations.DataGrid.ActiveCell Is Nothing Then
                DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Does the same as the Update command, opening the current row for editing through the
        ''' controller.
        ''' </summary>
        Private Sub DefaultAction()
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)

            End If
        End Sub
        Private Sub DataGrid_SetFocus()
            ' The Count check keeps Rows(0) from being read when the grid is empty.
            If Me.userControlDataGridaLocations.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaLocations.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridaLocations.DataGrid.Rows(0).Activate()
            End If
        End Sub

#End Region

#Region " Refresh Commands and Events "

        ''' <summary>
        ''' ThreadOption.UserInterface makes the event broker call this on the UI thread, so
        ''' FillData can touch the grid whenever an aLocations update is published.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aLocations", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            Me.FillData()
        End Sub

#End Region

#Region " Commands "
        <DeKlarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                Return
            End If

            ' Paging is turned off only for this one FillData call, so every row is loaded. The
            ' previous setting is restored afterwards.
            Dim currentFillByPage As Boolean = Me.userControlDataGridaLocations.DataGrid.FillByPage

            Me.userControlDataGridaLocations.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaLocations.DataGrid.FillByPage = currentFillByPage

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                Return
            End If

            FillData()

        End Sub
        <DeKlarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                Return
            End If
            ' Hands the controller the row given through FillByRow, which may be Nothing.
            m_Controller.Insert(m_FillByRow)

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            ' InValidState requires an Active work item and a current row. The same guard protects
            ' Delete, View and Copy.
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)

            End If

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Delete(CurrentDataRow)

            End If

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.View(CurrentDataRow)

            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Copy(CurrentDataRow)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                Return
            End If

            ' The dialog and the exporter are disposed by Using. After export, Process.Start opens
            ' the saved .xls file with the application the shell associates with it.
            Using saveDlg As New SaveFileDialog

            saveDlg.DefaultExt = "xls"
            saveDlg.Filter = "Excel file (*.xls)|*.xls"
            If saveDlg.ShowDialog() = DialogResult.OK Then

                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                exporter.Export(Me.userControlDataGridaLocations.DataGrid, saveDlg.FileName)
                End Using

                Process.Start(saveDlg.FileName)

            End If
            End Using

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            ' The first Print call attaches the grid's print document to the preview dialog, and
            ' later calls reuse it. This setup runs before the Active check, so it happens even
            ' when the command then returns without previewing.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                'The document to print is the grid
                ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""

            End If

            If Not Controller.WorkItem.Status = WorkItemStatus.Active Then
                Return
            End If

            ultraPrintPreviewDialog1.ShowDialog(Me)

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                Return
            End If

            ' The stored row is Nothing if no row is current. Setting DialogResult to OK closes a
            ' modal parent form, and the caller can then read SelectedRow.
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK

        End Sub

#End Region

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Leaves the controller's CurrentRow unchanged when no row is current.
            If Not Me.CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = Me.CurrentDataRow
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is Active and a current row exists.
            Return Controller.WorkItem.Status = WorkItemStatus.Active AndAlso (Not Me.CurrentDataRow Is Nothing)
        End Function

        ''' <summary>
        ''' Uses the same rule as the wrapper control: an index of -1 gives Nothing, and any other
        ''' index is a position in the wrapper's DataView.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If Me.userControlDataGridaLocations.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                Return Me.userControlDataGridaLocations.DataView(Me.userControlDataGridaLocations.DataGrid.CurrentRowIndex).Row
            End Get

        End Property

    End Class
End Namespace
