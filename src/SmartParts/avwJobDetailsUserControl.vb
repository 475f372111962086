' Shows job detail rows in a grid filtered by a single job ID, acting as a selection list or a
' work-with list depending on the mode the hosting framework sets. The caller sets WorkWithMode
' and FillByRow, which update the title. When avwJobDetailsUserControl_Load runs, it makes the
' grid read-only, lets LoadDefault copy the job ID from the filter row, and fills the grid only if
' an ID was found. FillData hands the filled dataset to the controller's work item, and its
' expected type depends on the mode. The command handlers act only while that work item is active.
Imports System
Imports System.IO
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.Printing
Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports DeKlarit.Resources
Imports DeKlaritLibrary
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports SteelManufacturingSystemBusinessFramework

Namespace SmartParts
<SmartPart()> _
Partial Public Class avwJobDetailsUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Selects between Select and work-with behaviour: the title text, the double-click handler,
    ''' and which work item type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler; callers read it through SelectedRow after the parent form closes
    ''' with OK.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Filter row supplied by the caller; LoadDefault reads only its lngJobID column from it.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private smartPartInfo1 As SmartPartInfo
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.aJobsController

    ''' <summary>
    ''' True once LoadDefault has taken a non-null lngJobID from the filter row; it gates the
    ''' automatic fill on load.
    ''' </summary>
    Private parameterSeted As Boolean

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Initial title and description from resources; SetSmartPartInfoInformation overwrites
        ' both whenever the mode or the filter row is set.
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwJobDetailsDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwJobDetailsDescription)
        Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Me.infoProvider.Items.Add(Me.smartPartInfo1)

        AddHandler Me.userControlDataGridavwJobDetails.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
        Me.Localize()
    End Sub

    Private Sub Localize()

        Me.label1lngJobID.Text = StringResources.avwJobDetailslngJobIDParameter

    End Sub

    ''' <summary>
    ''' Delegates to the provider that holds smartPartInfo1, so later title changes on that same
    ''' object are what the workspace sees.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function


    ''' <summary>
    ''' ObjectBuilder creates and injects a new controller when the control is built; every command
    ''' handler dereferences m_Controller.WorkItem, so it must be set.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aJobsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aJobsController)
            m_Controller = Value
        End Set
    End Property


    ''' <summary>
    ''' Runs after injection, so m_Controller is available; it registers a service exposing the
    ''' grid's selected rows in the work item's service collection.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowsService As New UltraGridSelectedRowsProviderService(Of avwJobDetailsDataSet)(userControlDataGridavwJobDetails.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsService)

    End Sub


    ''' <summary>
    ''' Setting the mode refreshes the title immediately, so it matches Select or work-with before
    ''' the control is shown.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            Me.m_WorkWithMode = Value
            Me.SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' The row is kept for LoadDefault, which reads it on load; the title is refreshed at once.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            Me.SetSmartPartInfoInformation()
        End Set
    End Property
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            SelectedRow = Me.m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' Title becomes the Select text plus "aJobs " in Select mode and the work-with text otherwise;
    ''' the description mirrors it and is used as the message box caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aJobs ", Deklarit.Resources.Resources.Select)

        Else
            Me.smartPartInfo1.Title = String.Format("{0} aJobs ", Deklarit.Resources.Resources.Workwith)
        End If
        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title

    End Sub
    ''' <summary>
    ''' In Select mode a double-click on a row selects it through SelectHandler; otherwise it goes
    ''' to DataGrid_DoubleClickRow. The grid is read-only but allows filtering, single-column
    ''' sorting and group-by.
    ''' </summary>
    Private Sub avwJobDetailsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)


        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwJobDetails.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler Me.userControlDataGridavwJobDetails.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        Me.userControlDataGridavwJobDetails.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False

        Me.userControlDataGridavwJobDetails.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridavwJobDetails.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        Me.userControlDataGridavwJobDetails.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridavwJobDetails.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwJobDetails.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' LoadDefault must run first because it sets parameterSeted; without a job ID in the
        ' filter row the grid stays empty until Refresh or FillAll runs.
        Me.LoadDefault()
        If Me.parameterSeted Then
            Me.userControlDataGridavwJobDetails.DataGrid.FillByPage = True
            Me.FillData()
        End If

    End Sub

    Private Sub LoadDefault()
        ' Defaults to "0" so FillData can always parse a number, even when no filter row was
        ' given.
        Me.textlngJobID.Text = "0"

        If Not (Me.m_FillByRow Is Nothing) Then
            Dim str As String
            str = ""
            ' The column must exist and be non-null; otherwise the editor stays visible showing 0
            ' so the user can type an ID.
            If Me.m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso Not Me.m_FillByRow("lngJobID") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textlngJobID, Me.m_FillByRow("lngJobID").ToString, Me.m_FillByRow.Table.Columns("lngJobID").DataType)
                Me.parameterSeted = True
                ' The value comes from the caller, so the editor and its label are hidden.
                Me.textlngJobID.Visible = False
                Me.label1lngJobID.Visible = False
                ' Each value is appended with a leading comma that Substring(1) later drops; for
                ' job 42, str is ",42 " and the title ends with "42 ".
                str = str & "," & Me.m_FillByRow("lngJobID").ToString & " "
            End If
            If Me.parameterSeted Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwJobDetails " & Deklarit.Resources.Resources.For & " " & str.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwJobDetails " & Deklarit.Resources.Resources.For & " " & str.Substring(1)
                End If
            End If
        End If

    End Sub


    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try

            ' Parses with the current culture. Only Deklarit.Exception is caught below, so a
            ' FormatException from a non-numeric value propagates to the caller.
            Me.userControlDataGridavwJobDetails.ParameterlngJobID = Long.Parse(Me.textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

            Me.userControlDataGridavwJobDetails.Fill()
            ' The work item must be an aJobsSelectionListWorkItem in Select mode and an
            ' avwJobDetailsWorkWithWorkItem otherwise, or the cast throws InvalidCastException.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, aJobsSelectionListWorkItem).DataSet = userControlDataGridavwJobDetails.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, avwJobDetailsWorkWithWorkItem).DataSet = userControlDataGridavwJobDetails.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            Me.ShowMessage(ex.Message)
        End Try
    End Sub


    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Selects the whole contents when a numeric editor gains focus, so typing replaces the old
    ''' value instead of inserting into it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim t As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        t = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        t.SelectAll()
    End Sub
    ''' <summary>
    ''' Builds a row with the current editor value; NewRow leaves the row detached, so it is not
    ''' added to dt.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dt As DataTable = GetParameterDataTable()
        Dim dr As DataRow = dt.NewRow
        dr("lngJobID") = Long.Parse(Me.textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
        Return dr
    End Function
    ''' <summary>
    ''' Schema with one Long column, lngJobID, the same name LoadDefault looks for in a filter row.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dt As New DataTable("Parameters")
        Dim c As DataColumn

        c = New DataColumn("lngJobID", GetType(Long))
        dt.Columns.Add(c)

        Return dt
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()

    End Sub

    ''' <summary>
    ''' Activates the first row only when the grid has at least one.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridavwJobDetails.DataGrid.Rows.Count > 0 AndAlso Not (Me.userControlDataGridavwJobDetails.DataGrid.Rows(0) Is Nothing) Then
            Me.userControlDataGridavwJobDetails.DataGrid.Rows(0).Activate()
        End If


    End Sub

    ''' <summary>
    ''' Its signature fits a component event, so it can be subscribed to refill the grid when that
    ''' event fires.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub


    ''' <summary>
    ''' Paging is turned off so one fill loads every row, then the previous FillByPage value is
    ''' restored so later refreshes page as before.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim Fill As Boolean
            Fill = Me.userControlDataGridavwJobDetails.DataGrid.FillByPage
            Me.userControlDataGridavwJobDetails.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridavwJobDetails.DataGrid.FillByPage = Fill
        End If

    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub


    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Cancelling the dialog does nothing; on OK the grid is written to the chosen .xls
            ' file, which is then opened with the application associated with that extension.
            Using saveFile As New System.Windows.Forms.SaveFileDialog
            saveFile.DefaultExt = "xls"
            saveFile.Filter = "Excel file (*.xls)|*.xls"
            If saveFile.ShowDialog = DialogResult.OK Then
                Using excelExporter As New UltraGridExcelExporter
                excelExporter.Export(Me.userControlDataGridavwJobDetails.DataGrid, saveFile.FileName)
                End Using
                System.Diagnostics.Process.Start(saveFile.FileName)
            End If
            End Using
        End If

    End Sub


    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview dialog is bound to the grid print document on first use. This binding
        ' happens even when the work item is inactive; only showing the dialog is gated.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub



    ''' <summary>
    ''' Also reached by a double-click in Select mode through Select_Click. Setting DialogResult
    ''' closes a modal parent form, and the caller then reads SelectedRow; ParentForm must not be
    ''' Nothing.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentDataRow Is Nothing Then
        Else
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means there is no current row; otherwise the index is used
            ' directly as a position in the DataView.
            If Me.userControlDataGridavwJobDetails.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwJobDetails.DataView.Item(Me.userControlDataGridavwJobDetails.DataGrid.CurrentRowIndex).Row
            End If
        End Get

    End Property

End Class

End Namespace
