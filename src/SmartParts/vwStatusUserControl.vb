' Shows status records in a grid filtered by one strStatus value, either for browsing or for
' picking a single row in a modal dialog. The caller sets WorkWithMode and optionally FillByRow
' before the control loads. On load, the control wires double-click for the current mode, makes
' the grid read-only and copies any preset strStatus from FillByRow. When that preset is present,
' it fills the grid automatically. FillData queries through the embedded grid control and hands
' the resulting DataSet to the controller's work item, cast according to the mode. The toolbar
' command handlers act only while that work item is Active, and they rely on the injected
' controller being present.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Printing


Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class vwStatusUserControl
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
        Implements IFilteredView

#Region "Module Level Focus Objects"

        Dim m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Row chosen by SelectHandler and exposed through SelectedRow. It stays Nothing until a
        ''' selection is made.
        ''' </summary>
        Dim m_RowSelected As DataRow
        Dim m_FillByMethod As String = ""
        ''' <summary>
        ''' Row carrying preset filter values. LoadDefault reads its strStatus column when that
        ''' column exists.
        ''' </summary>
        Dim m_FillByRow As DataRow
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

#End Region

        Public Sub New()
            InitializeComponent()
            ' Title and description start from resource text joined with the view description.
            ' SetSmartPartInfoInformation replaces both once the mode or the filter row is
            ' assigned.
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
                    Deklarit.Resources.Resources.Providerfor & " " & StringResources.vwStatusDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.vwStatusDescription)
            Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            Me.infoProvider.Items.Add(Me.smartPartInfo1)

            AddHandler userControlDataGridvwStatus.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            Me.Localize()
        End Sub

        Private Sub Localize()
            label1strStatus.Text = StringResources.vwStatusstrStatusParameter

        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
#Region " Controllers"
        Dim m_Controller As NetAdvantage.Controllers.xStatusController
        ''' <summary>
        ''' CreateNew has ObjectBuilder construct and inject a fresh controller when the view is
        ''' built. AddSelectedRowProviderService and every command handler dereference m_Controller,
        ''' so they depend on this injection.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.xStatusController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xStatusController)
                m_Controller = Value
            End Set
        End Property
#End Region

#Region " Work Item Creation Strategy "

        ''' <summary>
        ''' Runs after build-up, when the controller already exists. It registers a service over
        ''' this grid under the ISelectedRowsProviderService type, so other parts of the work item
        ''' can ask for its selected rows typed against vwStatusDataSet.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Sub AddSelectedRowProviderService()
            Dim ultraGridSelectedRowsProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwStatusDataSet)(userControlDataGridvwStatus.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), ultraGridSelectedRowsProviderService)
        End Sub

#End Region

        ''' <summary>
        ''' Assigning the mode refreshes the title at once, so the title matches the mode even
        ''' before load.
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

        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                ' The title only depends on the mode, but setting the row recomputes it as well.
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        Private Sub SetSmartPartInfoInformation()
            ' Both branches produce the same text shape, the Select or Workwith resource followed
            ' by " xStatus ". The description is then copied from the title, so the two always
            ' match.
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                Me.smartPartInfo1.Title = String.Format("{0} xStatus ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} xStatus ", Deklarit.Resources.Resources.Workwith)
            End If
            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' Set to True by LoadDefault only when the filter row supplies a non-null strStatus.
        ''' Nothing here sets it back to False.
        ''' </summary>
        Dim parameterSeted As Boolean

        Private Sub vwStatusUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            ' In Select mode a double-click behaves like the Select command and closes the dialog
            ' with that row.
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                ' This fires only for a double-click on a row, and selects the
                ' current row.
                AddHandler Me.userControlDataGridvwStatus.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler Me.userControlDataGridvwStatus.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' These settings make the grid read-only, with no delete, edit or add-new. Row
            ' filtering, Outlook-style grouping and single-column header sorting stay available.
            Me.userControlDataGridvwStatus.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            Me.userControlDataGridvwStatus.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            Me.userControlDataGridvwStatus.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            Me.userControlDataGridvwStatus.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            Me.userControlDataGridvwStatus.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridvwStatus.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
            LoadDefault()

            ' Only a preset parameter triggers an automatic, paged fill. Otherwise the grid stays
            ' empty until Refresh or FillAll.
            If (parameterSeted = True) Then
                Me.userControlDataGridvwStatus.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub

        Private Sub LoadDefault()
            Me.textstrStatus.Text = ""
            If Not m_FillByRow Is Nothing Then
                ' The builder collects ",value " pieces, and Substring(1) strips the leading
                ' comma. With a strStatus of "Open", the builder holds ",Open " and the caption
                ' ends with "Open ".
                Dim Sb As New System.Text.StringBuilder(255)

                ' A missing column or a DBNull value leaves the text box empty and the prompt
                ' visible, and parameterSeted stays as it was.
                If m_FillByRow.Table.Columns.Contains(("strStatus")) AndAlso Not m_FillByRow("strStatus") Is System.DBNull.Value Then
                    ' Passes the column's data type so SetValue can convert the string for the
                    ' editor.
                    FormHelperClass.SetValue(Me.textstrStatus, m_FillByRow("strStatus").ToString, m_FillByRow.Table.Columns("strStatus").DataType)
                    parameterSeted = True
                    ' The value is fixed by the caller, so the input and its label are hidden.
                    Me.textstrStatus.Visible = False
                    Me.label1strStatus.Visible = False

                    Sb.Append("," & m_FillByRow("strStatus").ToString & " ")
                End If

                If (parameterSeted = True) Then
                    If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                        Me.Text = Deklarit.Resources.Resources.Select & "vwStatus " & Deklarit.Resources.Resources.For & " " & (Sb.ToString.Substring(1))
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "vwStatus " & Deklarit.Resources.Resources.For & " " & (Sb.ToString.Substring(1))
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try

                ' The query uses whatever the text box holds, which is an empty string when there
                ' is no preset and nothing has been typed.
                Me.userControlDataGridvwStatus.ParameterstrStatus = Me.textstrStatus.Text

                Me.userControlDataGridvwStatus.Fill()
                ' The DataSet is published to the mode's work item type. DirectCast throws
                ' InvalidCastException if the work item is of the other type. Only
                ' Deklarit.Exception is caught and shown; other exceptions propagate to the
                ' caller.
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    DirectCast(Me.m_Controller.WorkItem, WorkItems.xStatusSelectionListWorkItem).DataSet = Me.userControlDataGridvwStatus.DataView.Table.DataSet
                Else
                    DirectCast(Me.m_Controller.WorkItem, WorkItems.vwStatusWorkWithWorkItem).DataSet = Me.userControlDataGridvwStatus.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub


        Private Sub ShowMessage(ByVal msg As String)
            ' Uses the current description as the caption, so the box reads as Select or Workwith
            ' to match the mode.
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Selecting all on entry lets the first keystroke replace the whole value.
            Dim x As UltraNumericEditor = CType(sender, UltraNumericEditor)
            x.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a detached row from the GetParameterDataTable schema holding the current text.
        ''' The row is never added to its table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dt As DataTable
            Dim row As DataRow
            dt = GetParameterDataTable()
            row = dt.NewRow()

            row("strStatus") = Me.textstrStatus.Text

            Return row
        End Function

        ''' <summary>
        ''' Shared, so the parameter schema, a table named Parameters with one String column
        ''' strStatus, can be obtained without an instance.
        ''' </summary>
        Shared Function GetParameterDataTable() As DataTable
            Dim dt As New DataTable(("Parameters"))
            Dim col As DataColumn

            col = New DataColumn(("strStatus"), GetType(String))
            dt.Columns.Add(col)

            Return dt
        End Function

        Private Sub DataGrid_DoubleClickRow( _
             ByVal sender As Object, _
             ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()

        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activates the first row only when at least one row exists.
            If Me.userControlDataGridvwStatus.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwStatus.DataGrid.Rows(0) Is Nothing Then

                Me.userControlDataGridvwStatus.DataGrid.Rows(0).Activate()
            End If
        End Sub

#Region " Event Handlers "
        ''' <summary>
        ''' Event-driven refill that reuses the current strStatus text.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

#Region " Toolbar Handlers "


        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' Paging is switched off for this one fill and the previous setting is restored
                ' afterward. For example, True becomes False during FillData and goes back to
                ' True. An exception other than Deklarit.Exception would skip the restore.
                Dim bFillAll As Boolean = Me.userControlDataGridvwStatus.DataGrid.FillByPage
                Me.userControlDataGridvwStatus.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridvwStatus.DataGrid.FillByPage = bFillAll
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' Using disposes the dialog and the exporter even if the export throws.
                Using FileDialog As New SaveFileDialog
                FileDialog.DefaultExt = "xls"
                FileDialog.Filter = "Excel file (*.xls)|*.xls"
                ' Cancelling the dialog exports nothing and opens nothing.
                If (FileDialog.ShowDialog() = DialogResult.OK) Then

                    Using e1 As New UltraGridExcelExporter
                    e1.Export(Me.userControlDataGridvwStatus.DataGrid, FileDialog.FileName)
                    End Using

                    ' Opens the exported file with whatever application the shell associates with
                    ' .xls.
                    System.Diagnostics.Process.Start(FileDialog.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The first call attaches the grid print document and clears its names; later calls
            ' reuse that setup.
            If (IsNothing(ultraPrintPreviewDialog1.Document)) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If

            ' The preview setup above runs even when the work item is inactive; only showing the
            ' dialog is gated.
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

#End Region


        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' If no row is active, CurrentDataRow is Nothing, and the dialog still closes with
                ' OK while SelectedRow stays Nothing.
                m_RowSelected = Me.CurrentDataRow
                ' Setting DialogResult on a modally shown parent form closes it, after which the
                ' caller reads SelectedRow.
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

#End Region

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not (Me.CurrentDataRow Is Nothing) Then
            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is Active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active) AndAlso _
            (Not Me.CurrentDataRow Is Nothing)
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A value of -1 means the grid has no current row.
                If (Me.userControlDataGridvwStatus.DataGrid.CurrentRowIndex = -1) Then
                    Return Nothing
                Else
                    ' The index is applied to the DataView, so it is a position in the view's
                    ' current order, not in the underlying table.
                    Return Me.userControlDataGridvwStatus.DataView(Me.userControlDataGridvwStatus.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

    End Class
End Namespace
