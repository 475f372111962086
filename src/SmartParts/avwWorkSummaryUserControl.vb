' Shows avwWorkSummary rows in a read-only grid filtered by one job ID, either for browsing or as
' a selection list that hands a chosen row back to its caller. The host sets WorkWithMode,
' FillMethod and FillByRow through IFilteredView before the control loads. The load handler then
' wires double-click behavior, locks the grid against edits, takes the job ID from FillByRow, and
' fills the grid at once only when that ID was supplied. FillData parses the job ID box into the
' grid's parameter, fills the grid and passes the resulting DataSet to the controller's work item,
' whose type depends on the mode. The FillAll, Refresh, ExportExcel, Print and Select command
' handlers gate their main action on the work item being active, and SelectedRow exposes the row
' that Select captured.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Imports System.Globalization

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Deklarit.Resources

Namespace SmartParts
    ''' <summary>
    ''' WorkWith for avwWorkSummary
    ''' </summary>
    <SmartPart()> _
    Partial Public Class avwWorkSummaryUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView

#Region "Variables"

        ''' <summary>
        ''' Chooses between selection-list and work-with behavior. It is read by the title, by the
        ''' double-click wiring on load, by the caption built in LoadDefault, and by FillData to
        ''' pick the work item type to cast to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler and read through SelectedRow. It stays Nothing until a Select
        ''' runs while the work item is active.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Row from a calling record. LoadDefault copies its lngJobID value into the filter box
        ''' when the column exists and is not null; Nothing means no fixed filter.
        ''' </summary>
        Private m_FillByRow As DataRow

        ''' <summary>
        ''' Holds the same smartPartInfo1 instance that SetSmartPartInfoInformation later retitles,
        ''' so GetSmartPartInfo returns the updated title.
        ''' </summary>
        Private infoProvider As SmartPartInfoProvider

        'Controller
        Private m_Controller As Controllers.aWorkSummaryController

        ''' <summary>
        ''' Becomes True only when LoadDefault finds a non-null lngJobID in FillByRow. It gates the
        ''' automatic fill on load, so without a calling record the grid stays empty until a fill
        ''' command runs.
        ''' </summary>
        Private parameterSeted As Boolean

#End Region

#Region "Constructor"


        '''<summary>
        ''' Constructor
        '''</summary>
        Public Sub New()
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            ' Set Smartpart Information
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwWorkSummaryDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwWorkSummaryDescription)
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)



            ' Agregado dinámico de los Eventos de linkages (DataGrid).
            AddHandler Me.userControlDataGridavwWorkSummary.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            ' Replaces the designer text of the job ID label with the localized parameter caption.
            Localize()
        End Sub

#End Region

        Private Sub Localize()
            Me.label1lngJobID.Text = StringResources.avwWorkSummarylngJobIDParameter
        End Sub



        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            ' Delegates to the provider, which holds the single SmartPartInfo created in the
            ' constructor.
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
        ''' <summary>
        ''' Controller Property
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As Controllers.aWorkSummaryController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As Controllers.aWorkSummaryController)
                Me.m_Controller = Value
            End Set
        End Property

        ' Adds a service to provide access to the currently selected row in the Grid
        ' This service will be used by the parent workitem.
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            ' Runs after the builder finishes, so it relies on Controller already being injected;
            ' a missing controller would fail here. The service wraps this grid so the parent work
            ' item can read its selected rows as avwWorkSummaryDataSet data.
            Dim selectedRowProvider As New UltraGridSelectedRowsProviderService(Of avwWorkSummaryDataSet)(Me.userControlDataGridavwWorkSummary.DataGrid)
            Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowProvider)
        End Sub

        ''' <summary>
        ''' Workwith Mode Property 
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                ' Setting the mode immediately recomputes the title, so the host can set it before
                ' the control is shown.
                m_WorkWithMode = Value
                Me.SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Fill By Method Property 
        ''' </summary>
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Fill By Row Property 
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                ' The title is recomputed here as well, although it depends only on the mode.
                m_FillByRow = Value
                Me.SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Selected Row Property 
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Sets the SmartPartInfo title
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            ' In Select mode the title becomes the localized Select text followed by "
            ' aWorkSummary "; in any other mode it uses the Workwith text. The description is then
            ' copied from the title, and ShowMessage uses it as the message box caption.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aWorkSummary ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aWorkSummary ", Deklarit.Resources.Resources.Workwith)
            End If

            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub
        ''' <summary>
        ''' Sets the Forms parameters
        ''' </summary>
        Private Sub avwWorkSummaryUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' In Select mode a double-click goes through Select_Click to SelectHandler, which
            ' closes the parent dialog with OK. In any other mode it goes to
            ' DataGrid_DoubleClickRow.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In selection-list mode, a double-click on a row selects the current
                ' row and closes the dialog.
                AddHandler Me.userControlDataGridavwWorkSummary.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler Me.userControlDataGridavwWorkSummary.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If
            'Deny Grid ABM
            Me.userControlDataGridavwWorkSummary.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            ' Together these settings make the grid view-only: no delete, update or add-new. Row
            ' filtering, Outlook-style group-by and single-column header sorting stay enabled.
            Me.userControlDataGridavwWorkSummary.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwWorkSummary.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridavwWorkSummary.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridavwWorkSummary.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridavwWorkSummary.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' Must run before the check below, because LoadDefault is what sets parameterSeted.
            LoadDefault()

            If parameterSeted = True Then
                'Fill Grid Data
                Me.userControlDataGridavwWorkSummary.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub
        ''' <summary>
        ''' Set default values calling from a record
        ''' </summary>
        Private Sub LoadDefault()
            ' Resetting the box to "0" gives FillData's Long.Parse a value even without a calling
            ' record. In that case any later fill command filters by job ID 0.
            Me.textlngJobID.Text = "0"

            If Not (Me.m_FillByRow Is Nothing) Then

                Dim fillbyText As String = ""
                ' Both checks are needed: the column must exist and must not be null. Otherwise
                ' the box keeps "0", stays visible, and parameterSeted stays False.
                If Me.m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso Not (Me.m_FillByRow.Item("lngJobID") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textlngJobID, Me.m_FillByRow.Item("lngJobID").ToString, Me.m_FillByRow.Table.Columns("lngJobID").DataType)
                    Me.parameterSeted = True
                    ' The editor and its label are hidden because the calling record fixes the
                    ' filter.
                    Me.textlngJobID.Visible = False
                    Me.label1lngJobID.Visible = False
                    ' Each value is added with a leading comma that Substring(1) removes below.
                    ' For example, job ID 42 gives ",42 ", which becomes "42 " at the end of the
                    ' caption.
                    fillbyText += "," + Me.m_FillByRow.Item("lngJobID").ToString + " "
                End If

                If parameterSeted = True Then
                    If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select + "avwWorkSummary " + Deklarit.Resources.Resources.For + " " + fillbyText.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith + "avwWorkSummary " + Deklarit.Resources.Resources.For + " " + fillbyText.Substring(1)
                    End If
                End If
            End If

        End Sub
        ''' <summary>
        ''' Selection Action Handler
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Lets the grid's double-click reuse the Select command handler, including its
            ' active-status check.
            Me.SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Fill Data
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                ' Only Deklarit.Exception is caught below, so a failure parsing the box text,
                ' which uses the current culture, propagates to the caller.
                Me.userControlDataGridavwWorkSummary.ParameterlngJobID = Long.Parse(Me.textlngJobID.Value.ToString, CultureInfo.CurrentCulture)
                Me.userControlDataGridavwWorkSummary.Fill()
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The cast must match the mode: selection mode expects the selection-list work
                    ' item and any other mode the work-with work item. A mismatched work item
                    ' throws InvalidCastException.
                    CType(Me.m_Controller.WorkItem, WorkItems.aWorkSummarySelectionListWorkItem).DataSet = Me.userControlDataGridavwWorkSummary.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, WorkItems.avwWorkSummaryWorkWithWorkItem).DataSet = Me.userControlDataGridavwWorkSummary.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ' Deklarit errors appear as an information box captioned with the smart part
                ' description.
                ShowMessage(ex.Message)
            End Try
        End Sub
        ''' <summary>
        ''' Shows an error message
        ''' </summary>
        ''' <param field="msg"></param>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Manage selection when the control gets the focus
        ''' </summary>
        ''' <param field="sender"></param>
        ''' <param field="e"></param>
        Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The cast assumes the handler is attached only to UltraNumericEditor controls.
            ' Selecting all on entry lets typing replace the current value.
            Dim editor As UltraNumericEditor = CType(sender, UltraNumericEditor)
            editor.SelectAll()
        End Sub

        ''' <summary>
        ''' Returns DataSource Rows fill by controls value
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            ' NewRow gives a detached row that follows the Parameters schema. It is returned
            ' without being added to the table.
            Dim paramTable As DataTable = GetParameterDataTable()
            Dim parameterRow As DataRow
            parameterRow = paramTable.NewRow
            ' Uses the same current-culture parse as FillData, so the same text yields the same
            ' filter value.
            parameterRow("lngJobID") = Long.Parse(Me.textlngJobID.Value.ToString, CultureInfo.CurrentCulture)
            Return parameterRow
        End Function
        ''' <summary>
        ''' Returns DataTable with columns for parameters
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            ' Shared so callers can get the parameter schema without an instance. Its single Long
            ' column lngJobID matches the column name that LoadDefault looks for in FillByRow.
            Dim paramTable As DataTable
            Dim parameterColumn As DataColumn
            paramTable = New DataTable("Parameters")
            parameterColumn = New DataColumn("lngJobID", GetType(Long))
            paramTable.Columns.Add(parameterColumn)

            Return paramTable
        End Function

#Region "DataGrid Events"

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

        End Sub
#End Region

        Private Sub DefaultAction()
        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activates the first row only when the grid has rows and that row exists, so an empty
            ' grid is left alone.
            If Me.userControlDataGridavwWorkSummary.DataGrid.Rows.Count > 0 AndAlso Not (Me.userControlDataGridavwWorkSummary.DataGrid.Rows(0) Is Nothing) Then
                Me.userControlDataGridavwWorkSummary.DataGrid.Rows(0).Activate()
            End If
        End Sub


        ''' <summary>
        ''' Event handler for fill command
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="args"></param>
        ''' <remarks></remarks>
        Public Sub RefreshGrid(ByVal sender As System.Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            ' Fills directly, without the active-status check that the Refresh command applies.
            Me.FillData()
        End Sub

        ''' <summary>
        ''' Handler for FillAll command
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' Saves FillByPage, turns it off so FillData loads every row, then restores the saved
            ' value.
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Dim bFillByPage As Boolean = Me.userControlDataGridavwWorkSummary.DataGrid.FillByPage
                Me.userControlDataGridavwWorkSummary.DataGrid.FillByPage = False
                Me.FillData()
                Me.userControlDataGridavwWorkSummary.DataGrid.FillByPage = bFillByPage
            End If
        End Sub

        ''' <summary>
        ''' Handler for Refresh command
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Refreshes only while the work item is active, so background work items ignore the
            ' command.
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Me.FillData()
            End If
        End Sub

        ''' <summary>
        ''' Handler for ExportExcel command
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' The dialog is disposed through Using. Export happens only when the user confirms
                ' a file name, and the file is then opened with the application associated with
                ' .xls.
                Using fDialog As SaveFileDialog = New SaveFileDialog()
                fDialog.DefaultExt = "xls"
                fDialog.Filter = "Excel file (*.xls)|*.xls"

                If fDialog.ShowDialog() = DialogResult.OK Then
                    Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    exporter.Export(Me.userControlDataGridavwWorkSummary.DataGrid, fDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(fDialog.FileName)
                End If
                End Using
            End If
        End Sub

        ''' <summary>
        ''' Handler for Print command
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

            ' The preview dialog is bound to the grid print document on the first Print, whatever
            ' the status. Later calls reuse that binding.
            If Microsoft.VisualBasic.IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If

            ' The preview is shown modally, owned by this control, only while the work item is
            ' active.
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If

        End Sub


        ''' <summary>
        ''' Handler for Select command
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Captures the current row, which is Nothing when no row is current. Setting
            ' DialogResult on the modal parent form closes it, after which the caller reads
            ' SelectedRow.
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                m_RowSelected = Me.CurrentDataRow

                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)

            If Not Me.CurrentDataRow Is Nothing Then
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is active and the grid has a current row.
            Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means there is no current row. Any other index is used as a
                ' position in the control's DataView to get the underlying DataRow.
                If Me.userControlDataGridavwWorkSummary.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Dim currentRow As DataRow = Me.userControlDataGridavwWorkSummary.DataView.Item(Me.userControlDataGridavwWorkSummary.DataGrid.CurrentRowIndex).Row
                Return currentRow
            End Get
        End Property


    End Class
End Namespace
