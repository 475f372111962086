' Shows traceability rows for one job ID in a read-only Infragistics grid, either as a work-with
' list or as a selection list. The host sets WorkWithMode and FillByRow through IFilteredView
' before the control loads. On Load, LoadDefault copies lngJobID from FillByRow into the parameter
' editor. If a value was found, FillData fills the grid and hands the resulting DataSet to the
' controller's work item, cast to a type chosen by mode. The command handlers act only while that
' work item is Active, and in Select mode the chosen row is read back through SelectedRow.
Imports System.Data.OleDb
Imports System.Data
Imports DeKlarit.Resources
Imports DeKlarit.windowHelper

Imports DeKlarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeKlarit.Practices.CompositeUI.WinForms
Imports DeKlarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.Commands

Imports NetAdvantage.WinForms
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Services
Imports Infragistics.Win
Imports NetAdvantage.Controllers
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.Helper.FormHelperClass

Namespace SmartParts
<SmartPart()> _
Public Class avwTraceabilityUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, DeKlarit.Practices.CompositeUI.IFilteredView
    ''' <summary>
    ''' Picks the caption text, the grid's double-click handler and the work item type that FillData
    ''' casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler, so it stays Nothing until a row is selected while the work item
    ''' is Active.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Source of the lngJobID parameter; when it is Nothing, the editor keeps its default of 0.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As aTraceabilityController
    ''' <summary>
    ''' Becomes True only when LoadDefault finds a non-null lngJobID, and nothing resets it. It
    ''' alone decides whether Load fills the grid automatically.
    ''' </summary>
    Dim parameterSeted As Boolean

#Region "Designer override"
    Public Sub New()
        components = Nothing
        InitializeComponent()
        ' Provisional title and description; SetSmartPartInfoInformation overwrites the title as
        ' soon as WorkWithMode or FillByRow is assigned.
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(DeKlarit.Resources.Resources.Providerfor & " " & StringResources.avwTraceabilityDescription, DeKlarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwTraceabilityDescription)
        Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        Me.infoProvider.Items.Add(Me.smartPartInfo1)
        AddHandler Me.userControlDataGridavwTraceability.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Me.Localize()
    End Sub

    Private Sub Localize()
        Me.label1lngJobID.Text = StringResources.avwTraceabilitylngJobIDParameter
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' ObjectBuilder injects a new controller during build-up; AddSelectedRowProviderService and
    ''' every command handler dereference it.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As aTraceabilityController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aTraceabilityController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after build-up, when m_Controller and its WorkItem exist. It registers a service that
    ''' exposes the grid's selected rows to the rest of the work item under
    ''' ISelectedRowsProviderService.
    ''' </summary>
    <DeKlarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    public Sub AddSelectedRowProviderService()
        Dim svc As New DeKlarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwTraceabilityDataSet)(Me.userControlDataGridavwTraceability.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(DeKlarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), svc)
    End Sub

    ''' <summary>
    ''' Load reads this value, so it must be set before the control loads; assigning it also
    ''' refreshes the caption.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode  Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            Me.SetSmartPartInfoInformation()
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
            Me.SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' Select mode prefixes the Select resource, and every other mode prefixes Workwith; the
    ''' description is then copied from the title.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aTraceability ", DeKlarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aTraceability ", DeKlarit.Resources.Resources.Workwith)
        End If
        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' Wires double-click to selection or to the work-with handler, depending on mode. It then
    ''' locks the grid against edits, adds and deletes, while keeping filtering, group-by and
    ''' single-column sorting. Without a job ID from FillByRow the grid stays empty until FillAll or
    ''' Refresh runs.
    ''' </summary>
    Private Sub avwTraceabilityUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwTraceability.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler Me.userControlDataGridavwTraceability.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        Me.userControlDataGridavwTraceability.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwTraceability.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwTraceability.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwTraceability.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwTraceability.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwTraceability.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        LoadDefault()
        If parameterSeted Then
            Me.userControlDataGridavwTraceability.DataGrid.FillByPage = True
            Me.FillData()
        End If
    End Sub

    ''' <summary>
    ''' The editor is reset to 0 first, so an absent or null lngJobID leaves FillData with job 0. A
    ''' found value is converted with the source column's type, and the editor and label are hidden
    ''' so the user cannot change it.
    ''' </summary>
    Private Sub LoadDefault()
        textlngJobID.Text = "0"
        If Not m_FillByRow Is Nothing Then
            Dim sParameter As String = ""
            If m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso Not m_FillByRow("lngJobID") Is System.DBNull.Value Then
                SetValue(Me.textlngJobID, m_FillByRow("lngJobID").ToString, m_FillByRow.Table.Columns("lngJobID").DataType)
                parameterSeted = True
                Me.textlngJobID.Visible = False
                Me.label1lngJobID.Visible = False
                ' Each value is added with a leading comma, which Substring(1) strips later. For
                ' example, job 42 gives ",42 " and the caption ends in "42 ".
                sParameter = sParameter & "," & m_FillByRow("lngJobID").ToString & " "
            End If

            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = DeKlarit.Resources.Resources.Select & "avwTraceability " & DeKlarit.Resources.Resources.For & " " & sParameter.Substring(1)
                Else
                    Me.Text = DeKlarit.Resources.Resources.Workwith & "avwTraceability " & DeKlarit.Resources.Resources.For & " " & sParameter.Substring(1)
                End If
            End If
        End If
    End Sub

    ' double clic on grid fires select command
    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' The editor value is parsed as Int64 in the current culture before Fill runs, so the grid
    ''' always uses the visible or hidden editor value. The work item cast must match the mode:
    ''' Select expects aTraceabilitySelectionListWorkItem and other modes expect
    ''' avwTraceabilityWorkWithWorkItem. Only Deklarit.Exception is caught and shown to the user.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' The first step is set the parameters for fill the grid
            Me.userControlDataGridavwTraceability.ParameterlngJobID = System.Int64.Parse(Me.textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
            ' fill the gird
            Me.userControlDataGridavwTraceability.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                DirectCast(m_Controller.WorkItem, aTraceabilitySelectionListWorkItem).DataSet = Me.userControlDataGridavwTraceability.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, avwTraceabilityWorkWithWorkItem).DataSet = Me.userControlDataGridavwTraceability.DataView.Table.DataSet
            End If
        Catch exp As Deklarit.Exception
            Me.ShowMessage(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The caption is the description, which mirrors the mode-based title.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selects the whole numeric value when the editor gains focus, so typing replaces the value
    ''' rather than appending to it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim EditorNumeric As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        EditorNumeric.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a row with the GetParameterDataTable schema from the current editor value; the row is
    ''' returned without being added to its table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim paramDataTable As DataTable = GetParameterDataTable()
        Dim row As DataRow = paramDataTable.NewRow()
        row("lngJobID") = System.Int64.Parse(Me.textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
        Return row
    End Function

    ''' <summary>
    ''' Shared, so callers can get the parameter schema (one Int64 column, lngJobID, in a table
    ''' named Parameters) without an instance.
    ''' </summary>
    Public shared Function GetParameterDataTable() As DataTable
        Dim dt As DataTable = New DataTable("Parameters")
        Dim column As DataColumn
        column = New DataColumn("lngJobID", GetType(System.Int64))
        dt.Columns.Add(column)
        Return dt
    End Function

#End Region

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    ''' <summary>
    ''' The count check guards against calling Rows(0) on an empty grid.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridavwTraceability.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwTraceability.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwTraceability.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Its signature matches ComponentEventArgs events, so it can subscribe directly; it refills
    ''' with the current parameter.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As DeKlarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub

#Region "WebCommands"

    ''' <summary>
    ''' Paging is switched off for one FillData call, so every row is fetched, and the previous
    ''' FillByPage value is then restored. After an automatic load that value is True.
    ''' </summary>
    <DeKlarit.Practices.CompositeUI.LocalCommandHandlerAttribute("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Get the FillByPage from the grid, because if the wokitem is created and SetShowMode is execute, it's true
            ' If fillpage is true, doesn't bring all the data
            Dim currentFillByPage As Boolean = Me.userControlDataGridavwTraceability.DataGrid.FillByPage
            Me.userControlDataGridavwTraceability.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridavwTraceability.DataGrid.FillByPage = currentFillByPage
        End If
    End Sub

    <DeKlarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub

    ''' <summary>
    ''' Exports the grid as currently laid out to the chosen .xls file, then opens the file with its
    ''' associated application. Cancelling the dialog does nothing.
    ''' </summary>
    <DeKlarit.Practices.CompositeUI.LocalCommandHandlerAttribute("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using sfd As New SaveFileDialog()
            sfd.DefaultExt = "xls"
            sfd.Filter = "Excel file (*.xls)|*.xls"

            If (sfd.ShowDialog() = DialogResult.OK) Then
                Using uge As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                uge.Export(Me.userControlDataGridavwTraceability.DataGrid, sfd.FileName)
                End Using
                System.Diagnostics.Process.Start(sfd.FileName)
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The preview dialog is bound to the grid print document only on first use, and later calls
    ''' reuse that setup. The setup runs even when the work item is not Active, but the preview is
    ''' shown only when it is.
    ''' </summary>
    <DeKlarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Print")> _
      Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        'Solve the problem for the printing preview column setting
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Stores the current row, which is Nothing if the grid has no current row. It then sets the
    ''' parent form's DialogResult to OK, which closes a modally shown form so the host can read
    ''' SelectedRow.
    ''' </summary>
    <DeKlarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is Active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function

    ''' <summary>
    ''' A CurrentRowIndex of -1 means there is no current row. Any other index is looked up in the
    ''' grid's DataView, so it follows the view's order rather than the table's.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridavwTraceability.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return Me.userControlDataGridavwTraceability.DataView.Item(Me.userControlDataGridavwTraceability.DataGrid.CurrentRowIndex).Row()
        End Get
    End Property
End Class
End Namespace
