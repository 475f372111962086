' Shows work-hours rows in a read-only grid, filtered by one job ID, as a smart part whose title
' reflects either select or work-with mode. The host sets WorkWithMode, FillMethod and FillByRow
' through IFilteredView before the load step runs. A FillByRow carrying a non-null lngJobID fixes
' the filter, hides its input and makes the load step fill the grid at once. FillData copies the
' job ID from the text box into the grid control, fills it, and passes the resulting DataSet to
' the controller's work item. The command handlers act only while that work item is active; Select
' stores the current row and closes the parent form with OK.
Imports System.Globalization
Imports System.ComponentModel
Imports Deklarit.Win.UI
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Exceptions
Imports Deklarit.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Namespace SmartParts

<SmartPart()> _
Partial Public Class avwWorkHoursUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Set by the host; it decides the title, which double-click handler the load step attaches,
    ''' and which work item type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler and read through SelectedRow, so it stays Nothing until a row
    ''' is selected.
    ''' </summary>
    Private m_RowSelected As DataRow

    ''' <summary>
    ''' Stored through FillMethod; within this class it is only assigned.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Supplies the fixed job ID filter when it has an lngJobID column whose value is not DBNull.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As aWorkHoursController
    ''' <summary>
    ''' Set to true only by LoadDefault and never reset here; when true, the load step fills the
    ''' grid without waiting for a command.
    ''' </summary>
    Private parameterSeted As Boolean

    Sub New()


        InitializeComponent()

        ' Initial title and description built from resource text; SetSmartPartInfoInformation
        ' later replaces both.
        smartPartInfo1 = New SmartPartInfo( _
         Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwWorkHoursDescription, _
         Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwWorkHoursDescription)

        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)
        ' Attached once in the constructor whatever the mode, unlike the double-click handlers
        ' that the load step chooses.
        AddHandler Me.userControlDataGridavwWorkHours.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()
    End Sub

    Private Sub Localize()
        Me.label1lngJobID.Text = StringResources.avwWorkHourslngJobIDParameter
    End Sub

    ''' <summary>
    ''' Delegates to the provider, which holds the single SmartPartInfo created above.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    <CreateNew()> Public Property Controller() As aWorkHoursController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aWorkHoursController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after building, when Controller has already been injected; it registers a selected-rows
    ''' provider over this grid in the work item's services so other parts can read the grid
    ''' selection.
    ''' </summary>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        Dim ProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwWorkHoursDataSet)(Me.userControlDataGridavwWorkHours.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), ProviderService)
    End Sub
    ''' <summary>
    ''' The mode must be set before the load step, which reads it once to choose the double-click
    ''' handler.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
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
        ' For example, Select mode gives the resource word followed by " aWorkHours " with a
        ' trailing space; the description then copies the title, so message boxes use the same
        ' caption.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = _
                    String.Format("{0} aWorkHours ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = _
                    String.Format("{0} aWorkHours ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwWorkHoursUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Chosen once at load; changing WorkWithMode afterwards does not rewire the double-click
        ' handler.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwWorkHours.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridavwWorkHours.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If


        ' Rows cannot be deleted, edited or added, while filtering, the group-by area and
        ' single-column header sorting stay available.
        Me.userControlDataGridavwWorkHours.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWorkHours.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWorkHours.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwWorkHours.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwWorkHours.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwWorkHours.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle


        ' Must run before the check below, because it sets parameterSeted and the text box value
        ' that FillData reads.
        LoadDefault()
        If parameterSeted Then
            ' Paging is switched on for this automatic fill; with no fixed parameter, nothing is
            ' loaded until a command calls FillData.
            Me.userControlDataGridavwWorkHours.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' Starts at "0", so if no row supplies a job ID, FillData queries with job ID 0.
        Me.textlngJobID.Text = "0"
        If Not m_FillByRow Is Nothing Then
            Dim FilterText As String = ""
            ' The host's row may lack the column, and a DBNull value counts as no filter, so in
            ' either case the input stays visible.
            If m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso _
             Not m_FillByRow("lngJobID") Is DBNull.Value Then
                Deklarit.Win.Helper.FormHelperClass.SetValue(Me.textlngJobID, _
                     m_FillByRow("lngJobID").ToString, _
                     m_FillByRow.Table.Columns("lngJobID").DataType)
                parameterSeted = True
                Me.textlngJobID.Visible = False
                Me.label1lngJobID.Visible = False
                ' Each value is added with a leading comma that Substring(1) later strips; job 42
                ' gives ",42 " and then "42 " in the caption.
                FilterText = FilterText & "," & m_FillByRow("lngJobID").ToString & " "
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The resource word is joined straight to "avwWorkHours " with no space in
                    ' between.
                    Me.Text = Deklarit.Resources.Resources.Select & "avwWorkHours " & _
                               Deklarit.Resources.Resources.For & " " & FilterText.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwWorkHours " & _
                                Deklarit.Resources.Resources.For & " " & FilterText.Substring(1)
                End If
            End If
        End If
    End Sub
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            ' Only exceptions of the library's own type are caught below and shown; other
            ' failures, such as text that Long.Parse cannot read, reach the caller.
            userControlDataGridavwWorkHours.ParameterlngJobID = Long.Parse(Me.textlngJobID.Value.ToString, CultureInfo.CurrentCulture)
            userControlDataGridavwWorkHours.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item must match the mode, a selection-list work item in Select mode and
                ' a work-with work item otherwise; any other type makes CType throw.
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aWorkHoursSelectionListWorkItem).DataSet = userControlDataGridavwWorkHours.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.avwWorkHoursWorkWithWorkItem).DataSet = userControlDataGridavwWorkHours.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        ' Uses the description as the caption, which equals the title once
        ' SetSmartPartInfoInformation has run.
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender must be a numeric editor or the cast throws; selecting all the text lets
        ' typing replace the whole value.
        Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        editor.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a detached row of the shared parameter schema from the current text box value; the
    ''' row is never added to its table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow

        Dim ParameterTable As DataTable = GetParameterDataTable()
        Dim ParameterRow As DataRow = ParameterTable.NewRow
        ParameterRow("lngJobID") = Long.Parse(Me.textlngJobID.Value.ToString, CultureInfo.CurrentCulture)
        Return ParameterRow

    End Function

    ''' <summary>
    ''' Shared so callers can build a matching parameter table without an instance; its one Int64
    ''' column uses the same lngJobID name that LoadDefault looks for.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable

        Dim ParameterTable As New DataTable("Parameters")
        Dim ParameterColumn As New DataColumn("lngJobID", GetType(Long))
        ParameterTable.Columns.Add(ParameterColumn)
        Return ParameterTable

    End Function
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub

    Private Sub DefaultAction()


    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has at least one row.
        If Me.userControlDataGridavwWorkHours.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwWorkHours.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwWorkHours.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Matches a component event handler signature; it refills using whatever job ID the text box
    ''' holds now.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("FillAll")> _
      Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' Saves the paging setting, turns paging off so all rows load, then restores the saved
        ' value.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean = Me.userControlDataGridavwWorkHours.DataGrid.FillByPage
            Me.userControlDataGridavwWorkHours.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwWorkHours.DataGrid.FillByPage = fillByPage


        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Refresh")> _
     Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()

        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The dialog is disposed when the block ends; after exporting, the file is opened with
            ' Process.Start, which uses the program the shell associates with it.
            Using dialog As New SaveFileDialog()
            dialog.DefaultExt = "xls"
            dialog.Filter = "Excel file (*.xls)|*.xls"
            If dialog.ShowDialog() = DialogResult.OK Then
                Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExporter.Export(Me.userControlDataGridavwWorkHours.DataGrid, dialog.FileName)
                End Using
                System.Diagnostics.Process.Start(dialog.FileName)
            End If
            End Using

        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The preview document is wired on the first print and reused later; this happens before
        ' the status check, so it runs even while the work item is inactive.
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

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Select")> _
       Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            'hay que usar RowSelected porque en el caso de estar usando un GroupByRowDescriptor, current row retorna el row del grupo y no el record asociado
            Me.m_RowSelected = CurrentDataRow
            ' Needs a parent form; setting DialogResult on a modal form closes it, after which the
            ' host can read SelectedRow.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    'Manejadores de eventos de los controles--------------------------------------------------------

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is active and the grid has a current row.
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
                     Not CurrentDataRow Is Nothing
    End Function

    'Propiedades privadas-----------------------------------------------------------------

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no current row; any other index selects a row of the DataView,
            ' so index 2 returns the view's third row.
            If Me.userControlDataGridavwWorkHours.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwWorkHours.DataView(Me.userControlDataGridavwWorkHours.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class
End Namespace
