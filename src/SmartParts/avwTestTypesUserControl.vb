' Shows aTestTypes rows in an Infragistics grid filtered by one strType value, used either to
' browse or to pick a row. The host sets WorkWithMode, FillMethod and FillByRow after
' construction. Load then makes the grid read-only, wires double-click for the mode, applies any
' strType found in FillByRow, and fills the grid only when that value was found. FillData pushes
' the text box value into the grid control, fills it and hands the resulting DataSet to the
' controller's work item, whose concrete type depends on the mode.
Option Strict On
Option Explicit On 

Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.Data
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.Helper
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win.Printing
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services

Namespace SmartParts
<SmartPart()> _
Partial Public Class avwTestTypesUserControl
	Implements ISmartPartInfoProvider, IFilteredView

	''' <summary>
	''' The only info in infoProvider; SetSmartPartInfoInformation rewrites its Title and
	''' Description, and ShowMessage uses the Description as the message box caption.
	''' </summary>
	Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

	Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow
   	Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Row supplied by the host; its strType column, when present and not DBNull, becomes a fixed
    ''' filter that the user cannot edit.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider

	Private m_Controller As Controllers.aTestTypesController
    ''' <summary>
    ''' Set only by LoadDefault when FillByRow supplied strType. Load fills the grid automatically
    ''' only in that case; otherwise the grid stays empty until FillData runs through a command or
    ''' RefreshGrid.
    ''' </summary>
    Private parameterSeted As Boolean

	Public Sub New()
		MyBase.New()
		InitializeComponent()
		' Initial title and description; they are replaced as soon as WorkWithMode or FillByRow is
		' assigned.
		smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwTestTypesDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwTestTypesDescription)

		' Create an aggregate SmartPartInfoProvider and add
		' the SmartPartInfo instances to the providers list

		infoProvider = New SmartPartInfoProvider
		' GetSmartPartInfo delegates to this provider, so the host sees the same smartPartInfo1
		' object that is retitled later.
		infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridavwTestTypes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
		Localize()
	End Sub

	Private Sub Localize()

		label1strType.Text = StringResources.avwTestTypesstrTypeParameter

	End Sub

	Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
		Return infoProvider.GetSmartPartInfo(smartPartInfoType)
	End Function

    ''' <summary>
    ''' ObjectBuilder injects a new controller when the view is built. Most handlers dereference
    ''' m_Controller, so the view must be created through the builder.
    ''' </summary>
    <CreateNew()> Public Property Controller() As Controllers.aTestTypesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aTestTypesController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after injection, so m_Controller is already set. It registers a service in the work
    ''' item that exposes the grid's selected rows to other components.
    ''' </summary>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        Dim selectedRowProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwTestTypesDataSet)(Me.userControlDataGridavwTestTypes.DataGrid)
		m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowProvider)
	End Sub

    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            ' Both WorkWithMode and FillByRow recompute the title, and the title depends only on
            ' the mode, so the order in which the host sets them does not matter.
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
        ' For example, in Select mode the title becomes the localized Select text followed by "
        ' aTestTypes ", trailing space included; the description is set to the same text.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aTestTypes ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aTestTypes ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwTestTypesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Double-click is wired in Load because the mode is set after construction. In
        ' SelectFromList a double-click on a row selects the current row.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwTestTypes.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridavwTestTypes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is read-only (no delete, update or add), but row filtering, group-by and
        ' single-column sorting stay available.
        Me.userControlDataGridavwTestTypes.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwTestTypes.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwTestTypes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwTestTypes.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwTestTypes.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwTestTypes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' LoadDefault must run before the check below because it is what sets parameterSeted.
        LoadDefault()
        If parameterSeted Then
            ' Paged filling is used for the automatic fill; FillAll switches it off temporarily to
            ' load everything.
            Me.userControlDataGridavwTestTypes.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' Cleared first, so a missing column, a DBNull value or no FillByRow at all leaves the
        ' filter empty.
        textstrType.Text = ""
        If Not m_FillByRow Is Nothing Then
            Dim criteriaAsString As String = ""
            Dim valueSet As Boolean = False
            ' Contains is checked before indexing, so a host row without a strType column is
            ' ignored instead of throwing.
            If (m_FillByRow.Table.Columns.Contains("strType") AndAlso Not m_FillByRow("strType") Is DBNull.Value) Then
                valueSet = True
            End If
            If valueSet Then
                ' The value is converted using the column's data type. The text box and label are
                ' then hidden so the fixed filter cannot be changed.
                FormHelperClass.SetValue(Me.textstrType, m_FillByRow("strType").ToString, m_FillByRow.Table.Columns("strType").DataType)
                parameterSeted = True
                Me.textstrType.Visible = False
                Me.label1strType.Visible = False
                ' Each value is appended with a leading comma that Substring(1) strips later; for
                ' strType "ABC" this gives ",ABC ", and the title ends with "ABC ".
                criteriaAsString = criteriaAsString & "," & m_FillByRow("strType").ToString & " "
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwTestTypes " & Deklarit.Resources.Resources.For & " " & criteriaAsString.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwTestTypes " & Deklarit.Resources.Resources.For & " " & criteriaAsString.Substring(1)
                End If
            End If
        End If
    End Sub

	Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
		SelectHandler(sender, e)
	End Sub

    ''' <summary>
    ''' The filter is read from the text box each time, so it holds either the hidden FillByRow
    ''' value or what the user typed. Only Deklarit.Exception is caught and shown; other exceptions
    ''' propagate to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            userControlDataGridavwTestTypes.ParameterstrType = Me.textstrType.Text
            userControlDataGridavwTestTypes.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The cast must match the work item the controller was created with: a
                ' selection-list work item in Select mode, a work-with work item otherwise.
                CType(m_Controller.WorkItem, WorkItems.aTestTypesSelectionListWorkItem).DataSet = userControlDataGridavwTestTypes.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.avwTestTypesWorkWithWorkItem).DataSet = userControlDataGridavwTestTypes.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
		MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

	Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
		' Selects the whole value when the editor gains focus, so typing replaces it rather than
		' inserting.
		CType(sender, UltraNumericEditor).SelectAll()
	End Sub

	''' <summary>
	''' Returns a detached row from a fresh Parameters table with the current text box value; for
	''' example, typed "ABC" gives a row whose strType is "ABC". The row is never added to its
	''' table.
	''' </summary>
	Private Function GetParameterRow() As DataRow
		Dim parameterRow As DataRow

		Dim parameterDataTable As DataTable

		parameterDataTable = GetParameterDataTable()

		parameterRow = parameterDataTable.NewRow()

		parameterRow("strType") = textstrType.Text

		Return parameterRow

	End Function
	''' <summary>
	''' Shared, so callers can obtain the parameter schema, a single String column named strType,
	''' without a view instance.
	''' </summary>
	Shared Function GetParameterDataTable() As DataTable
		Dim parameterDataTable As DataTable

		Dim strTypeColumn As DataColumn

		parameterDataTable = New DataTable("Parameters")

		strTypeColumn = New DataColumn("strType", GetType(System.String))
		parameterDataTable.Columns.Add(strTypeColumn)

		Return parameterDataTable
	End Function

	Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

	End Sub

	Private Sub DefaultAction()

    End Sub

    Private Sub DataGrid_SetFocus()
        ' Count is checked before indexing, so an empty grid activates nothing.
        If userControlDataGridavwTestTypes.DataGrid.Rows.Count > 0 AndAlso userControlDataGridavwTestTypes.DataGrid.Rows(0) IsNot Nothing Then
            userControlDataGridavwTestTypes.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Event-handler signature for ComponentEventArgs notifications; it reloads with the current
    ''' filter text.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The current paging setting is saved, forced off so FillData loads every row, and
            ' then restored.
            Dim fillByPage As Boolean = userControlDataGridavwTestTypes.DataGrid.FillByPage
            userControlDataGridavwTestTypes.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwTestTypes.DataGrid.FillByPage = fillByPage
        End If
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Using disposes the dialog. The exporter is disposed before Process.Start opens the
            ' written file with its associated application.
            Using fd As New SaveFileDialog()
            fd.DefaultExt = "xls"
            fd.Filter = "Excel file (*.xls)|*.xls"
            If fd.ShowDialog() = DialogResult.OK Then
                Using xlsExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                xlsExporter.Export(userControlDataGridavwTestTypes.DataGrid, fd.FileName)
                End Using
                Process.Start(fd.FileName)
            End If
            End Using
        End If
    End Sub
	<LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview dialog is bound to the grid print document on first use; later calls reuse
        ' that binding.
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

	<LocalCommandHandler("Select")> _
	Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
		If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
			' The row is stored for the host to read through SelectedRow. Setting DialogResult on
			' the parent form closes it when it is shown modally, so this needs a parent form.
			m_RowSelected = CurrentDataRow
			Me.ParentForm.DialogResult = DialogResult.OK
		End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' CurrentRowIndex -1 means no current row and yields Nothing. Any other value indexes
            ' the DataView, so the row is taken in the view's current order.
            Return If(userControlDataGridavwTestTypes.DataGrid.CurrentRowIndex = -1, Nothing, userControlDataGridavwTestTypes.DataView.Item(userControlDataGridavwTestTypes.DataGrid.CurrentRowIndex).Row)
        End Get
    End Property

End Class
End Namespace
