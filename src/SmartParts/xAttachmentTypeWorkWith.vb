' Shows xAttachmentType records in a read-only grid that runs in one of two modes. In Work With
' mode, double-clicking a row opens it for update. In Select mode, double-clicking picks the row
' and closes the parent dialog. The host sets WorkWithMode and FillByRow before load, and these
' retitle the smart part info. Load then fixes the grid options and calls FillData, which fills
' the grid and hands its DataSet to the work item. The named command handlers pass the grid's
' current row to the injected controller, and each one acts only while the controller's work item
' is active. A broker event refreshes the grid, and activating a row updates the controller's
' CurrentRow.
Imports System.ComponentModel
Imports System.Data
Imports Microsoft.VisualBasic
Imports Deklarit.Resources.Resources
Imports Deklarit.Practices.CompositeUI.EventArgs
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Events
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.Configuration
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Framework.LogicalTier
Imports Deklarit.Filters
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI

Namespace SmartParts

    <SmartPart()> Public Class xAttachmentTypeWorkWith
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

#Region " Variable Inicialization "

        ''' <summary>
        ''' The single info object the shell reads through infoProvider; SetSmartPartInfoInformation
        ''' changes its title and description in place.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Assigned only in SelectHandler; the caller reads it through SelectedRow after the dialog
        ''' closes, and it can be Nothing if no row was current.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Parent row supplied by the host through FillByRow and passed unchanged to the
        ''' controller's Insert; it may be Nothing.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As NetAdvantage.Controllers.xAttachmentTypeWorkWithController

#End Region

#Region " WorkWith Constructor"

        Sub New()
            MyBase.New()
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Title and description get the same formatted text; SetSmartPartInfoInformation
            ' replaces both once a mode or filter row is set.
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xAttachmentTypeDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xAttachmentTypeDescription))
            infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)

            ' This is hooked in the constructor, not in Load. The handler dereferences the
            ' controller, so it relies on the controller being injected before any row becomes
            ' active.
            AddHandler userControlDataGridxAttachmentType.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub

#End Region

#Region " ISmartPartInfoProvider implementation "

        ''' <summary>
        ''' The provider holds only smartPartInfo1, so that object is the only info the shell can
        ''' get back.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region

#Region " WorkWith Proprieties for Workitem "

        ''' <summary>
        ''' CreateNew makes the object builder create and inject a fresh controller for this view
        ''' during build-up.
        ''' </summary>
        <CreateNew()> Public Property Controller() As NetAdvantage.Controllers.xAttachmentTypeWorkWithController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xAttachmentTypeWorkWithController)
                Me.m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' OnBuiltUp runs after injection, so Controller and its WorkItem are available here. The
        ''' grid is wrapped as the work item's ISelectedRowsProviderService so that other components
        ''' can query its selected rows.
        ''' </summary>
        <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
            Dim SelectedRowsService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xAttachmentTypeDataSet)(userControlDataGridxAttachmentType.DataGrid)
            Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), SelectedRowsService)
        End Sub

        ''' <summary>
        ''' Setting the mode recomputes the title at once. The double-click handler, however, is
        ''' chosen only in Load from the mode current at that time.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Recomputes the title, although the title text depends only on the mode.
        ''' </summary>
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
#End Region

        Private Sub SetSmartPartInfoInformation()
            ' In Select mode the title becomes the localized Select word followed by "
            ' xAttachmentType " with a trailing space; otherwise it uses the Work With word.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xAttachmentType ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xAttachmentType ", Deklarit.Resources.Resources.Workwith)
            End If

            ' The description always mirrors the title, and it is also used as the caption of
            ' message boxes.
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub xAttachmentTypeWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' The handler is attached once per load. Select mode routes double-clicks through
            ' SelectHandler, and any other mode routes them to DataGrid_DoubleClickRow.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In selection mode a double-click on a row picks the current row and
                ' closes the dialog.
                AddHandler userControlDataGridxAttachmentType.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler userControlDataGridxAttachmentType.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' Deleting, editing and adding rows in place are turned off, so every change goes
            ' through the controller commands below. Row filtering and single-column sorting by
            ' header click stay available.
            Me.userControlDataGridxAttachmentType.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
            Me.userControlDataGridxAttachmentType.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
            Me.userControlDataGridxAttachmentType.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridxAttachmentType.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridxAttachmentType.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            ' Fills only after the layout options are set and the double-click handler is
            ' attached.
            FillData()

        End Sub

#Region " Event Handler on Select Row Selection "

        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectHandler(sender, e)
        End Sub
#End Region

#Region " Fill Method "

        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try
                Dim FillMethodValue As String = m_FillByMethod

                ' Always resets the fill method to "Fill" before filling, whatever a host set on
                ' the grid control.
                userControlDataGridxAttachmentType.FillMethod = "Fill"
                userControlDataGridxAttachmentType.Fill()


                ' The cast target depends on the mode. The work item must be a selection list work
                ' item in Select mode and a Work With work item otherwise, or the cast throws.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Controller.WorkItem, NetAdvantage.WorkItems.xAttachmentTypeSelectionListWorkItem).DataSet = userControlDataGridxAttachmentType.DataView.Table.DataSet
                Else
                    CType(Controller.WorkItem, NetAdvantage.WorkItems.xAttachmentTypeWorkWithWorkItem).DataSet = userControlDataGridxAttachmentType.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ' Only this exception type is caught and shown as an information box; any other
                ' exception propagates to the caller.
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Prefers the column named fieldSuperTypeName when the filter row's table has it, and
        ''' falls back to fieldName otherwise. It needs m_FillByRow to be set.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If (m_FillByRow.Table.Columns.Contains(fieldSuperTypeName)) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function
#End Region

#Region " Common Routines "
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Ignores double-clicks that arrive while the grid is still loading rows.
            If Me.userControlDataGridxAttachmentType.DataGrid.GridLoading Then
                Exit Sub
            End If

            ' Only a double-click that leaves both an active row and an active cell opens the
            ' record.
            If Not Me.userControlDataGridxAttachmentType.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridxAttachmentType.DataGrid.ActiveCell Is Nothing Then
                DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Shares the same guard and controller call as the Update command, so a double-click and
        ''' Update behave the same.
        ''' </summary>
        Private Sub DefaultAction()
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        Private Sub DataGrid_SetFocus()
            ' Exits when there are no rows or the first row is Nothing; otherwise it activates the
            ' first row, which also raises AfterRowActivate.
            If Not (Me.userControlDataGridxAttachmentType.DataGrid.Rows.Count > 0) OrElse Not (Not Me.userControlDataGridxAttachmentType.DataGrid.Rows(0) Is Nothing) Then
                Exit Sub
            End If

            Me.userControlDataGridxAttachmentType.DataGrid.Rows(0).Activate()
        End Sub

        ''' <summary>
        ''' The UserInterface thread option makes the broker call this on the UI thread that owns
        ''' the grid, so FillData can touch the controls.
        ''' </summary>
        <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xAttachmentType", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
       Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Paging is switched off for one fill so that all rows load, and then the previous
                ' setting is restored. Exceptions of the type FillData catches do not skip the
                ' restore.
                Dim FillState As Boolean = userControlDataGridxAttachmentType.DataGrid.FillByPage
                userControlDataGridxAttachmentType.DataGrid.FillByPage = False
                FillData()
                userControlDataGridxAttachmentType.DataGrid.FillByPage = FillState
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Like the other commands, a refresh is ignored while the work item is not active.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

#End Region

#Region " Data Manipulation routines "

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Insert needs no current row, only an active work item, and it passes the parent
                ' filter row instead.
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' InValidState requires an active work item and a current row, so Update, Delete, View
            ' and Copy do nothing when no row is current.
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
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Asks for a target .xls file, exports the grid's rows to it, and then opens the
                ' saved file with Process.Start.
                Using saveFileDialog As SaveFileDialog = New SaveFileDialog
                saveFileDialog.DefaultExt = "xls"
                saveFileDialog.Filter = "Excel file (*.xls)|*.xls"

                If saveFileDialog.ShowDialog = DialogResult.OK Then
                    Using Exporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    Exporter.Export(Me.userControlDataGridxAttachmentType.DataGrid, saveFileDialog.FileName)
                    End Using
                    Process.Start(saveFileDialog.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Sets up the preview dialog only on the first print, by attaching the grid's print
            ' document. Later calls reuse that setup.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The cast to Form allows ShowDialog with this control as owner, so the preview is
                ' modal over the screen.
                CType(ultraPrintPreviewDialog1, Form).ShowDialog(Me)
            End If
        End Sub
#End Region

#Region " selection Implementation "

        <LocalCommandHandler("Select")> _
         Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The current row, possibly Nothing, is stored before the DialogResult is set.
                ' Setting DialogResult on a modal parent form closes it, and the caller then reads
                ' SelectedRow.
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Only rows that are not Nothing are pushed, so the controller keeps its previous
            ' CurrentRow when no row is current.
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

#End Region

        Private Function InValidState() As Boolean
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
        End Function

        ''' <summary>
        ''' Same mapping as in the grid user control: an index of -1 gives Nothing, and any other
        ''' index selects that DataRowView in the view and then its DataRow.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If Me.userControlDataGridxAttachmentType.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                Return CType(userControlDataGridxAttachmentType.DataView(Me.userControlDataGridxAttachmentType.DataGrid.CurrentRowIndex), System.Data.DataRowView).Row
            End Get
        End Property

    End Class
End Namespace
