' A composite-UI smart part that lists spool test rows in a read-only grid, filtered by two long
' parameters, either for browsing or for picking one row. The controller sets WorkWithMode and
' FillByRow before the load handler runs. LoadDefault copies any non-null parameter values from
' FillByRow into the editors and hides them, and only then does loading fill the grid at once.
' FillData parses both editors into the grid's parameters, fills it, and hands the resulting
' DataSet to the controller's work item, whose concrete type depends on the mode. In Select mode a
' double-click or the Select command records the current row and closes the parent form with OK.
Option Explicit On 
Option Strict Off

Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Resources

Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports DeKlarit.Win.Helper
Imports DeKlaritLibrary

Imports Infragistics.Win
Imports Infragistics.Win.ValueListDisplayStyle
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
<SmartPart()> _
Partial Public Class avwSpoolTestsUserControl
    Inherits UserControl
    Implements ISmartPartInfoProvider, IFilteredView

#Region " Vars "
    Private smartPartInfo1 As SmartPartInfo
    Private m_WorkWithMode As WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Row whose lngSpoolID and lngTestID columns, when present and non-null, preset the filter;
    ''' Nothing leaves both filters at 0 and visible.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As aSpoolTestsController
    ''' <summary>
    ''' Set by LoadDefault when at least one parameter came from m_FillByRow, and never cleared
    ''' afterwards; the load handler fills the grid immediately only when it is True.
    ''' </summary>
    Private parameterSeted As Boolean
#End Region

#Region " Form methods "
    Public Sub New()
        InitializeComponent()
        ' Initial title and description; SetSmartPartInfoInformation replaces both once
        ' WorkWithMode or FillByRow is assigned.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwSpoolTestsDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwSpoolTestsDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        AddHandler userControlDataGridavwSpoolTests.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub

    Private Sub Localize()
        Me.label1lngSpoolID.Text = StringResources.avwSpoolTestslngSpoolIDParameter
        Me.label1lngTestID.Text = StringResources.avwSpoolTestslngTestIDParameter
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' ObjectBuilder creates a new controller and injects it here while the control is built, so
    ''' m_Controller is set before the OnBuiltUp method and any command handler run.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aSpoolTestsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aSpoolTestsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after injection, so m_Controller is available; registers the grid in the work item's
    ''' services as the ISelectedRowsProviderService, letting other parts of the work item read the
    ''' grid's selected rows.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim serviceSelectedRowProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwSpoolTestsDataSet)(userControlDataGridavwSpoolTests.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), serviceSelectedRowProvider)
    End Sub

    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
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

    ''' <summary>
    ''' The title depends only on the mode, e.g. Select mode gives the Select resource text followed
    ''' by " aSpoolTests "; Description is kept equal to Title and also serves as the message box
    ''' caption in ShowMessage.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            smartPartInfo1.Title = String.Format("{0} aSpoolTests ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aSpoolTests ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwSpoolTestsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The double-click action depends on the mode, so WorkWithMode must be set before loading;
        ' outside Select mode the attached handler has an empty body.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridavwSpoolTests.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwSpoolTests.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' The grid is view-only: no delete, edit or add, but users can filter rows, drag columns
        ' into group-by mode and sort by one column at a time.
        userControlDataGridavwSpoolTests.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridavwSpoolTests.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridavwSpoolTests.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridavwSpoolTests.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridavwSpoolTests.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        userControlDataGridavwSpoolTests.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' Must run before the flag test below, because LoadDefault is what sets parameterSeted.
        LoadDefault()

        If parameterSeted Then
            ' With preset parameters the grid fills page by page; FillAll switches this off
            ' temporarily to load every row.
            userControlDataGridavwSpoolTests.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub
    Private Sub LoadDefault()
        ' Both editors start at "0", so FillData parses 0 for any parameter that FillByRow does
        ' not supply.
        textlngSpoolID.Text = "0"
        textlngTestID.Text = "0"
        If Not m_FillByRow Is Nothing Then
            Dim parameterDetails As String = ""
            ' Applies the value only when the column exists and is not DBNull; otherwise the
            ' editor keeps "0" and stays visible for user entry.
            If m_FillByRow.Table.Columns.Contains("lngSpoolID") AndAlso Not m_FillByRow("lngSpoolID") Is DBNull.Value Then
                FormHelperClass.SetValue(textlngSpoolID, m_FillByRow("lngSpoolID").ToString, m_FillByRow.Table.Columns("lngSpoolID").DataType)
                parameterSeted = True
                textlngSpoolID.Visible = False
                label1lngSpoolID.Visible = False
                ' Each applied parameter appends "," + value + " ". For lngSpoolID 12 and
                ' lngTestID 5 this gives ",12 ,5 ", and Substring(1) below drops the leading comma
                ' to produce "12 ,5 ".
                parameterDetails &= ("," & m_FillByRow("lngSpoolID").ToString & " ")
            End If
            If m_FillByRow.Table.Columns.Contains("lngTestID") AndAlso Not m_FillByRow("lngTestID") Is DBNull.Value Then
                FormHelperClass.SetValue(textlngTestID, m_FillByRow("lngTestID").ToString, m_FillByRow.Table.Columns("lngTestID").DataType)
                parameterSeted = True
                textlngTestID.Visible = False
                label1lngTestID.Visible = False
                parameterDetails &= ("," & m_FillByRow("lngTestID").ToString & " ")
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "avwSpoolTests " + Deklarit.Resources.Resources.For + " " + parameterDetails.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "avwSpoolTests " + Deklarit.Resources.Resources.For + " " + parameterDetails.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' Both parameters are parsed from the editors in the current culture on every fill.
            ' Only Deklarit.Exception is caught and shown below; any other exception propagates to
            ' the caller.
            userControlDataGridavwSpoolTests.ParameterlngSpoolID = Long.Parse(textlngSpoolID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
            userControlDataGridavwSpoolTests.ParameterlngTestID = Long.Parse(textlngTestID.Value.ToString, Globalization.CultureInfo.CurrentCulture)

            userControlDataGridavwSpoolTests.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The cast requires the work item to be an aSpoolTestsSelectionListWorkItem in
                ' Select mode and an avwSpoolTestsWorkWithWorkItem otherwise; a mismatch throws
                ' InvalidCastException.
                CType(m_Controller.WorkItem, aSpoolTestsSelectionListWorkItem).DataSet = userControlDataGridavwSpoolTests.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, avwSpoolTestsWorkWithWorkItem).DataSet = userControlDataGridavwSpoolTests.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Selects the whole editor text on entry, so typing replaces the current number.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numericControl As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        numericControl = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericControl.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a row shaped by GetParameterDataTable from the current editor values. NewRow does not
    ''' add the row to its table, so the returned row stays detached.
    ''' </summary>
    Private Function GetParameterRow() As System.Data.DataRow
        Dim parameterRow As DataRow
        Dim parameterDataTable As DataTable
        parameterDataTable = GetParameterDataTable()
        parameterRow = parameterDataTable.NewRow
        parameterRow("lngSpoolID") = Long.Parse(textlngSpoolID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
        parameterRow("lngTestID") = Long.Parse(textlngTestID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
        Return parameterRow
    End Function
    ''' <summary>
    ''' Shared, so the parameter schema can be built without an instance; the column names and Long
    ''' types match the columns LoadDefault reads from FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As System.Data.DataTable
        Dim dt As DataTable
        Dim dc As DataColumn
        dt = New DataTable("Parameters")

        dc = New DataColumn("lngSpoolID", GetType(Long))
        dt.Columns.Add(dc)

        dc = New DataColumn("lngTestID", GetType(Long))
        dt.Columns.Add(dc)

        Return dt
    End Function
#End Region

#Region " Grid handling "
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    ''' <summary>
    ''' Activates the first row when the grid has any rows; with no rows nothing happens.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridavwSpoolTests.DataGrid.Rows.Count > 0 _
               AndAlso Not userControlDataGridavwSpoolTests.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwSpoolTests.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Has an event-handler signature, so it can be wired to a component event; each call re-runs
    ''' FillData with the current editor values.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

#End Region

#Region " Command Handlers "
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each command handler checks that the work item is Active, so commands do nothing while
        ' it is inactive.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Saves the paging flag and turns paging off, so this fill loads all rows; the
            ' previous setting is restored after FillData returns.
            Dim bFillByPage As Boolean = userControlDataGridavwSpoolTests.DataGrid.FillByPage
            userControlDataGridavwSpoolTests.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwSpoolTests.DataGrid.FillByPage = bFillByPage
        End If
    End Sub

    <LocalCommandHandlerAttribute("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandlerAttribute("ExportExcel")> _
            Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' After a successful export, Process.Start opens the saved .xls file with whatever
            ' application the shell associates with it.
            Using fs As New SaveFileDialog
            fs.DefaultExt = "xls"
            fs.Filter = "Excel file (*.xls)|*.xls"
            If fs.ShowDialog = DialogResult.OK Then
                Using exp As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                exp.Export(Me.userControlDataGridavwSpoolTests.DataGrid, fs.FileName)
                End Using
                System.Diagnostics.Process.Start(fs.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandlerAttribute("Print")> _
         Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The first print call binds the preview dialog to the grid print document; later calls
        ' reuse that binding. This setup runs even when the work item is not active.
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

    <LocalCommandHandlerAttribute("Select")> _
         Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then ' Validate State
            ' Stores the current grid row, which is Nothing when no row is current, for callers to
            ' read through SelectedRow. Setting the parent form's DialogResult to OK closes it
            ' when it is shown modally.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub


    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentDataRow IsNot Nothing Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active _
            AndAlso CurrentDataRow IsNot Nothing
    End Function

    ''' <summary>
    ''' Maps the grid's current row index into the DataView, so the returned row follows the view's
    ''' current order; an index of -1 means no current row and yields Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridavwSpoolTests.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If

            Return userControlDataGridavwSpoolTests.DataView(userControlDataGridavwSpoolTests.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

End Class
End Namespace
