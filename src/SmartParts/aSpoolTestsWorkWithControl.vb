' Presents spool-test records in a read-only grid, either for browsing with update actions or as a
' picker that returns one row to its parent. A caller sets WorkWithMode, FillMethod and FillByRow
' through IFilteredView before Load. Load then wires the double-click behavior for the mode, locks
' grid editing and calls FillData. FillData picks an unfiltered fill or a fill keyed by a value
' from FillByRow, loads the grid, and hands the resulting DataSet to the controller's work item,
' whose concrete type must match the mode. Command handlers are guarded by the work item being
' active, and most also by a current row; they pass that row to the injected controller, while row
' activation keeps the controller's CurrentRow in step with the grid.
Option Strict On
Option Explicit On 

Imports System
Imports System.Data
Imports System.ComponentModel


Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit

Imports Microsoft.VisualBasic
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports Deklarit.Windows
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Namespace SmartParts

    <SmartPart()> _
    Partial Public Class aSpoolTestsWorkWith
        Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

        ''' <summary>
        ''' Holds the title and description the shell displays. SetSmartPartInfoInformation rewrites
        ''' both whenever the mode or the filter row changes.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo

        Public Sub New()
            MyBase.New()
            InitializeComponent()
            ' Title and description start identical, both built from the shared work-with title
            ' format and this entity's description resource.
            Me.smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aSpoolTestsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aSpoolTestsDescription))
            Me.infoProvider = New SmartPartInfoProvider
            Me.infoProvider.Items.Add(Me.smartPartInfo1)
            ' Keeps m_Controller.CurrentRow in step with the active grid row through
            ' DataGrid_AfterRowActivate.
            AddHandler Me.userControlDataGridaSpoolTests.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
        End Sub
        Private infoProvider As SmartPartInfoProvider
        ''' <summary>
        ''' Delegates to the provider holding smartPartInfo1, so the shell receives whatever title
        ''' was last set here.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo

            Return infoProvider.GetSmartPartInfo(smartPartInfoType)

        End Function
#Region " Make up this Smartpart with Controller and Work Items "


        Private m_Controller As NetAdvantage.Controllers.aSpoolTestsWorkWithController
        ''' <summary>
        ''' CreateNew tells ObjectBuilder to build and inject a fresh controller when this smart
        ''' part is built up. The OnBuiltUp method below and the command handlers rely on it being
        ''' present.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.aSpoolTestsWorkWithController
            Set(ByVal Value As NetAdvantage.Controllers.aSpoolTestsWorkWithController)
                m_Controller = Value
            End Set
            Get
                Return m_Controller
            End Get
        End Property

        ''' <summary>
        ''' Runs after build-up, once the controller has been injected. It registers, under
        ''' ISelectedRowsProviderService in the controller's work item, a service built on this grid
        ''' and typed to the aSpoolTests data set.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim serv As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aSpoolTestsDataSet)(Me.userControlDataGridaSpoolTests.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), serv)
        End Sub
#End Region


#Region " Properties & Functions "

        ''' <summary>
        ''' Setting the mode retitles the part immediately. The double-click wiring, however, is
        ''' chosen only in Load, and FillData reads the mode to decide which work-item type to cast
        ''' to.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property
        ''' <summary>
        ''' The value is only stored and takes effect at the next FillData. Any value other than
        ''' "FillBySpoolID" or "FillByTestID" falls back to an unfiltered fill.
        ''' </summary>
        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property
        ''' <summary>
        ''' Row that supplies the filter key; it must contain the SpoolID or TestID column that the
        ''' chosen fill method reads. Setting it also refreshes the title.
        ''' </summary>
        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property
#Region "Return Selected Row to Parent  - Parent must cast to IFilteredView "
        ''' <summary>
        ''' Nothing until SelectHandler runs. After that it holds the row that was current at
        ''' selection, which is itself Nothing if no row was current.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Builds the title from the localized Select or Work-with word plus the entity name, in
        ''' the form "{word} aSpoolTests ". It then copies the title into Description, which
        ''' ShowMessage uses as the message box caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aSpoolTests ", Deklarit.Resources.Resources.Select)
            Else

                smartPartInfo1.Title = String.Format("{0} aSpoolTests ", Deklarit.Resources.Resources.Workwith)

            End If


            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

#End Region

#Region " Form Region Event Handlers "
        Private Sub aSpoolTestsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            ' In Select mode, a double-click on a row selects and closes. In other
            ' modes, only a double-click on a row opens the update. Changing the mode after Load
            ' does not switch the handler.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridaSpoolTests.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler Me.userControlDataGridaSpoolTests.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            ' The grid is a read-only list; deletes, edits and inserts go through the controller
            ' commands instead.
            Me.userControlDataGridaSpoolTests.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaSpoolTests.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaSpoolTests.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

            ' Enables per-column row filtering and single-column sorting when a header is clicked.
            Me.userControlDataGridaSpoolTests.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridaSpoolTests.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            ' The fill runs last, after the mode-specific handler and the layout are in place.
            Me.FillData()
        End Sub
        ''' <summary>
        ''' Lets a row double-click in Select mode reuse the Select command handler.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Call SelectHandler(sender, e)
        End Sub

#End Region

#Region " UltraGrid Helper Functions "
        ''' <summary>
        ''' Empty by default, which FillData treats as an unfiltered "Fill".
        ''' </summary>
        Private m_FillByMethod As String = ""

        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Also runs on the Refresh and FillAll commands and on the update broadcast, reloading
        ''' with the same filter each time. Only Deklarit exceptions are caught and shown. An
        ''' InvalidCastException from the work-item cast below, or a failure while reading the
        ''' filter row, reaches the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

            Dim oValtatiaException As Deklarit.Exception

            Try

                Select Case m_FillByMethod
                    Case "FillBySpoolID"
                        FillFillBySpoolID()
                    Case "FillByTestID"
                        FillFillByTestID()
                    Case Else
                        Me.userControlDataGridaSpoolTests.FillMethod = "Fill"
                End Select

                ' Runs after the fill method and key are set, so the inner grid loads with them.
                Me.userControlDataGridaSpoolTests.Fill()

                ' The work item's concrete type must match the mode: the selection-list work item
                ' in Select mode, the work-with work item otherwise. A mismatch throws
                ' InvalidCastException.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    DirectCast(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aSpoolTestsSelectionListWorkItem).DataSet = Me.userControlDataGridaSpoolTests.DataView.Table.DataSet
                Else
                    DirectCast(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aSpoolTestsWorkWithWorkItem).DataSet = Me.userControlDataGridaSpoolTests.DataView.Table.DataSet
                End If

            Catch oValtatiaException

                ShowMessage(oValtatiaException.Message)

            End Try
        End Sub

        ''' <summary>
        ''' Configures the inner grid to fill by SpoolID, using the key from m_FillByRow, which must
        ''' not be Nothing; CType to Long throws if the column holds DBNull. The condition text gets
        ''' a leading comma that Substring(1) removes, so a SpoolID of 42 gives ",42 " and then "42
        ''' " in the title. The title is replaced only when the description obtained for the filter
        ''' row is empty.
        ''' </summary>
        Private Sub FillFillBySpoolID()

            Dim sWhereCondition As String = ""

            Me.userControlDataGridaSpoolTests.FillMethod = "FillBySpoolID"
            Me.userControlDataGridaSpoolTests.FillBySpoolIDSpoolID = CType(GetValueFromRow("SpoolID", "SpoolID"), Long)
            sWhereCondition = sWhereCondition & "," & Me.userControlDataGridaSpoolTests.FillBySpoolIDSpoolID.ToString & " "

            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & ("aSpoolTests ") & Deklarit.Resources.Resources.For & " " & sWhereCondition.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & ("aSpoolTests ") & Deklarit.Resources.Resources.For & " " & sWhereCondition.Substring(1)
                End If
            End If

        End Sub

        ''' <summary>
        ''' Same steps as FillFillBySpoolID, keyed by TestID instead.
        ''' </summary>
        Private Sub FillFillByTestID()

            Dim sWhereCondition As String = ""

            Me.userControlDataGridaSpoolTests.FillMethod = "FillByTestID"
            Me.userControlDataGridaSpoolTests.FillByTestIDTestID = CType(GetValueFromRow("TestID", "TestID"), Long)
            sWhereCondition = sWhereCondition & "," & Me.userControlDataGridaSpoolTests.FillByTestIDTestID.ToString & " "

            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & ("aSpoolTests ") & Deklarit.Resources.Resources.For & " " & sWhereCondition.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & ("aSpoolTests ") & Deklarit.Resources.Resources.For & " " & sWhereCondition.Substring(1)
                End If
            End If

        End Sub
        ''' <summary>
        ''' Reads the column named fieldSuperTypeName when the row's table has it, and fieldName
        ''' otherwise. Both callers pass the same name, so a missing column makes the DataRow
        ''' indexer throw ArgumentException.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow.Item(fieldSuperTypeName)
            Else
                Return m_FillByRow.Item(fieldName)
            End If

        End Function
        ''' <summary>
        ''' Same mapping as in the user grid: an index of -1 gives Nothing; any other index is used
        ''' as a position in the DataView.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If Me.userControlDataGridaSpoolTests.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridaSpoolTests.DataView.Item(Me.userControlDataGridaSpoolTests.DataGrid.CurrentRowIndex).Row
                End If
            End Get

        End Property

#End Region

#Region " Message Define for Display Events "
        Private Sub ShowMessage(ByVal msg As String)
            System.Windows.Forms.MessageBox.Show(msg, Me.smartPartInfo1.Description, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Sub
#End Region

#Region " UltraGrid Event handlers "
        ''' <summary>
        ''' Ignored while the grid is still loading, and acts only when the grid has both an active
        ''' row and an active cell.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            If Me.userControlDataGridaSpoolTests.DataGrid.GridLoading Then Return
            If Not Me.userControlDataGridaSpoolTests.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaSpoolTests.DataGrid.ActiveCell Is Nothing Then
                DefaultAction()
            End If
        End Sub
        ''' <summary>
        ''' Performs the same guarded update as UpdateHandler.
        ''' </summary>
        Private Sub DefaultAction()
            If Me.InValidState Then
                Me.m_Controller.Update(Me.CurrentDataRow)
            End If
        End Sub

        Private Sub DataGrid_SetFocus()
            If Me.userControlDataGridaSpoolTests.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaSpoolTests.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridaSpoolTests.DataGrid.Rows(0).Activate()
            End If
        End Sub

#End Region

#Region "Event Broker Sink - Handle Event Published by Other  Smart Parts "

        ''' <summary>
        ''' Any publication on this topic reloads the grid with the current filter. The
        ''' UserInterface option delivers it on the UI thread, where FillData touches controls.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aSpoolTests", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

#End Region

#Region "Menu Helpers - Handle OnClick Menu Event Individually Defined because of PublicationScope"

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim bCurrentFillByPage As Boolean = Me.userControlDataGridaSpoolTests.DataGrid.FillByPage
                Me.userControlDataGridaSpoolTests.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridaSpoolTests.DataGrid.FillByPage = bCurrentFillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)

            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If

        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Passes the filter row, which is Nothing when none was set, so the controller
                ' receives the current filter context.
                Me.m_Controller.Insert(Me.m_FillByRow)
            End If

        End Sub

        ''' <summary>
        ''' Update, Delete, View and Copy each act on the grid's current row, and each does nothing
        ''' unless InValidState holds.
        ''' </summary>
        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)

            If Me.InValidState Then
                Me.m_Controller.Update(Me.CurrentDataRow)
            End If

        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                Me.m_Controller.Delete(Me.CurrentDataRow)
            End If
        End Sub


        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)

            If Me.InValidState Then
                Me.m_Controller.View(Me.CurrentDataRow)
            End If

        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If Me.InValidState Then
                Me.m_Controller.Copy(Me.CurrentDataRow)
            End If

        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            ' Writes the grid to the chosen file and then opens that file with the shell's
            ' association for its type. Cancelling the dialog does nothing.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using saveFileDialog As New System.Windows.Forms.SaveFileDialog
                saveFileDialog.DefaultExt = "xls"
                saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
                If saveFileDialog.ShowDialog() = DialogResult.OK Then
                    Using UltraGridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    UltraGridExcelExporter.Export(Me.userControlDataGridaSpoolTests.DataGrid, saveFileDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(saveFileDialog.FileName)
                End If
                End Using
            End If
        End Sub


        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As System.Object, ByVal e As EventArgs)

            ' Attaches the grid print document to the preview dialog on first use only; later
            ' calls reuse it. The preview is shown modally only when the work item is active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If

            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If

        End Sub


        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            ' Stores the current row for SelectedRow, then sets the parent form's DialogResult to
            ' OK, which closes that form when it was shown modally. ParentForm must not be
            ' Nothing.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The null check keeps the controller's row unchanged when activation leaves no
            ' current row.
            If Not Me.CurrentDataRow Is Nothing Then
                Me.m_Controller.CurrentRow = Me.CurrentDataRow
            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is active and the grid has a current row; the row-level
        ''' handlers use it as their guard.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
        End Function
#End Region

#Region " Data Fields "
        ''' <summary>
        ''' Row handed back through SelectedRow.
        ''' </summary>
        Private m_RowSelected As System.Data.DataRow
        ''' <summary>
        ''' Filter row from IFilteredView.FillByRow, read by the fill helpers and by InsertHandler.
        ''' </summary>
        Private m_FillByRow As System.Data.DataRow
#End Region


    End Class
End Namespace
