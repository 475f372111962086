' A Composite UI smart part that lists attachment records in an Infragistics grid, filtered by one
' integer attachment ID, and lets the user either browse them or pick one. The host sets
' WorkWithMode, FillMethod and FillByRow through IFilteredView. These must be set before the
' control loads, because the Load handler reads them to choose the double-click action and, when
' FillByRow carries an ID, to fill the grid at once. FillData pushes the ID into the grid control,
' fills it, and hands the resulting DataSet to the controller's work item, whose type depends on
' the mode. The command handlers act only while that work item is Active, and Select stores the
' current row for SelectedRow before closing the parent form with OK.
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services

Namespace SmartParts
<SmartPart()> _
Partial Public Class vwAttachmentUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView

    ''' <summary>
    ''' Title and description shown by the workspace; SetSmartPartInfoInformation rewrites both
    ''' whenever the mode or FillByRow is assigned.
    ''' </summary>
    Private smartPartInfo1 As SmartPartInfo
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Stays Nothing until SelectHandler runs while the work item is Active; this is what
    ''' SelectedRow hands back to the caller.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Row supplied by the caller; if it has a non-null intAttachmentID, LoadDefault uses that
    ''' value as a fixed filter.
    ''' </summary>
    Private m_FillByRow As DataRow

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        smartPartInfo1 = New SmartPartInfo( _
            Deklarit.Resources.Resources.Providerfor + " " + _
            StringResources.vwAttachmentDescription, _
            Deklarit.Resources.Resources.WorkWithTitle + " " + _
            StringResources.vwAttachmentDescription)
        ' GetSmartPartInfo delegates to this provider, so the single info object added here
        ' answers matching type requests.
        Me.infoProvider = New SmartPartInfoProvider
        Me.infoProvider.Items.Add(smartPartInfo1)
        AddHandler userControlDataGridvwAttachment.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

        Localize()

    End Sub
    Private Sub Localize()
        label1intAttachmentID.Text = StringResources.vwAttachmentintAttachmentIDParameter

    End Sub
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.xAttachmentController
    ''' <summary>
    ''' True only after LoadDefault took an ID from FillByRow; it makes the Load handler fill
    ''' immediately instead of waiting for a Refresh command.
    ''' </summary>
    Private parameterSeted As Boolean
    ''' <summary>
    ''' ObjectBuilder creates and injects a new controller when this control is built up.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.xAttachmentController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xAttachmentController)
            Me.m_Controller = Value
        End Set
    End Property
    ''' <summary>
    ''' Runs after injection, so m_Controller is already set; it registers a service that exposes
    ''' this grid's selected rows to the controller's work item.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim SelectedRowProviderService As New UltraGridSelectedRowsProviderService( _
        Of ValtatiaGeneric.vwAttachmentDataSet)(Me.userControlDataGridvwAttachment.DataGrid)
        Me.m_Controller.WorkItem.Services.Add( _
            GetType(ISelectedRowsProviderService), SelectedRowProviderService)
    End Sub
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
    Private Sub SetSmartPartInfoInformation()
        ' Select mode yields the localized Select word followed by " xAttachment ", and any other
        ' mode uses the Workwith word; the description below simply copies the title.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xAttachment ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xAttachment ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub vwAttachmentUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' If Launch case is Select than Add DoubleClickRow Event in order to select current row
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' Double-click picks a row only in Select mode; otherwise it goes to the browse
            ' handler.
            AddHandler userControlDataGridvwAttachment.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridvwAttachment.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        ' The grid is read-only (no delete, edit or add) but allows row filtering, group-by and
        ' single-column sorting.
        userControlDataGridvwAttachment.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridvwAttachment.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridvwAttachment.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridvwAttachment.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridvwAttachment.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        userControlDataGridvwAttachment.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        ' LoadDefault must run before the check below, because it is the only place that sets
        ' parameterSeted.
        LoadDefault()
        'Fill the data immediately when the parameter is set by the caller.
        If parameterSeted Then
            ' Only the automatic fill at load sets FillByPage; FillAll switches it off just for
            ' its own fill.
            userControlDataGridvwAttachment.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub
    Private Sub LoadDefault()
        ' Defaults to 0, so FillData always has an integer to parse even when no row was supplied.
        textintAttachmentID.Text = "0"
        If Not m_FillByRow Is Nothing Then
            Dim params As String = ""
            ' The column must exist and the value must not be DBNull; otherwise the editor keeps 0
            ' and stays visible for the user to type an ID.
            If m_FillByRow.Table.Columns.Contains("intAttachmentID") AndAlso Not m_FillByRow("intAttachmentID") Is DBNull.Value Then
                FormHelperClass.SetValue(textintAttachmentID, m_FillByRow("intAttachmentID").ToString(), m_FillByRow.Table.Columns("intAttachmentID").DataType)
                parameterSeted = True
                ' The editor and label are hidden because the caller has fixed the filter value.
                textintAttachmentID.Visible = False
                label1intAttachmentID.Visible = False
                ' Each value is prefixed with a comma and Substring(1) strips the first one, so ID
                ' 42 gives ",42 " and the title ends in "42 ".
                params += "," & m_FillByRow("intAttachmentID").ToString & " "
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "vwAttachment " & Deklarit.Resources.Resources.For & " " & params.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "vwAttachment " & Deklarit.Resources.Resources.For & " " & params.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' Parsing uses the current culture. Only Deklarit.Exception is caught below; it is
            ' shown in a message box and the work item's DataSet is not replaced.
            userControlDataGridvwAttachment.ParameterintAttachmentID = Int32.Parse(textintAttachmentID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
            userControlDataGridvwAttachment.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item must be of the type matching the mode, or the CType cast throws.
                CType(m_Controller.WorkItem, WorkItems.xAttachmentSelectionListWorkItem).DataSet = userControlDataGridvwAttachment.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.vwAttachmentWorkWithWorkItem).DataSet = userControlDataGridvwAttachment.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
            Exit Sub
        End Try
    End Sub
    Private Sub ShowMessage(ByVal msg As String)
        ' The caption reuses the smart part description, so messages carry the same title as the
        ' view.
        System.Windows.Forms.MessageBox.Show( _
                msg, _
                smartPartInfo1.Description, _
                System.Windows.Forms.MessageBoxButtons.OK, _
                System.Windows.Forms.MessageBoxIcon.Information _
             )
    End Sub
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' DirectCast requires the sender to be an UltraNumericEditor; selecting all on entry lets
        ' typing replace the whole value.
        Dim numeric As UltraNumericEditor = DirectCast(sender, UltraNumericEditor)
        numeric.SelectAll()
    End Sub
    ''' <summary>
    ''' Builds one detached row with the parameter schema; the row is never added to the table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dt As DataTable = GetParameterDataTable()
        Dim row As DataRow = dt.NewRow()

        row.Item("intAttachmentID") = Int32.Parse(textintAttachmentID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
        Return row
    End Function
    ''' <summary>
    ''' Shared, so callers can get the parameter schema without an instance: a single Int32 column
    ''' named intAttachmentID, which GetParameterRow fills.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dt As New DataTable("Parameters")
        Dim column As DataColumn

        column = New DataColumn("intAttachmentID", GetType(Int32))
        dt.Columns.Add(column)
        Return dt
    End Function
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
    End Sub
    Private Sub DefaultAction()
    End Sub
    Private Sub DataGrid_SetFocus()
        ' Activates the first row when there is one; an empty grid is left with no active row.
        If Me.userControlDataGridvwAttachment.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwAttachment.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridvwAttachment.DataGrid.Rows(0).Activate()
        End If
    End Sub
    ''' <summary>
    ''' Its signature matches a component event, so it can be subscribed to refill the grid after
    ''' outside changes.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Every command handler ignores the command unless the work item is Active.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The setting is saved and restored so that FillAll loads everything once without
            ' changing how later Refresh commands fill.
            Dim saveFillByPage As Boolean = userControlDataGridvwAttachment.DataGrid.FillByPage
            userControlDataGridvwAttachment.DataGrid.FillByPage = False
            FillData()
            userControlDataGridvwAttachment.DataGrid.FillByPage = saveFillByPage
        End If
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub
    <LocalCommandHandlerAttribute("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Using disposes the dialog, and the exporter is disposed before the exported file is
            ' opened.
            Using fd As New SaveFileDialog
            fd.DefaultExt = "xls"
            fd.Filter = "Excel file (*.xls)|*.xls"
            If fd.ShowDialog = DialogResult.OK Then
                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                exporter.Export(userControlDataGridvwAttachment.DataGrid, fd.FileName)
                End Using
                ' Process.Start on a file path opens it with whatever application is associated
                ' with .xls.
                Process.Start(fd.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview is wired to the grid print document only on the first Print; later calls
        ' reuse that setup.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            'Prepare the grid for printing
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandlerAttribute("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on a modally shown parent form closes it, and the caller then
            ' reads SelectedRow.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is Active and the grid has a current row.
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            'Return the DataRow based on the UltraGrid current position
            If userControlDataGridvwAttachment.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The grid index is applied to the DataView, and .Row returns the underlying
                ' DataRow rather than the view wrapper.
                Return userControlDataGridvwAttachment.DataView.Item(userControlDataGridvwAttachment.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


End Class
End Namespace
