' Shows xAttachment records in an Infragistics grid, either as a maintenance list or as a
' selection list, depending on WorkWithMode. The host sets WorkWithMode, FillMethod and FillByRow
' through IFilteredView before the control loads. On load, the control wires the double-click
' action, makes the grid read-only, and calls FillData. FillData chooses the grid's fill method,
' runs the fill, and hands the resulting DataSet to the work item. Command handlers check that the
' work item is Active and then pass the grid's current DataRow to the injected controller. An
' event broker topic triggers a refill when an xAttachment is updated elsewhere.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.CSharp

Imports Deklarit.Controls.DeklaritDataGrid
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports NetAdvantage.Controllers

Namespace SmartParts
<SmartPart()> _
Public Class xAttachmentWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region "Smart Part Information"

    ''' <summary>
    ''' Delegates to the provider built in the constructor, which holds smartPartInfo1, so any title
    ''' changes from SetSmartPartInfoInformation are what the caller receives.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private infoProvider As SmartPartInfoProvider
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Title and description start from the same formatted resource string. They are
        ' overwritten once WorkWithMode or FillByRow is set.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xAttachmentDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xAttachmentDescription))
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        'Add any initialization after the InitializeComponent() call

        AddHandler userControlDataGridxAttachment.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub

#Region "IFilteredView Members"
    ''' <summary>
    ''' ObjectBuilder creates and injects a new controller when the view is built. FillData and
    ''' every command handler dereference m_Controller, so they depend on this injection.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As xAttachmentWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As xAttachmentWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after injection, so m_Controller is already set. Registers a service that exposes the
    ''' grid's selected rows to the work item under ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim rowProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xAttachmentDataSet)(userControlDataGridxAttachment.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), rowProviderService)
    End Sub

    ''' <summary>
    ''' Setting the mode updates the title at once. The Load handler also reads the mode to choose
    ''' the double-click action, so it must be set before the control loads.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' FillData recognizes only "FillByAttachmentTypeID". Any other value, including the initial
    ''' empty string, falls back to "Fill".
    ''' </summary>
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Supplies the filter values read by GetValueFromRow, and is also passed to Controller.Insert.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Assigned only by SelectHandler, so it stays Nothing until a row is picked.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

#End Region

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' Produces a title such as "&lt;Select text&gt; xAttachment " or "&lt;Workwith text&gt;
    ''' xAttachment " from resources. The description is kept equal to the title, and ShowMessage
    ''' uses it as the message box caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xAttachment ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xAttachment ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' In Select mode a double-click on a row picks the row. Otherwise a double-click
    ''' on a row opens Update.
    ''' </summary>
    Private Sub xAttachmentWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The double-click handler is chosen once, here. Changing WorkWithMode later does not
        ' rewire it.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridxAttachment.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridxAttachment.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If


        'Se aplica solamente para Ultragrids no de filas. default: no se admiten filas nuevas 
        userControlDataGridxAttachment.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        ' With these settings, rows cannot be edited or added in place, so changes go through the
        ' controller commands.
        userControlDataGridxAttachment.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
        userControlDataGridxAttachment.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        ' Users can still filter rows and sort by a single column by clicking its header.
        userControlDataGridxAttachment.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridxAttachment.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' Data loads only after the handlers and layout settings are in place.
        FillData()
    End Sub

    ''' <summary>
    ''' Lets a double-click in Select mode take the same path as the Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Chooses the fill method, fills the grid, then publishes the DataSet to the work item. The
    ''' cast expects an xAttachmentSelectionListWorkItem in Select mode and an
    ''' xAttachmentWorkWithWorkItem otherwise. Only Deklarit.Exception is caught and shown to the
    ''' user; any other exception propagates.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

        Try

            Select Case m_FillByMethod
                Case "FillByAttachmentTypeID"
                    FillFillByAttachmentTypeID()

                Case Else
                    ' Resets to the unfiltered fill so that a method set earlier is not reused.
                    userControlDataGridxAttachment.FillMethod = "Fill"

            End Select


            userControlDataGridxAttachment.Fill()

            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then 'SelectionList
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xAttachmentSelectionListWorkItem).DataSet = userControlDataGridxAttachment.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xAttachmentWorkWithWorkItem).DataSet = userControlDataGridxAttachment.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Copies AttachmentTypeID from m_FillByRow into the grid parameter and builds a caption
    ''' suffix. For example, the value 5 gives fillTextBar ",5 ", and Substring(1) turns that into
    ''' "5 ".
    ''' </summary>
    Private Sub FillFillByAttachmentTypeID()

        Dim fillTextBar As String = ""

        userControlDataGridxAttachment.FillMethod = "FillByAttachmentTypeID"

        userControlDataGridxAttachment.FillByAttachmentTypeIDAttachmentTypeID = CLng(GetValueFromRow("AttachmentTypeID", "AttachmentTypeID"))
        fillTextBar = fillTextBar & "," & userControlDataGridxAttachment.FillByAttachmentTypeIDAttachmentTypeID.ToString() & " "

        ' The control's caption is changed only when FormHelperClass returns an empty description
        ' for the filter row.
        If DeKlarit.Win.Helper.FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = String.Concat(Deklarit.Resources.Resources.Select, "xAttachment ", Deklarit.Resources.Resources.For, " ", fillTextBar.Substring(1))
            Else
                Me.Text = String.Concat(Deklarit.Resources.Resources.Workwith, "xAttachment ", Deklarit.Resources.Resources.For, " ", fillTextBar.Substring(1))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName and falls back to fieldName. Here both names are
    ''' "AttachmentTypeID", so either branch reads the same column.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Ignores double-clicks while the grid is loading. Acts only when there is both an active row
    ''' and an active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        If userControlDataGridxAttachment.DataGrid.GridLoading Then
            Return
        End If

        If Not userControlDataGridxAttachment.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridxAttachment.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If

    End Sub

    ''' <summary>
    ''' Opens Update for the current row, with the same guard that UpdateHandler uses.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activates the first row when the grid has at least one row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If userControlDataGridxAttachment.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridxAttachment.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridxAttachment.DataGrid.Rows(0).Activate()
        End If

    End Sub

    ''' <summary>
    ''' The UserInterface thread option delivers the event on the UI thread, which the WinForms grid
    ''' refilled by FillData requires.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xAttachment", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    ''' <summary>
    ''' Temporarily turns paging off so that FillData loads every row instead of one page, then
    ''' restores the previous FillByPage value.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            'block for now allows to reload all data without take care of the fillByPage property
            Dim FillByPage As Boolean = userControlDataGridxAttachment.DataGrid.FillByPage
            userControlDataGridxAttachment.DataGrid.FillByPage = False
            FillData()
            userControlDataGridxAttachment.DataGrid.FillByPage = FillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Passes the filter row, which is Nothing when the view was opened without one.
    ''' </summary>
    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    ''' <summary>
    ''' Update, Delete, View and Copy share the InValidState guard: the work item must be Active and
    ''' a current row must exist.
    ''' </summary>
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

    ''' <summary>
    ''' Exports the grid's content to the chosen .xls file, then opens it with the program
    ''' associated with that file type. Cancelling the dialog does nothing.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using SFD As New SaveFileDialog
            SFD.DefaultExt = "xls"
            SFD.Filter = "Excel file (*.xls)|*.xls"
            If SFD.ShowDialog = DialogResult.OK Then
                Using myExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                myExcelExporter.Export(userControlDataGridxAttachment.DataGrid, SFD.FileName)
                End Using
                System.Diagnostics.Process.Start(SFD.FileName)
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Attaches the grid print document to the preview dialog on the first call only. The preview
    ''' opens only while the work item is Active.
    ''' </summary>
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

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

    ''' <summary>
    ''' Stores the current row, which may be Nothing, and sets the parent form's DialogResult to OK;
    ''' a modal form closes when this is set. The caller then reads SelectedRow.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Keeps the controller's CurrentRow in step with the grid. When there is no current row, the
    ''' controller keeps its previous row.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If (CurrentDataRow Is Nothing = False) Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is Active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    ''' <summary>
    ''' Resolves the current index through the inner control's DataView; -1 yields Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridxAttachment.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridxAttachment.DataView(userControlDataGridxAttachment.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    Private m_Controller As xAttachmentWorkWithController

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

#Region "FILLBY-METHOD"

#End Region

End Class
End Namespace
