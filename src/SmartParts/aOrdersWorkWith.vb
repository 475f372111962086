' A composite UI smart part that lists aOrders rows in a read-only grid and passes user commands
' to an injected controller. The host sets WorkWithMode, FillMethod and FillByRow, and the mode
' and row setters rewrite the title shown through the smart part info provider. When
' aOrdersWorkWith_Load runs, it wires double-click according to the mode, locks the grid against
' edits and calls FillData. FillData reloads the grid and stores its DataSet on the controller's
' work item. Each command handler first checks that the work item is Active, and most also need a
' current row before calling the controller.
Imports System.Windows.Forms
Imports System.ComponentModel

Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports ValtatiaGeneric
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Win
Imports NetAdvantage.Controllers.aOrdersWorkWithController

Namespace SmartParts

    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class aOrdersWorkWith
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView

        ''' <summary>
        ''' The only item held by infoProvider. SetSmartPartInfoInformation rewrites its Title and
        ''' Description in place, and ShowMessage uses Description as the message box caption.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo
        Private infoProvider As SmartPartInfoProvider

        ''' <summary>
        ''' Every handler reaches the work item and its Status through this field, so it must be
        ''' injected before the control loads or receives commands.
        ''' </summary>
        Private m_Controller As Controllers.aOrdersWorkWithController
        ''' <summary>
        ''' Decides which double-click handler is wired at load, the title text, and which work item
        ''' type FillData casts to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler, and read back by the host through SelectedRow once the parent
        ''' form closes with OK.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Passed unchanged to the controller's Insert and read by GetValueFromRow.
        ''' </summary>
        Private m_FillByRow As DataRow

        ''' <summary>
        ''' Delegates to infoProvider, which holds only smartPartInfo1.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' ObjectBuilder creates a new controller and assigns it here when the smart part is built
        ''' up.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As Controllers.aOrdersWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.aOrdersWorkWithController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after build-up, so m_Controller is already injected. It registers a provider of the
        ''' grid's selected rows in the controller's work item under ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim Service As New UltraGridSelectedRowsProviderService(Of aOrdersDataSet)(userControlDataGridaOrders.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), Service)
        End Sub

        ''' <summary>
        ''' The title is updated at once, but the double-click wiring is chosen only at load, so the
        ''' mode should be set before the control loads.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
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
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' In Select mode the title becomes the Select resource followed by " aOrders ", with a
        ''' trailing space; any other mode uses the Workwith resource. Description is kept equal to
        ''' Title.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aOrders ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aOrders ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' In Select mode a double-click accepts the row and closes the dialog; otherwise it opens
        ''' the row for update. The grid is made read-only so rows change only through controller
        ''' commands, while row filtering and multi-column header sorting stay available.
        ''' </summary>
        Private Sub aOrdersWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridaOrders.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridaOrders.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If
            userControlDataGridaOrders.DataGrid.DisplayLayout.Override().AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridaOrders.DataGrid.DisplayLayout.Override().AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridaOrders.DataGrid.DisplayLayout.Override().AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridaOrders.DataGrid.DisplayLayout.Override().AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridaOrders.DataGrid.DisplayLayout.Override().HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            FillData()
        End Sub
        ''' <summary>
        ''' Adapts the grid's DoubleClickRow event to the Select command handler, which needs only
        ''' the base EventArgs.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Loads the grid through its "Fill" method, then gives the grid's DataSet to the work
        ''' item. The work item must be of the type that matches the current mode, or CType throws.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Dim fillByMethodn As String = m_FillByMethod

                userControlDataGridaOrders.FillMethod = "Fill"
                userControlDataGridaOrders.Fill()

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, WorkItems.aOrdersSelectionListWorkItem).DataSet = userControlDataGridaOrders.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, WorkItems.aOrdersWorkWithWorkItem).DataSet = userControlDataGridaOrders.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Reads the supertype column when FillByRow's table has it, and falls back to fieldName
        ''' otherwise. Requires m_FillByRow to be set.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If (m_FillByRow.Table.Columns.Contains(fieldSuperTypeName)) Then
                Return m_FillByRow.Item(fieldSuperTypeName)
            Else
                Return m_FillByRow.Item(fieldName)
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Sub

        ''' <summary>
        ''' Double-clicks are ignored while the grid is loading. A row and a cell must both be
        ''' active, so a double-click that activates no cell does nothing.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            If userControlDataGridaOrders.DataGrid.GridLoading Then
                Return
            End If
            If Not userControlDataGridaOrders.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridaOrders.DataGrid.ActiveCell Is Nothing Then
                Me.DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Uses the same guard and controller call as UpdateHandler.
        ''' </summary>
        Private Sub DefaultAction()
            If Me.InValidState() Then
                m_Controller.Update(Me.CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Activating the first row raises AfterRowActivate, which copies that row into the
        ''' controller's CurrentRow.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridaOrders.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridaOrders.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridaOrders.DataGrid.Rows(0).Activate()
            End If
        End Sub


        ''' <summary>
        ''' Runs on the UI thread whenever this topic is published. Unlike the command handlers, it
        ''' refills without checking the work item status.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aOrders", _
            Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

        ''' <summary>
        ''' Saves the paging flag, turns it off so FillData loads every row, then restores it. For
        ''' example, True becomes False for the fill and then True again.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Dim fillByPage As Boolean = userControlDataGridaOrders.DataGrid.FillByPage
                userControlDataGridaOrders.DataGrid.FillByPage = False
                FillData()
                userControlDataGridaOrders.DataGrid.FillByPage = fillByPage
            End If
        End Sub
        ''' <summary>
        ''' Inactive work items ignore the shared Refresh command, so only the active view reloads.
        ''' </summary>
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Needs no current row. m_FillByRow is passed as is and is Nothing if the host never set
        ''' it.
        ''' </summary>
        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        ''' <summary>
        ''' This and the Delete, View and Copy handlers act only when the work item is Active and
        ''' the grid has a current row.
        ''' </summary>
        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.InValidState() Then
                m_Controller.Update(Me.CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.InValidState() Then
                m_Controller.Delete(Me.CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.InValidState() Then
                m_Controller.View(Me.CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.InValidState() Then
                m_Controller.Copy(Me.CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Cancelling the save dialog does nothing. After the export, Process.Start opens the file
        ''' with whatever program the shell associates with .xls.
        ''' </summary>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Using saveFileDialog1 As New SaveFileDialog()
                saveFileDialog1.DefaultExt = "xls"
                saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
                If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Using exel As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    exel.Export(userControlDataGridaOrders.DataGrid, saveFileDialog1.FileName)
                    End Using
                    System.Diagnostics.Process.Start(saveFileDialog1.FileName)
                End If
                End Using
            End If
        End Sub

        ''' <summary>
        ''' The print document is attached on first use, even when the work item is inactive, but
        ''' the preview is shown only when it is active.
        ''' </summary>
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If

            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If

        End Sub

        ''' <summary>
        ''' Stores the current row, which is Nothing if no row is current. Setting the parent form's
        ''' DialogResult to OK closes a modal parent, after which the host reads SelectedRow.
        ''' </summary>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

        ''' <summary>
        ''' Keeps the controller's CurrentRow in step with the grid. When no row is current, the
        ''' controller keeps its previous row.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is Active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        ''' <summary>
        ''' CurrentRowIndex indexes the DataView, so the row follows view order: an index of 2
        ''' returns the third row shown. An index of -1 means no current row.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If userControlDataGridaOrders.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridaOrders.DataView(userControlDataGridaOrders.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

        ''' <summary>
        ''' Title and description both start as the formatted WorkWithTitle and are replaced once
        ''' WorkWithMode or FillByRow is set. Row activation is wired here, so it stays active
        ''' regardless of mode.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
            smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aOrdersDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aOrdersDescription))
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            AddHandler userControlDataGridaOrders.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub
    End Class

End Namespace
