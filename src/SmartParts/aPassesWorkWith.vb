' Shows aPasses records in a read-only grid that works either as a browse-and-edit screen or as a
' selection dialog, depending on the work-with mode. The builder injects the controller, and the
' host then sets WorkWithMode, FillMethod and FillByRow. On load the grid is locked, double-click
' is wired to suit the mode, and FillData loads the rows and hands the data set to the
' controller's work item. Insert, Update, Delete, View and Copy go to the controller; all need an
' active work item, and all but Insert also need a current row. An event broker subscription
' reloads the grid when the business component reports an update.
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports DeKlarit.Win.Helper
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.Controllers
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports NetAdvantage.WorkItems

Namespace SmartParts
<SmartPartAttribute()> _
Partial Public Class aPassesWorkWith
    Implements ISmartPartInfoProvider, IFilteredView

    ''' <summary>
    ''' Holds the title and description shown by the hosting workspace. It is built in the
    ''' constructor and retitled whenever the mode or fill row changes, and its description is also
    ''' the caption of message boxes.
    ''' </summary>
    Private smartPartInfo1 As SmartPartInfo

    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' The row chosen in Select mode. It stays Nothing until SelectHandler runs, and the caller
    ''' reads it back through SelectedRow.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' The parent row that InsertHandler passes to the controller as context for a new record.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider

    Private m_Controller As aPassesWorkWithController

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Title and description start from the same formatted resource;
        ' SetSmartPartInfoInformation overwrites both once a mode or fill row is assigned.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aPassesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aPassesDescription))
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)
        ' Wired before load, so the controller's CurrentRow follows the grid's active row from the
        ' first activation.
        AddHandler Me.userControlDataGridaPasses.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub

#Region " ISmartPartInfoProvider members "
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region

    ''' <summary>
    ''' CreateNew makes the builder create a new controller instance for this view and assign it
    ''' through this setter.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As aPassesWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aPassesWorkWithController)
            m_Controller = Value
        End Set
    End Property

#Region " IFilteredView Members "

    ''' <summary>
    ''' Runs after build-up, once the injected controller and its work item exist. It registers a
    ''' provider that exposes the grid's selected rows to the rest of the work item under the
    ''' ISelectedRowsProviderService key.
    ''' </summary>
    <DeKlarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUpAttribute()> _
    Public Sub AddSelectedRowProviderService()
        Dim service As ISelectedRowsProviderService = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aPassesDataSet)(userControlDataGridaPasses.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)

    End Sub

    ''' <summary>
    ''' Should be set before the control loads, because the Load handler reads the mode only once to
    ''' choose the double-click action; a later change only renames the title.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

#End Region  'IFilteredView Members

    ''' <summary>
    ''' In Select mode the title becomes the localized Select word followed by " aPasses "; any
    ''' other mode uses the Workwith word. The description copies the title, so message boxes share
    ''' the caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            smartPartInfo1.Title = String.Format("{0} aPasses ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aPasses ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

#Region " Form Events "

    ''' <summary>
    ''' Double-click either selects the row and closes the dialog (Select mode) or opens the current
    ''' row for update through DefaultAction. The grid refuses in-place delete, edit and add, so
    ''' changes go only through the controller, while filtering and multi-column header sorting stay
    ''' enabled.
    ''' </summary>
    Private Sub aPassesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            AddHandler Me.userControlDataGridaPasses.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridaPasses.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        userControlDataGridaPasses.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaPasses.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaPasses.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaPasses.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaPasses.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti


        FillData()
    End Sub
#End Region

#Region " Operations Actions "

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#End Region ' Operations Actions


    ''' <summary>
    ''' Reloads the grid through its Fill method and gives the resulting DataSet to the work item,
    ''' cast to the selection-list or work-with work item type according to the mode. A work item of
    ''' the other type makes DirectCast throw InvalidCastException, which is not caught here. Only
    ''' the library's own exception is caught and shown as an information message.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData

        Try
            Dim tempFillMethod As String = m_FillByMethod
            userControlDataGridaPasses.FillMethod = "Fill"
            userControlDataGridaPasses.Fill()
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                DirectCast(m_Controller.WorkItem, aPassesSelectionListWorkItem).DataSet = userControlDataGridaPasses.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, aPassesWorkWithWorkItem).DataSet = userControlDataGridaPasses.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If (m_FillByRow.Table.Columns.Contains(fieldSuperTypeName)) Then
            Return m_FillByRow(fieldSuperTypeName) 'field
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Does nothing while the grid is still loading, or unless there is both an active row and an
    ''' active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If (userControlDataGridaPasses.DataGrid.GridLoading) Then Exit Sub

        If (Not Me.userControlDataGridaPasses.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaPasses.DataGrid.ActiveCell Is Nothing) Then

            DefaultAction()

        End If

    End Sub

    ''' <summary>
    ''' Follows the same guarded path as the Update command.
    ''' </summary>
    Private Sub DefaultAction()

        If (InValidState()) Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    Private Sub DataGrid_SetFocus()
        If (userControlDataGridaPasses.DataGrid.Rows.Count > 0 AndAlso userControlDataGridaPasses.DataGrid.Rows(0) IsNot Nothing) Then
            userControlDataGridaPasses.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Subscribes to the aPasses update topic; delivery on the user interface thread lets FillData
    ''' work with the grid controls.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aPasses", _
            Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#Region " Command Handlers "

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' Turns off page-by-page loading so that one FillData call brings in every row, then puts
        ' the previous setting back.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean = userControlDataGridaPasses.DataGrid.FillByPage

            userControlDataGridaPasses.DataGrid.FillByPage = False
            FillData()

            userControlDataGridaPasses.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The empty branch makes the command a no-op while the work item is inactive.
        If m_Controller.WorkItem.Status <> WorkItemStatus.Active Then
        Else
            FillData()

        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status <> WorkItemStatus.Active Then
        Else
            ' Needs no current row; the fill row may be Nothing when no parent row was assigned.
            Me.m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If (InValidState()) Then

            Me.m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)

        If (InValidState()) Then
            Me.m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As EventArgs)

        If (InValidState()) Then
            Me.m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If (InValidState()) Then
            Me.m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Asks for an .xls path, exports the grid to that file, then opens it with the program the
        ' shell associates with the file. Cancelling the dialog exports nothing.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            Using saveDlg As New SaveFileDialog
            saveDlg.DefaultExt = "xls"
            saveDlg.Filter = "Excel file (*.xls)|*.xls"

            If saveDlg.ShowDialog() = DialogResult.OK Then

                Using exporter As New UltraGridExcelExporter
                exporter.Export(userControlDataGridaPasses.DataGrid, saveDlg.FileName)
                End Using

                System.Diagnostics.Process.Start(saveDlg.FileName)

            End If
            End Using
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Ties the preview dialog to the grid print document on first use only; later calls reuse
        ' it. This setup runs even when the work item is inactive, but the preview is shown only
        ' when it is active.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The double negation means the work item is active. The stored row is Nothing if no row
        ' is current. Setting the parent form's DialogResult to OK closes the modal dialog, and
        ' the caller then reads SelectedRow.
        If (Not (Me.m_Controller.WorkItem.Status <> WorkItemStatus.Active)) Then

            m_RowSelected = CurrentDataRow
            MyBase.ParentForm.DialogResult = DialogResult.OK

        End If
    End Sub


#End Region  'Command Handlers

#Region " Private methods "

    ''' <summary>
    ''' Passes only non-null rows, so when no row is current the controller keeps the previous row.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)

        If Not (CurrentDataRow Is Nothing) Then
            m_Controller.CurrentRow = CurrentDataRow
        End If

    End Sub


    ''' <summary>
    ''' True when the work item is active and a current row exists; every row-based command checks
    ''' this first.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
    End Function

    ''' <summary>
    ''' The grid index is applied to the DataView, so it counts positions in the view's order, not
    ''' the table's. An index of -1 means no current row and yields Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If (userControlDataGridaPasses.DataGrid.CurrentRowIndex = -1) Then
                Return Nothing
            Else
                Return userControlDataGridaPasses.DataView(userControlDataGridaPasses.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region  ' Private methods



End Class
End Namespace
