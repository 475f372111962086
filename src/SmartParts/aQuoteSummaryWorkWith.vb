' Shows aQuoteSummary rows in a read-only grid and turns list commands into calls on its
' controller or into a reload of the grid. WorkWithMode, FillMethod and FillByRow are meant to be
' set before the control loads. Load then wires the double-click action and calls FillData, which
' chooses between loading all rows and loading rows filtered by the JobID taken from FillByRow,
' and then hands the loaded DataSet to the work item. Row activation keeps the controller's
' CurrentRow in step with the grid. Row commands act only while the work item is Active and a
' current row exists.
Imports System
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports Entities = ValtatiaGeneric
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Namespace SmartParts
''' <summary>
''' The smart part's title and description are kept in smartPartInfo1 and handed out through
''' infoProvider. Selection mode records the chosen row for the caller through SelectedRow.
''' </summary>
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class aQuoteSummaryWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Its Description doubles as the caption of every message box the control shows.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler and read back through SelectedRow; it stays Nothing until a row is
    ''' selected.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' An empty or unrecognised name makes FillData use the plain "Fill" method.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Supplies the JobID filter value and is also passed to the controller on Insert; it must be
    ''' set when the fill method is "FillByJobID".
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As Controllers.aQuoteSummaryWorkWithController

    Public Sub New()
        MyBase.New()
        InitializeComponent()


        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
           String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuoteSummaryDescription), _
           String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuoteSummaryDescription))
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        ' AfterRowActivate is attached here whatever the mode, while the mode-dependent
        ' double-click handler waits for Load.
        AddHandler userControlDataGridaQuoteSummary.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' ObjectBuilder injects a newly created controller here when the control is built up.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As Controllers.aQuoteSummaryWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aQuoteSummaryWorkWithController)
            m_Controller = Value
        End Set
    End Property


    ''' <summary>
    ''' Runs after build-up, so m_Controller is already injected; it registers a selected-rows
    ''' provider over this grid in the work item's services.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim srs As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of Entities.aQuoteSummaryDataSet)(userControlDataGridaQuoteSummary.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), srs)
    End Sub


    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            ' Recomputes the title so it reads Select or Workwith to match the new mode.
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

    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' The title carries a trailing space, and the Description is set to the same text.
            smartPartInfo1.Title = String.Format("{0} aQuoteSummary ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aQuoteSummary ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub aQuoteSummaryWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The double-click handler is attached in Load, so WorkWithMode must be set before the
        ' control loads. In Selection mode a double-click on a row selects; in other
        ' modes it opens the current row for update.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridaQuoteSummary.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridaQuoteSummary.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' The grid is made read-only, with no delete, edit or add-new; changes go through the
        ' command handlers, while filtering and single-column sorting stay allowed.
        userControlDataGridaQuoteSummary.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaQuoteSummary.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaQuoteSummary.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaQuoteSummary.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaQuoteSummary.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' The fill runs after the double-click handler is chosen, so rows are never loaded without
        ' a double-click action.
        FillData()
    End Sub

    ''' <summary>
    ''' Adapts the grid's DoubleClickRow signature to SelectHandler.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            ' Only "FillByJobID" is recognised; any other name, including the empty default, falls
            ' back to "Fill". In both cases userControlDataGridaQuoteSummary.Fill() does the
            ' actual load.
            Select Case m_FillByMethod
                Case "FillByJobID"
                    FillFillByJobID()
                Case Else
                    userControlDataGridaQuoteSummary.FillMethod = "Fill"
            End Select
            userControlDataGridaQuoteSummary.Fill()
            ' The work item is cast to the selection-list type in Select mode and to the work-with
            ' type otherwise, so the mode must match the kind of work item that hosts the control.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(CType(m_Controller.WorkItem, WorkItems.aQuoteSummarySelectionListWorkItem), WorkItems.aQuoteSummarySelectionListWorkItem).DataSet = userControlDataGridaQuoteSummary.DataView.Table.DataSet
            Else
                CType(CType(m_Controller.WorkItem, WorkItems.aQuoteSummaryWorkWithWorkItem), WorkItems.aQuoteSummaryWorkWithWorkItem).DataSet = userControlDataGridaQuoteSummary.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub FillFillByJobID()
        Dim strFilterCriteria As String = ""
        userControlDataGridaQuoteSummary.FillMethod = "FillByJobID"
        ' CLng fails on a DBNull or non-numeric JobID, so the filter row must hold a numeric
        ' value.
        userControlDataGridaQuoteSummary.FillByJobIDJobID = CLng(GetValueFromRow("JobID", "JobID"))
        ' Each criterion is prefixed with a comma that Substring(1) strips later; for JobID 42 the
        ' string ",42 " becomes "42 " in the caption.
        strFilterCriteria = strFilterCriteria & "," & userControlDataGridaQuoteSummary.FillByJobIDJobID.ToString & " "

        ' The caption names the filter value only when the filter row has no description of its
        ' own.
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aQuoteSummary " & Deklarit.Resources.Resources.For & " " & strFilterCriteria.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aQuoteSummary " & Deklarit.Resources.Resources.For & " " & strFilterCriteria.Substring(1)
            End If
        End If
    End Sub

#Region "Auxiliary Methods"
    ''' <summary>
    ''' Prefers the super-type column name and falls back to the plain field name. Here both are
    ''' "JobID", and the DataRow indexer throws if the column is absent.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Ignores double-clicks that arrive while the grid is still loading.
        If userControlDataGridaQuoteSummary.DataGrid.GridLoading Then
            Return
        End If
        ' The update opens only when both an active row and an active cell exist.
        If Not (userControlDataGridaQuoteSummary.DataGrid.ActiveRow Is Nothing) AndAlso Not (userControlDataGridaQuoteSummary.DataGrid.ActiveCell Is Nothing) Then
            DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' Same guard and call as UpdateHandler, used as the double-click action outside Select mode.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activates the first row when the grid has any rows, which in turn fires AfterRowActivate.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridaQuoteSummary.DataGrid.Rows.Count > 0 Then
            If Not (userControlDataGridaQuoteSummary.DataGrid.Rows(0) Is Nothing) Then
                userControlDataGridaQuoteSummary.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub

#End Region


#Region "Command Handlers"
    ''' <summary>
    ''' Reloads the grid on the UI thread whenever an aQuoteSummary business component publishes
    ''' this update topic.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aQuoteSummary", _
        Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Paging is turned off only for this fill so all rows load, and the previous
            ' FillByPage setting is restored afterwards.
            Dim originalFillType As Boolean = userControlDataGridaQuoteSummary.DataGrid.FillByPage
            userControlDataGridaQuoteSummary.DataGrid.FillByPage = False
            FillData()
            userControlDataGridaQuoteSummary.DataGrid.FillByPage = originalFillType
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Passes the filter row (Nothing when none was set), so a new record is created in the
            ' context of the current filter.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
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
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Writes the grid as currently shown to the chosen .xls file; Process.Start then opens
            ' it with the application the shell associates with that extension.
            Using SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.DefaultExt = "xls"
            SaveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using ultraGridExcelExporter1 As New UltraGridExcelExporter()
                ultraGridExcelExporter1.Export(userControlDataGridaQuoteSummary.DataGrid, SaveFileDialog1.FileName)
                End Using
                System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
            End If
            End Using
        End If
    End Sub


    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview dialog is bound to the grid print document on first use; this happens even
        ' if the work item is not Active.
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

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' CurrentDataRow may be Nothing here, in which case SelectedRow reports no selection
            ' even though the dialog result is OK.
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on a modally shown parent form closes it, returning control to
            ' whoever opened the selection list.
            Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
#End Region

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' When activation yields no data row, the controller keeps its previous CurrentRow.
        If Not Me.CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is Active and a current row exists; it guards every row-level
    ''' command.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' The grid reports -1 when no row is current, which is treated as no selection.
            If userControlDataGridaQuoteSummary.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            ' The index is taken from the DataView rather than the underlying table, so it follows
            ' the view's sort and filter; index 2 gives the third row as shown.
            Return userControlDataGridaQuoteSummary.DataView(userControlDataGridaQuoteSummary.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

End Class
End Namespace
