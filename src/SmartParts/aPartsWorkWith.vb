' Lists aParts rows in a grid and serves either as a browse ("work with") view or as a selection
' list, depending on the WorkWithMode its host sets. The host sets WorkWithMode, FillMethod and
' FillByRow, then aPartsWorkWith_Load wires the double-click action for that mode, makes the grid
' read-only and calls FillData. FillData picks a filtered or plain fill and hands the loaded
' DataSet to the controller's work item. Toolbar commands reach the local command handlers, which
' check that the work item is active and pass the grid's current row to the controller. In
' selection mode, the chosen row is kept in SelectedRow and the parent form is closed with OK.
Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Common
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports System.Data
Imports ValtatiaGeneric

Namespace SmartParts
<SmartPart()> _
Public Class aPartsWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Holds the smart part's title and description; ShowMessage reuses the description as its
    ''' message box caption.
    ''' </summary>
    Private smartPartInfo1 As SmartPartInfo
    'Smart part info provider
    Private infoProvider As SmartPartInfoProvider

#End Region

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Title and description start as the same formatted text; SetSmartPartInfoInformation
        ' overwrites both once WorkWithMode or FillByRow is set.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aPartsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aPartsDescription))
        infoProvider = New SmartPartInfoProvider()
        'We add our smart part tooltip
        infoProvider.Items.Add(smartPartInfo1)
        ' Attached in the constructor, so the controller's CurrentRow follows row activation from
        ' the start; the double-click handler waits until load because it depends on the mode.
        AddHandler userControlDataGridaParts.Datagrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub

    ''' <summary>
    ''' Answers from infoProvider, whose only item added here is smartPartInfo1.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#Region "Presenter"

    Private m_Controller As aPartsWorkWithController
    ''' <summary>
    ''' CreateNew makes ObjectBuilder build and inject a new controller; every handler dereferences
    ''' m_Controller.WorkItem, so the control works only after build-up.
    ''' </summary>
    <CreateNew()> Public Property Controller() As aPartsWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aPartsWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after injection, so m_Controller is already set; it registers the grid as the work
    ''' item's ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        'First we create the service
        Dim provider As New UltraGridSelectedRowsProviderService(Of aPartsDataSet)(userControlDataGridaParts.DataGrid)
        'Then we add the service to the workitem
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), provider)
    End Sub


#End Region

#Region " Properties "

    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Besides retitling the smart part, the mode decides the double-click wiring at load and which
    ''' work item type FillData casts to, so it must be set before load.
    ''' </summary>
    WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Private m_RowSelected As DataRow
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The empty default matches no case in FillData, which then falls through to a plain "Fill".
    ''' </summary>
    Private m_FillByMethod As String = ""
    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Private m_FillByRow As DataRow
    ''' <summary>
    ''' The source of filter values; it must not be Nothing and must hold the key column whenever
    ''' FillMethod names a filtered fill.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' The title depends only on the mode; in Select mode it is the localized Select text followed
    ''' by " aParts ", otherwise the Workwith text.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aParts ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aParts ", Deklarit.Resources.Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

#End Region

    ''' <summary>
    ''' In Select mode a double-click goes through Select_Click to SelectHandler and closes the
    ''' dialog; otherwise it goes to DataGrid_DoubleClickRow and opens the row for update.
    ''' </summary>
    Private Sub aPartsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'We associate depending on the workwithmode the doubleclick, with the default actio of the form
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridaParts.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridaParts.Datagrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        'Customs properties of the grid
        userControlDataGridaParts.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        ' Together with AllowDelete above, these stop in-place deletes, edits and new rows, so all
        ' changes go through the controller commands.
        userControlDataGridaParts.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaParts.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaParts.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaParts.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle


        FillData()

    End Sub

#Region " Data Related Functions "

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    'Filldata is the Sub designed to fill the Dataset
    'with the information that we want in our window:
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        ' Only Deklarit.Exception is caught and shown in a message box; any other exception,
        ' including a failed cast below, reaches the caller.
        Try
            'Here we check which kind of fill we want
            Select Case m_FillByMethod
                ' These strings must match the value written to FillMethod exactly; any other
                ' value, including the empty default, loads every row.
                Case "FillByMeasureUnitID"
                    FillFillByMeasureUnitID()
                Case "FillByPartCategoryID"
                    FillFillByPartCategoryID()
                Case Else
                    'If we select Normal load
                    userControlDataGridaParts.FillMethod = "Fill"
            End Select
            'We load the user datagrid
            userControlDataGridaParts.Fill()
            'Then we update the dataset on the workitem
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item must be an aPartsSelectionListWorkItem in Select mode and an
                ' aPartsWorkWithWorkItem otherwise, or CType throws InvalidCastException.
                CType(m_Controller.WorkItem, WorkItems.aPartsSelectionListWorkItem).DataSet = userControlDataGridaParts.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.aPartsWorkWithWorkItem).DataSet = userControlDataGridaParts.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the grid's filter method and key from FillByRow, then builds a caption. For a
    ''' MeasureUnitID of 7, strTitle becomes ",7 " and Substring(1) drops the leading comma, so the
    ''' caption ends with the For text, a space and "7 ". Me.Text changes only when
    ''' FormHelperClass.GetDescription returns an empty string for the row.
    ''' </summary>
    Private Sub FillFillByMeasureUnitID()
        Dim strTitle As String = ""
        userControlDataGridaParts.FillMethod = "FillByMeasureUnitID"
        'HERE Compose the Filters and TITLE
        userControlDataGridaParts.FillByMeasureUnitIDMeasureUnitID = CLng(GetValueFromRow("MeasureUnitID", "MeasureUnitID"))
        strTitle += "," & userControlDataGridaParts.FillByMeasureUnitIDMeasureUnitID.ToString() & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aParts " & Deklarit.Resources.Resources.For & " " & strTitle.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aParts " & Deklarit.Resources.Resources.For & " " & strTitle.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as FillFillByMeasureUnitID, using the PartCategoryID column and
    ''' filter instead.
    ''' </summary>
    Private Sub FillFillByPartCategoryID()
        Dim strTitle As String = ""
        userControlDataGridaParts.FillMethod = "FillByPartCategoryID"
        'HERE Compose the Filters and TITLE
        userControlDataGridaParts.FillByPartCategoryIDPartCategoryID = CLng(GetValueFromRow("PartCategoryID", "PartCategoryID"))
        strTitle += "," & userControlDataGridaParts.FillByPartCategoryIDPartCategoryID.ToString() & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aParts " & Deklarit.Resources.Resources.For & " " & strTitle.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aParts " & Deklarit.Resources.Resources.For & " " & strTitle.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName and falls back to fieldName. Both callers pass
    ''' the same name twice, so a missing column makes the fallback throw ArgumentException.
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

#End Region

#Region " Event Handlers "

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Ignores double-clicks while the grid is loading, and when there is no active row or no
        ' active cell.
        If userControlDataGridaParts.Datagrid.GridLoading Then
            'Nothing
        ElseIf userControlDataGridaParts.Datagrid.ActiveRow Is Nothing OrElse userControlDataGridaParts.Datagrid.ActiveCell Is Nothing Then
            'Nothing
        Else
            'Edit selected item
            DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' Applies the same guard as UpdateHandler, so a double-click edits only when the work item is
    ''' active and a row is current.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activates the first row only when the grid has rows, which makes it the current row for
    ''' commands.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridaParts.Datagrid.Rows.Count > 0 AndAlso userControlDataGridaParts.Datagrid.Rows(0) IsNot Nothing Then
            userControlDataGridaParts.Datagrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' The event broker calls this on the UI thread; the refill reuses the current fill method and
    ''' row, so a filtered view stays filtered.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aParts", Thread:=ThreadOption.UserInterface)> Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    ' Command allways must have access to the contained controls of where they are allocated so the handler is in the smartpart class
    <LocalCommandHandler("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        'Just in case somebody click twice the toolbar item
        If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Exit Sub
        End If
        ' Paged fill is turned off for one FillData so that all rows load, then the previous
        ' setting is restored for later refreshes.
        Dim CurrentValueToKeep As Boolean = userControlDataGridaParts.DataGrid.FillByPage
        userControlDataGridaParts.DataGrid.FillByPage = False
        FillData()
        userControlDataGridaParts.DataGrid.FillByPage = CurrentValueToKeep
    End Sub

    <LocalCommandHandler("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The same status check as the other commands; refreshing stops once the work item is no
        ' longer active.
        If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Exit Sub
        End If
        FillData()
    End Sub

    <LocalCommandHandler("Insert")> Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        'Just in case somebody click twice the toolbar item
        If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Exit Sub
        End If
        ' Passes the filter row rather than the grid selection, so Insert needs no current row and
        ' works on an empty grid.
        m_Controller.Insert(m_FillByRow)
    End Sub

    <LocalCommandHandler("Update")> Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' We send to the controller de current edited row
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' We Send to the controller de current delete row
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' We send to the controller de current selected row
            m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Exports the grid's contents to the chosen .xls file, then Process.Start opens it with
        ' the program the shell associates with that extension.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Using excelFile As New SaveFileDialog
            excelFile.DefaultExt = "xls"
            excelFile.Filter = "Excel file (*.xls)|*.xls"
            If excelFile.ShowDialog = DialogResult.OK Then
                Using excelExport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExport.Export(userControlDataGridaParts.DataGrid, excelFile.FileName)
                End Using
                Process.Start(excelFile.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Wires the preview dialog to the grid print document on the first Print only; later calls
        ' reuse that setup.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Stores the current row for the host to read through SelectedRow. Setting DialogResult
        ' closes the parent form when it is shown modally; if no row is current, SelectedRow is
        ' Nothing but the result is still OK.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub


    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping Nothing leaves the controller holding the last row that was current.
        If CurrentDataRow IsNot Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

#End Region

#Region " Private Helper functions "
    ''' <summary>
    ''' Reads "in valid state": true only when the work item is active and the grid has a current
    ''' row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no current row. Any other index is read against the
            ' DataView, so index 2 returns the third row in the view's current order.
            If userControlDataGridaParts.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridaParts.DataView(userControlDataGridaParts.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

End Class
End Namespace
