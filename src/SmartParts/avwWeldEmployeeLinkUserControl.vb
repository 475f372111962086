' Shows weld-employee link rows for one weld ID in a grid, either for browsing (WorkWith mode) or
' for picking a row (Select mode). The host sets WorkWithMode and FillByRow first. The load
' handler then wires the double-click action for the mode, makes the grid read-only, copies the
' weld ID from FillByRow into the hidden parameter box and fills the grid only if an ID was found.
' FillData parses that box into the grid's parameter, fills the grid and hands the resulting
' DataSet to the controller's work item, cast by mode. The Refresh, FillAll, ExportExcel and
' Select commands act only while that work item is Active, and Print opens its preview only then.
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Resources
Imports System.IO
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class avwWeldEmployeeLinkUserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, IFilteredView

#Region "Declarations"

    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Holds the row chosen by SelectHandler and is exposed through SelectedRow; it stays Nothing
    ''' until a selection is made.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Source of the weld ID parameter, read by LoadDefault; when it is Nothing the filter stays at
    ''' its default of 0.
    ''' </summary>
    Private m_FillByRow As System.Data.DataRow

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As Controllers.aWeldEmployeeLinkController


#End Region

#Region "Constructor"
    Public Sub New()

        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Initial caption built from resource strings; SetSmartPartInfoInformation overwrites
        ' Title and Description whenever WorkWithMode or FillByRow is set.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
            Resources.Providerfor & " " & StringResources.avwWeldEmployeeLinkDescription, _
            Resources.WorkWithTitle & " " & StringResources.avwWeldEmployeeLinkDescription)

        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridavwWeldEmployeeLink.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()


        'Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub Localize()
        Me.label1lngWeldID.Text = StringResources.avwWeldEmployeeLinklngWeldIDParameter
    End Sub

#End Region

#Region "Interfaces Implementation"

#Region "Shared between WorkWith and Selection"
    Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        ' Delegates to the provider holding the single SmartPartInfo added in the constructor.
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' ObjectBuilder creates and injects a new controller when the control is built; until then
    ''' m_Controller is Nothing, and the command handlers and FillData dereference it.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As Controllers.aWeldEmployeeLinkController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aWeldEmployeeLinkController)
            m_Controller = Value
        End Set
    End Property

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
     Public Sub AddSelectedRowProviderService()

        ' Wraps the grid so its selected rows are exposed typed to the dataset, and registers it
        ' on the controller's work item under ISelectedRowsProviderService. It runs on OnBuiltUp,
        ' after injection, so m_Controller is already set.
        Dim oselectedRowsProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwWeldEmployeeLinkDataSet)(userControlDataGridavwWeldEmployeeLink.DataGrid)

        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), oselectedRowsProviderService)

    End Sub

    'set Work With Mode (Select or WorkWith)
    WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            ' Recomputes the caption so it matches the new mode.
            SetSmartPartInfoInformation()
        End Set
    End Property
    'Set Aditional method for fill dataset
    WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property
    'set row for fill dataset
    WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            ' The caption depends only on the mode, so this refresh gives the same title as the
            ' last WorkWithMode setting.
            SetSmartPartInfoInformation()
        End Set
    End Property


#End Region

#Region "Selection Support"
    ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region

#End Region

#Region "Form Handlers"
    ''' <summary>
    ''' Any mode other than Select falls to the Workwith prefix; Description is kept equal to Title,
    ''' which ShowMessage uses as its caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aWeldEmployeeLink ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aWeldEmployeeLink ", Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwWeldEmployeeLinkUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The double-click handler is picked once, at Load, so WorkWithMode must be set before the
        ' control loads. In Select mode only a double-click on a row selects.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridavwWeldEmployeeLink.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwWeldEmployeeLink.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        ' Rows can't be edited, deleted or added here; users may only filter, group by dragging
        ' headers and sort on one column.
        userControlDataGridavwWeldEmployeeLink.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridavwWeldEmployeeLink.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridavwWeldEmployeeLink.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridavwWeldEmployeeLink.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridavwWeldEmployeeLink.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        userControlDataGridavwWeldEmployeeLink.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle


        ' LoadDefault must run before the check below, because it is the only place that sets
        ' parameterSeted.
        LoadDefault()

        If parameterSeted Then
            ' Paged filling applies to the automatic fill; FillAll turns it off for one full fill.
            userControlDataGridavwWeldEmployeeLink.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub

#Region "Form initialization and default values"
    Private Sub LoadDefault()

        ' Defaults to "0" so the Long.Parse in FillData and GetParameterRow has numeric text when
        ' no FillByRow supplies a value.
        Me.textlngWeldID.Text = "0"



        If Not (m_FillByRow Is Nothing) Then
            Dim stitles As String

            stitles = ""
            ' Needs both the column and a non-null value; otherwise the box keeps "0", stays
            ' visible, and parameterSeted stays False, so no automatic fill happens.
            If m_FillByRow.Table.Columns.Contains("lngWeldID") AndAlso Not (m_FillByRow("lngWeldID") Is System.DBNull.Value) Then
                FormHelperClass.SetValue(Me.textlngWeldID, m_FillByRow("lngWeldID").ToString(), CType(m_FillByRow.Table.Columns("lngWeldID").DataType, System.Type))
                parameterSeted = True
                ' The caller fixes the value, so the editor and its label are hidden.
                Me.textlngWeldID.Visible = False
                Me.label1lngWeldID.Visible = False
                ' Each value is appended with a leading comma that Substring(1) strips later; for
                ' a weld ID of 42, stitles becomes ",42 " and the caption ends with "42 ".
                stitles += "," & m_FillByRow("lngWeldID").ToString() & " "
            End If


            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The resource prefix is joined directly to "avwWeldEmployeeLink " with no
                    ' space, then followed by the For resource and the weld IDs.
                    Me.Text = Resources.Select & "avwWeldEmployeeLink " & Resources.For & " " & stitles.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "avwWeldEmployeeLink " & Resources.For & " " & stitles.Substring(1)
                End If

            End If

        End If

    End Sub
#End Region

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#Region "FillData"
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' The box text is parsed with the current culture and assigned before Fill is called;
            ' non-numeric text throws a FormatException, which the catch below does not handle.
            userControlDataGridavwWeldEmployeeLink.ParameterlngWeldID = Long.Parse(textlngWeldID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)

            userControlDataGridavwWeldEmployeeLink.Fill()

            ' The cast must match the work item that hosts this view; a mismatch raises an
            ' InvalidCastException that is not caught here.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, WorkItems.aWeldEmployeeLinkSelectionListWorkItem).DataSet = userControlDataGridavwWeldEmployeeLink.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, WorkItems.avwWeldEmployeeLinkWorkWithWorkItem).DataSet = userControlDataGridavwWeldEmployeeLink.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ' Only Deklarit.Exception is reported to the user; any other exception propagates to
            ' the caller.
            ShowMessage(ex.Message)
        End Try

    End Sub

#End Region

#Region "Utils"
    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#Region "Events Handlers"
    'Auxiliar Methods

    'MaskedEditor
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The implicit conversion from Object relies on late binding, and the sender must be an
        ' UltraNumericEditor. Selecting all text on entry lets typing replace the whole value.
        Dim numericEditor As UltraNumericEditor = sender
        numericEditor.SelectAll()

    End Sub

    ''' <summary>
    ''' Builds one row in the GetParameterDataTable schema from the weld ID box; NewRow does not add
    ''' the row to its table.
    ''' </summary>
    Private Function GetParameterRow() As System.Data.DataRow

        Dim rowParameter As System.Data.DataRow
        Dim tableParameters As System.Data.DataTable

        tableParameters = GetParameterDataTable()

        rowParameter = tableParameters.NewRow()
        rowParameter("lngWeldID") = Long.Parse(textlngWeldID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)


        Return rowParameter
    End Function
    ''' <summary>
    ''' Shared, so callers can get the parameter schema without an instance: a table named
    ''' "Parameters" with a single Long column "lngWeldID".
    ''' </summary>
    Public Shared Function GetParameterDataTable() As System.Data.DataTable
        Dim colParameter1 As System.Data.DataColumn
        Dim tableParameters As System.Data.DataTable

        tableParameters = New System.Data.DataTable("Parameters")

        colParameter1 = New System.Data.DataColumn("lngWeldID", GetType(Long))
        tableParameters.Columns.Add(colParameter1)


        Return tableParameters
    End Function
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub
    Private Sub DefaultAction()
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has at least one row.
        If userControlDataGridavwWeldEmployeeLink.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwWeldEmployeeLink.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwWeldEmployeeLink.DataGrid.Rows(0).Activate()
        End If
    End Sub

#End Region

#Region "Local Commands Handlers"

    ''' <summary>
    ''' Unlike the command handlers, this refill does not check the work item's status.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            Dim bFillByPageInGrid As Boolean
            ' Saves and restores FillByPage so that a one-off full fill leaves paging unchanged
            ' for later refreshes.
            bFillByPageInGrid = userControlDataGridavwWeldEmployeeLink.DataGrid.FillByPage
            userControlDataGridavwWeldEmployeeLink.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwWeldEmployeeLink.DataGrid.FillByPage = bFillByPageInGrid

        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using sfdExportFile As New SaveFileDialog()


            ' The dialog proposes the .xls extension and lists only .xls files.
            sfdExportFile.DefaultExt = "xls"
            sfdExportFile.Filter = "Excel file (*.xls)|*.xls"


            If sfdExportFile.ShowDialog() = DialogResult.OK Then
                Using ugexcelGrid As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                ugexcelGrid.Export(Me.userControlDataGridavwWeldEmployeeLink.DataGrid, sfdExportFile.FileName)
                End Using
                ' Opens the exported file with the shell's default program for its extension.
                System.Diagnostics.Process.Start(sfdExportFile.FileName)
            End If
            End Using


        End If

    End Sub


    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The print document is attached once, on the first Print, and reused afterwards; this
        ' happens before the status check, so it runs even when the work item is inactive.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then

            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""

        End If

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ultraPrintPreviewDialog1.ShowDialog(Me)

        End If

    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ' CurrentDataRow can be Nothing when no row is current; the form still closes with OK,
            ' and SelectedRow then returns Nothing. Setting DialogResult on a modal parent form
            ' closes it.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK

        End If
    End Sub


    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is Active and a row is current.
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function


    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no current row; otherwise the index is looked up in the
            ' DataView, so it follows the view's sort and filter order.
            If userControlDataGridavwWeldEmployeeLink.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return Me.userControlDataGridavwWeldEmployeeLink.DataView.Item(userControlDataGridavwWeldEmployeeLink.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

#End Region

#Region "Declarations"

    ''' <summary>
    ''' Set True only by LoadDefault once FillByRow supplies a weld ID; it gates both the initial
    ''' fill and the "for" caption.
    ''' </summary>
    Private parameterSeted As Boolean


#End Region

End Class
End Namespace
