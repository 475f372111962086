' Shows the rows returned for two Int64 filter values, lngJobID and lngTypeID, in a grid, either
' for browsing or for picking one row. The object builder injects the Controller. After build-up
' the control registers a selected-rows service with the controller's work item. The host then
' sets WorkWithMode and FillByRow. On load, LoadDefault copies any filter values found in
' FillByRow into the editors, and if at least one was found FillData fills the grid straight away
' and passes the filled DataSet to the work item. Each command handler first checks that the work
' item is active, except that Print sets up its preview document before that check.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ValtatiaBusinessFramework
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports DeKlarit.Win.Helper

Imports Infragistics.Win

Namespace SmartParts
''' <summary>
''' Hosted as a CompositeUI smart part, and it implements IFilteredView so a host can set the mode
''' and filter row and then call FillData.
''' </summary>
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class avwHydroSummaryGetIDUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements IFilteredView

    ''' <summary>
    ''' The title and description built here are replaced by SetSmartPartInfoInformation as soon as
    ''' WorkWithMode or FillByRow is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        
        ' Add any initialization after the InitializeComponent() call
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwHydroSummaryGetIDDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwHydroSummaryGetIDDescription)
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler Me.userControlDataGridavwHydroSummaryGetID.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
        Localize()
    End Sub

    ''' <summary>
    ''' Only the two parameter captions come from StringResources here; the titles are built
    ''' elsewhere.
    ''' </summary>
    Private Sub Localize()
        Me.label1lngJobID.Text = StringResources.avwHydroSummaryGetIDlngJobIDParameter
        Me.label1lngTypeID.Text = StringResources.avwHydroSummaryGetIDlngTypeIDParameter
    End Sub

    ''' <summary>
    ''' Delegates to the provider, which holds the single SmartPartInfo added in the constructor.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    ''' <summary>
    ''' Most members dereference m_Controller.WorkItem, so the builder must inject this before any
    ''' command or FillData runs.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aHydroSummaryController

    <Microsoft.Practices.ObjectBuilder.CreateNew()> Public Property Controller() As NetAdvantage.Controllers.aHydroSummaryController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aHydroSummaryController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after build-up, when m_Controller has already been injected, and exposes the grid's
    ''' selected rows to the rest of the work item.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        Dim SelectedRowsProvider As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwHydroSummaryGetIDDataSet) = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwHydroSummaryGetIDDataSet)(Me.userControlDataGridavwHydroSummaryGetID.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), SelectedRowsProvider)
    End Sub

    Private m_WorkWithMode As WorkWithMode

    ''' <summary>
    ''' Set only by SelectHandler, so it stays Nothing until a row is picked.
    ''' </summary>
    Private m_RowSelected As DataRow

    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Source of the filter values; LoadDefault reads only its lngJobID and lngTypeID columns.
    ''' </summary>
    Private m_FillByRow As DataRow

    Public WriteOnly Property WorkWithMode() As WorkWithMode       Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String       Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As System.Data.DataRow       Implements IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As System.Data.DataRow       Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The description is copied from the title, so message boxes raised by ShowMessage carry the
    ''' mode-specific caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aHydroSummary ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aHydroSummary ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' Sets the grid to read-only but filterable, with group-by and single-column sorting, then
    ''' fills it only when LoadDefault found a filter value. Otherwise the grid stays empty until a
    ''' Refresh or FillAll command.
    ''' </summary>
    Private Sub avwHydroSummaryGetIDUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' In Select mode a double-click on a row picks the current row; otherwise the row
        ' double-click handler does nothing.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwHydroSummaryGetID.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler Me.userControlDataGridavwHydroSummaryGetID.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        Me.userControlDataGridavwHydroSummaryGetID.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridavwHydroSummaryGetID.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridavwHydroSummaryGetID.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        Me.userControlDataGridavwHydroSummaryGetID.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridavwHydroSummaryGetID.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwHydroSummaryGetID.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle


        ' Must run before the test below, because it is what sets parameterSeted.
        LoadDefault()
        If parameterSeted Then
            ' The initial load is paged; FillAll turns paging off only for its own call.
            Me.userControlDataGridavwHydroSummaryGetID.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub

    ''' <summary>
    ''' Stays False unless FillByRow supplied a non-null lngJobID or lngTypeID.
    ''' </summary>
    Private parameterSeted As Boolean

    ''' <summary>
    ''' Resets both editors to 0. Then, for each parameter column that FillByRow has with a non-null
    ''' value, it copies the value into the editor and hides that editor and its label, so a fixed
    ''' filter cannot be edited. For example, with lngJobID = 42 and lngTypeID null, the job editor
    ''' holds 42 and is hidden, the type editor stays 0 and visible, and strFilterValues becomes
    ''' ",42 ".
    ''' </summary>
    Private Sub LoadDefault()
        textlngJobID.Text = "0"
        textlngTypeID.Text = "0"
        If Not m_FillByRow Is Nothing Then
            Dim strFilterValues As String = ""
            If m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso Not m_FillByRow("lngJobID") Is System.DBNull.Value Then
                FormHelperClass.SetValue(textlngJobID, m_FillByRow("lngJobID").ToString(), m_FillByRow.Table.Columns("lngJobID").DataType)
                parameterSeted = True
                textlngJobID.Visible = False
                label1lngJobID.Visible = False
                strFilterValues = strFilterValues & "," & m_FillByRow("lngJobID").ToString() & " "
            End If
            If m_FillByRow.Table.Columns.Contains("lngTypeID") AndAlso Not m_FillByRow("lngTypeID") Is System.DBNull.Value Then
                FormHelperClass.SetValue(textlngTypeID, m_FillByRow("lngTypeID").ToString(), m_FillByRow.Table.Columns("lngTypeID").DataType)
                parameterSeted = True
                textlngTypeID.Visible = False
                label1lngTypeID.Visible = False
                strFilterValues = strFilterValues & "," & m_FillByRow("lngTypeID").ToString() & " "
            End If
            If (parameterSeted) Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' Substring(1) drops the leading comma, so with the example above the caption
                    ' ends in "For 42 ".
                    Text = Deklarit.Resources.Resources.Select & "avwHydroSummaryGetID " & Deklarit.Resources.Resources.For & " " & strFilterValues.Substring(1)
                Else
                    Text = Deklarit.Resources.Resources.Workwith & "avwHydroSummaryGetID " & Deklarit.Resources.Resources.For & " " & strFilterValues.Substring(1)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Lets a row double-click in Select mode behave like the Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Parses both editor values as Long using the current culture, pushes them into the grid
    ''' control and fills it. It then hands the resulting DataSet to the work item. The work item
    ''' must be of the type that matches the mode for the CType to succeed. Only Deklarit.Exception
    ''' is caught and shown; other exceptions propagate to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData

        Try
            Me.userControlDataGridavwHydroSummaryGetID.ParameterlngJobID = Long.Parse(textlngJobID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
            Me.userControlDataGridavwHydroSummaryGetID.ParameterlngTypeID = Long.Parse(textlngTypeID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
            Me.userControlDataGridavwHydroSummaryGetID.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, WorkItems.aHydroSummarySelectionListWorkItem).DataSet = Me.userControlDataGridavwHydroSummaryGetID.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, WorkItems.avwHydroSummaryGetIDWorkWithWorkItem).DataSet = Me.userControlDataGridavwHydroSummaryGetID.DataView.Table.DataSet
            End If

        Catch expected As Deklarit.Exception
            ShowMessage(expected.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the smart part description as the caption, so it reads Select or Work with depending on
    ''' the mode.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selecting the whole value on entry means typing replaces the number instead of inserting
    ''' into it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ued As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ued.SelectAll()
    End Sub


    ''' <summary>
    ''' Parses the editors the same way as FillData. The new row is only created from the table,
    ''' never added to it, so the caller receives a detached row.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim ParameterTable As DataTable = GetParameterDataTable()
        Dim pRow As DataRow = ParameterTable.NewRow()
        pRow("lngJobID") = Long.Parse(textlngJobID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)

        pRow("lngTypeID") = Long.Parse(textlngTypeID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)

        Return pRow
    End Function

    ''' <summary>
    ''' Column names and Int64 types match what LoadDefault looks for in FillByRow, so a row from
    ''' this table can serve as a filter row.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim table As DataTable = New DataTable("Parameters")
        Dim column As DataColumn
        column = New DataColumn("lngJobID", GetType(System.Int64))
        table.Columns.Add(column)
        column = New DataColumn("lngTypeID", GetType(System.Int64))
        table.Columns.Add(column)
        Return table
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()

    End Sub

    ''' <summary>
    ''' Activates the first grid row when the grid has one; with zero rows nothing happens.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If Me.userControlDataGridavwHydroSummaryGetID.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwHydroSummaryGetID.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwHydroSummaryGetID.DataGrid.Rows(0).Activate()
        End If

    End Sub

    ''' <summary>
    ''' Signature fits a ComponentEventArgs event; it refills with the current editor values.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    ''' <summary>
    ''' Saves the paging flag, fills with paging off so every matching row is loaded, then puts the
    ''' saved flag back.
    ''' </summary>
    <LocalCommandHandler("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            Dim DefaultFillByPage As Boolean = Me.userControlDataGridavwHydroSummaryGetID.DataGrid.FillByPage
            Me.userControlDataGridavwHydroSummaryGetID.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwHydroSummaryGetID.DataGrid.FillByPage = DefaultFillByPage

        End If
    End Sub

    <LocalCommandHandler("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Writes the grid as it is currently shown to the chosen .xls path, then opens the file with
    ''' the shell's default application. Cancelling the dialog does nothing, and the Using blocks
    ''' dispose the dialog and the exporter.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Using fileDialog As SaveFileDialog = New SaveFileDialog
            fileDialog.DefaultExt = "xls"
            fileDialog.Filter = "Excel file (*.xls)|*.xls"

            If fileDialog.ShowDialog() = DialogResult.OK Then
                Using excelExp As UltraGridExcelExporter = New UltraGridExcelExporter
                excelExp.Export(Me.userControlDataGridavwHydroSummaryGetID.DataGrid, fileDialog.FileName)
                End Using
                System.Diagnostics.Process.Start(fileDialog.FileName)
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Wires the preview dialog to the grid print document only the first time, when it has no
    ''' document yet. This happens even while the work item is inactive; only showing the preview
    ''' needs an active work item.
    ''' </summary>
    <LocalCommandHandler("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""

        End If
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Stores the current row, which is Nothing when no row is current. Setting the parent form's
    ''' DialogResult to OK then closes the form when it is shown modally, and the caller reads the
    ''' row through SelectedRow.
    ''' </summary>
    <LocalCommandHandler("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentDataRow Is Nothing Then
            Return
        End If

    End Sub

    ''' <summary>
    ''' True only when the work item is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing)
    End Function

    ''' <summary>
    ''' A CurrentRowIndex of -1 means there is no current row. Otherwise the index is applied to the
    ''' DataView, so for example index 3 returns the underlying DataRow of the fourth row in the
    ''' view's current sort and filter order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridavwHydroSummaryGetID.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return Me.userControlDataGridavwHydroSummaryGetID.DataView(Me.userControlDataGridavwHydroSummaryGetID.DataGrid.CurrentRowIndex).Row
        End Get
    End Property


End Class
End Namespace
