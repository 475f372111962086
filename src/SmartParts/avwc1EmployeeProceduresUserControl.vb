' Shows a read-only, filterable grid of employee procedure rows for one lngID parameter, in either
' selection or work-with mode. The host sets WorkWithMode and FillByRow through IFilteredView
' before the load routine runs. That routine picks the double-click behaviour for the mode, locks
' the grid against edits and calls LoadDefault, which copies lngID from FillByRow into the input
' field and sets parameterSeted. Only when that flag is set does loading go on to FillData, which
' fills the grid and hands the resulting DataSet to the controller's work item. The command
' handlers act only while that work item is active, and SelectHandler records the current row as
' SelectedRow before closing the parent form with OK.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports System.Globalization
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Commands
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Namespace SmartParts

    <SmartPart()> _
    Partial Public Class avwc1EmployeeProceduresUserControl
        Implements ISmartPartInfoProvider
        Implements IFilteredView

        ''' <summary>
        ''' Supplies the title and description the host shows for this part, and the caption for
        ''' message boxes; SetSmartPartInfoInformation rewrites both.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo
        ''' <summary>
        ''' Only the Select value changes behaviour; every other value is treated as work-with mode
        ''' throughout the class.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Stays Nothing until SelectHandler runs, and is Nothing again if no grid row was current
        ''' at that moment.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' The only source of the automatic lngID parameter; when it is Nothing the input field
        ''' stays visible and nothing is filled on load.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As SmartPartInfoProvider
        Private m_Controller As aEmployeeProceduresController
        ''' <summary>
        ''' Set to True only by LoadDefault, and never reset to False; it decides whether loading
        ''' fills the grid by itself.
        ''' </summary>
        Private parameterSeted As Boolean

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            Me.smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwc1EmployeeProceduresDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwc1EmployeeProceduresDescription)
            ' GetSmartPartInfo answers every request through this provider, so the host always
            ' receives smartPartInfo1.
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            AddHandler userControlDataGridavwc1EmployeeProcedures.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            Localize()
        End Sub

        Private Sub Localize()
            Me.label1lngID.Text = StringResources.avwc1EmployeeProcedureslngIDParameter
        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' ObjectBuilder injects a new controller when the part is built;
        ''' AddSelectedRowProviderService, FillData and every command handler dereference
        ''' Controller.WorkItem, so they need it set.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aEmployeeProceduresController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As aEmployeeProceduresController)
                Me.m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after injection, so Controller is available; it registers a service that exposes
        ''' the grid's selected rows to the rest of the work item.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()

            Dim selectedRowsProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwc1EmployeeProceduresDataSet)(userControlDataGridavwc1EmployeeProcedures.DataGrid)
            Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProviderService)

        End Sub

        ''' <summary>
        ''' Must be set before the control loads, because the load routine reads the mode to choose
        ''' the double-click handler and FillData reads it to choose the work item type.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                Me.SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Only LoadDefault reads the row, so assigning it after loading has no effect on the lngID
        ''' filter.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return Me.m_RowSelected
            End Get
        End Property

        Private Sub SetSmartPartInfoInformation()
            ' The title depends only on the mode, for example the Select resource text followed by
            ' " aEmployeeProcedures ".
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then ' selection
                smartPartInfo1.Title = String.Format("{0} aEmployeeProcedures ", Deklarit.Resources.Resources.Select)

            Else 'WorkWith
                smartPartInfo1.Title = String.Format("{0} aEmployeeProcedures ", Deklarit.Resources.Resources.Workwith)
            End If
            ' Description mirrors the title, so ShowMessage captions match what the host displays.
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub avwc1EmployeeProceduresUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim selectionMode As Boolean = (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select)

            If (selectionMode) Then
                ' Selection mode hooks DoubleClickRow, so only a double-click on a row selects
                ' that row.
                AddHandler userControlDataGridavwc1EmployeeProcedures.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                ' In work-with mode the handler has an empty body, so a double-click does nothing.
                AddHandler userControlDataGridavwc1EmployeeProcedures.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' Makes the grid a pure viewer: no delete, edit or add, but with row filtering, an
            ' outlook group-by area and single-column sorting on a header click.
            userControlDataGridavwc1EmployeeProcedures.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwc1EmployeeProcedures.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwc1EmployeeProcedures.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            userControlDataGridavwc1EmployeeProcedures.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridavwc1EmployeeProcedures.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            userControlDataGridavwc1EmployeeProcedures.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            Me.LoadDefault()

            ' Without a parameter from FillByRow the grid stays empty until a Refresh or FillAll
            ' command calls FillData; the automatic fill is paged.
            If (Me.parameterSeted) Then
                Me.userControlDataGridavwc1EmployeeProcedures.DataGrid.FillByPage = True
                Me.FillData()
            End If
        End Sub

        Private Sub LoadDefault()
            ' Starts at "0", so FillData and GetParameterRow parse 0 when no usable row was
            ' supplied.
            Me.textlngID.Text = "0"
            If Not (Me.m_FillByRow Is Nothing) Then
                Dim parameters As String = ""

                ' The column must exist and hold a non-null value; otherwise the field keeps "0",
                ' stays visible and parameterSeted is left unchanged.
                If (m_FillByRow.Table.Columns.Contains("lngID") AndAlso Not m_FillByRow("lngID") Is System.DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textlngID, m_FillByRow("lngID").ToString(), m_FillByRow.Table.Columns("lngID").DataType)
                    Me.parameterSeted = True
                    Me.textlngID.Visible = False
                    Me.label1lngID.Visible = False
                    ' Each value is prefixed with a comma, and Substring(1) later drops the first
                    ' one; lngID 42 gives ",42 ", shown as "42 ".
                    parameters &= "," + m_FillByRow("lngID").ToString + " "
                End If

                If (Me.parameterSeted) Then
                    If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then ' selection
                        ' With lngID 42 the caption is the Select text, then
                        ' "avwc1EmployeeProcedures ", then the For text, a space and "42 "; the
                        ' first two pieces are joined with no space between them.
                        Me.Text = Deklarit.Resources.Resources.Select + "avwc1EmployeeProcedures " + Deklarit.Resources.Resources.For + " " + parameters.Substring(1)
                    Else 'WorkWith
                        Me.Text = Deklarit.Resources.Resources.Workwith + "avwc1EmployeeProcedures " + Deklarit.Resources.Resources.For + " " + parameters.Substring(1)
                    End If
                End If

            End If
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.SelectHandler(sender, e)
        End Sub

        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                ' Parses with the current culture; only Deklarit.Exception is caught below, so a
                ' FormatException from non-numeric text passes up to the caller.
                userControlDataGridavwc1EmployeeProcedures.ParameterlngID = System.Int64.Parse(textlngID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

                userControlDataGridavwc1EmployeeProcedures.Fill()
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then ' selection
                    ' The work item must be aEmployeeProceduresSelectionListWorkItem in Select
                    ' mode and avwc1EmployeeProceduresWorkWithWorkItem otherwise, or the CType
                    ' throws InvalidCastException.
                    CType(Me.Controller.WorkItem, aEmployeeProceduresSelectionListWorkItem).DataSet = userControlDataGridavwc1EmployeeProcedures.DataView.Table.DataSet
                Else 'WorkWith
                    CType(Me.Controller.WorkItem, avwc1EmployeeProceduresWorkWithWorkItem).DataSet = userControlDataGridavwc1EmployeeProcedures.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selects the whole value on entry, so typing replaces the number instead of inserting
        ''' into it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim ne As UltraNumericEditor = CType(sender, UltraNumericEditor)
            ne.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a detached row whose lngID comes from the input field; it is never added to its
        ''' table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dataTable As DataTable = avwc1EmployeeProceduresUserControl.GetParameterDataTable()
            Dim row As DataRow

            row = dataTable.NewRow
            row("lngID") = System.Int64.Parse(textlngID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

            Return row
        End Function

        ''' <summary>
        ''' Shared schema for parameter rows: one table named "Parameters" with a single Int64
        ''' column, lngID.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim dataTable As DataTable = New DataTable("Parameters")
            Dim column As DataColumn

            column = New DataColumn("lngID", GetType(System.Int64))
            dataTable.Columns.Add(column)

            Return dataTable
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activates the first row only when the grid has at least one, so an empty grid is
            ' left untouched.
            If (userControlDataGridavwc1EmployeeProcedures.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwc1EmployeeProcedures.DataGrid.Rows(0) Is Nothing) Then
                userControlDataGridavwc1EmployeeProcedures.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Its signature fits a component event, so it can be subscribed to any such event to
        ''' reload with the current lngID.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            Me.FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Me.Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' Paging is switched off for this single fill and then restored, so later
                ' refreshes page again as before.
                Dim fillByPageOriginal As Boolean = Me.userControlDataGridavwc1EmployeeProcedures.DataGrid.FillByPage

                Me.userControlDataGridavwc1EmployeeProcedures.DataGrid.FillByPage = False
                Me.FillData()
                Me.userControlDataGridavwc1EmployeeProcedures.DataGrid.FillByPage = fillByPageOriginal
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Me.Controller.WorkItem.Status = WorkItemStatus.Active) Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Me.Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' Cancelling the dialog exports nothing; after a save, Process.Start opens the
                ' written file with its associated application.
                Using dialogBox As New SaveFileDialog
                dialogBox.DefaultExt = "xls"
                dialogBox.Filter = "Excel file (*.xls)|*.xls"
                If (dialogBox.ShowDialog = DialogResult.OK) Then
                    Using ultraGridExcel As New UltraGridExcelExporter
                    ultraGridExcel.Export(userControlDataGridavwc1EmployeeProcedures.DataGrid, dialogBox.FileName)
                    End Using
                    System.Diagnostics.Process.Start(dialogBox.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The preview dialog is set up only on the first call, and that setup runs even when
            ' the work item is inactive; later calls reuse the same document.
            If (IsNothing(ultraPrintPreviewDialog1.Document)) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If

            If (Me.Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Me.Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' Records whatever row is current, possibly Nothing, and still closes the parent
                ' form with OK; the control must be hosted in a form, since ParentForm is
                ' dereferenced.
                Me.m_RowSelected = Me.CurrentDataRow
                ' notify the container I'm done
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Not CurrentDataRow Is Nothing) Then
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only while the work item is active and a grid row is current.
            Return (Me.Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means no row is current; any other value indexes the
                ' DataView directly to reach the underlying DataRow.
                If (userControlDataGridavwc1EmployeeProcedures.DataGrid.CurrentRowIndex = -1) Then
                    Return Nothing
                End If
                Return userControlDataGridavwc1EmployeeProcedures.DataView.Item(userControlDataGridavwc1EmployeeProcedures.DataGrid.CurrentRowIndex).Row
            End Get
        End Property


    End Class

End Namespace
