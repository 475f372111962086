' A composite-UI smart part that shows a read-only grid of quote-check rows, filtered by one
' section ID, for either browsing or picking a row. The host sets WorkWithMode and FillByRow, and
' the builder injects the controller. Once the part is built up, a selected-rows provider service
' over the grid is registered in the controller's work item. On load the grid is locked,
' LoadDefault copies the section ID from FillByRow into the parameter box, and FillData parses
' that value, fills the grid and passes the DataSet to the work item of the matching type. The
' command handlers act only while that work item is active, and Select stores the current row and
' closes the parent dialog with OK.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data
Imports DeKlarit.Win.Helper
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports NetAdvantage.WorkItems
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services


Namespace SmartParts
<SmartPart()> _
Partial Public Class avwQuoteCheckUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

#Region "Attributes"
    ''' <summary>
    ''' Chooses Select or browse behaviour for the title, the double-click handler and the work item
    ''' type that FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Filled only by SelectHandler and exposed through SelectedRow; it stays Nothing until a
    ''' selection happens.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Row supplied by the host; its lngSectionID column, when present and not DBNull, fixes the
    ''' filter.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As Controllers.aQuotesController
    ''' <summary>
    ''' Set by LoadDefault only when FillByRow supplies a section ID; the load handler fills the
    ''' grid automatically only in that case.
    ''' </summary>
    Private parameterSeted As Boolean
#End Region


#Region "Constructor"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()
        ' Title and description start from resource strings; SetSmartPartInfoInformation
        ' overwrites both once the mode or fill row is assigned.
        Me.smartPartInfo1 = New SmartPartInfo( _
                                Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwQuoteCheckDescription, _
                                Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwQuoteCheckDescription)

        ' Wraps the single SmartPartInfo so GetSmartPartInfo can answer the workspace by requested
        ' type.
        Me.infoProvider = New SmartPartInfoProvider()
        Me.infoProvider.Items.Add(Me.smartPartInfo1)

        AddHandler Me.userControlDataGridavwQuoteCheck.DataGrid.AfterRowActivate, New Global.System.EventHandler(AddressOf DataGrid_AfterRowActivate)

        Localize()

    End Sub

#Region "Localize"

    Private Sub Localize()
        Me.label1lngSectionID.Text = StringResources.avwQuoteChecklngSectionIDParameter
    End Sub
#End Region

#End Region

#Region "ISmartPartInfoProvider implementation"

    ''' <summary>
    ''' Delegates to the provider, which returns the info it holds for the requested type.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region


#Region "WorkItem Behavior"
    'Mapping the aQuotesWorkItem
    <CreateNew()> _
        Public Property Controller() As Controllers.aQuotesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aQuotesController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after the builder has injected Controller, so m_Controller is set here; the service
    ''' lets other components in the work item read the grid's selected rows.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()

        Dim service As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwQuoteCheckDataSet)(Me.userControlDataGridavwQuoteCheck.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)

    End Sub

#End Region


#Region "Interface implementation of IFilteredView"

    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            Me.m_WorkWithMode = Value
            ' The title depends only on the mode, so it is rebuilt here to follow the latest
            ' value.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            Me.m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

#End Region


#Region "Private Methods"

    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode the title is the Select resource followed by " aQuotes "; the
            ' description copies it, and ShowMessage uses it as its caption.
            Me.smartPartInfo1.Title = String.Format(("{0} aQuotes "), Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format(("{0} aQuotes "), Deklarit.Resources.Resources.Workwith)
        End If

        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

    Private Sub avwQuoteCheckUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode a double-click picks the row and closes the dialog, so the mode must
            ' be set before the control loads.
            AddHandler Me.userControlDataGridavwQuoteCheck.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler Me.userControlDataGridavwQuoteCheck.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        ' No delete, update or add-new in the grid, while row filtering, group-by and
        ' single-column sorting stay available.
        Me.userControlDataGridavwQuoteCheck.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridavwQuoteCheck.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridavwQuoteCheck.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        Me.userControlDataGridavwQuoteCheck.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridavwQuoteCheck.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwQuoteCheck.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' LoadDefault must run first because it is the only place parameterSeted becomes True.
        LoadDefault()

        If parameterSeted Then
            ' The grid loads at once, paged, only when the section comes from FillByRow; otherwise
            ' data arrives through Refresh or FillAll.
            Me.userControlDataGridavwQuoteCheck.DataGrid.FillByPage = True
            FillData()
        End If


    End Sub

    Private Sub LoadDefault()
        ' Reset to "0" so FillData's Long.Parse has a value even when no FillByRow is given.
        Me.textlngSectionID.Text = "0"

        If Not m_FillByRow Is Nothing Then
            Dim strColumns As String = ""
            ' If the column is missing or holds DBNull, the box keeps "0" and stays visible for
            ' the user to edit.
            If m_FillByRow.Table.Columns.Contains("lngSectionID") AndAlso Not m_FillByRow("lngSectionID") Is DBNull.Value Then
                FormHelperClass.SetValue(Me.textlngSectionID, m_FillByRow("lngSectionID").ToString, m_FillByRow.Table.Columns("lngSectionID").DataType)
                parameterSeted = True

                ' The section is fixed by the caller, so its input and label are hidden.
                Me.textlngSectionID.Visible = False
                Me.label1lngSectionID.Visible = False
                ' Each value gets a leading comma, which Substring(1) strips below; section 42
                ' gives ",42 ", then "42 ".
                strColumns = strColumns + "," + m_FillByRow("lngSectionID").ToString + " "
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' With section 42 the caption becomes the Select resource, "avwQuoteCheck ",
                    ' the For resource, a space and "42 ".
                    Me.Text = Deklarit.Resources.Resources.Select + "avwQuoteCheck " + Deklarit.Resources.Resources.For + " " + strColumns.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "avwQuoteCheck " + Deklarit.Resources.Resources.For + " " + strColumns.Substring(1)
                End If
            End If

        End If

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub
#End Region


    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

        Try
            ' Only Deklarit.Exception is caught below, so a value that Long.Parse rejects in the
            ' current culture propagates to the caller.
            Me.userControlDataGridavwQuoteCheck.ParameterlngSectionID = Long.Parse(Me.textlngSectionID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
            Me.userControlDataGridavwQuoteCheck.Fill()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The cast needs the work item type that matches the mode; it receives the filled
                ' DataSet for the rest of the work item.
                CType(Me.m_Controller.WorkItem, aQuotesSelectionListWorkItem).DataSet = Me.userControlDataGridavwQuoteCheck.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, avwQuoteCheckWorkWithWorkItem).DataSet = Me.userControlDataGridavwQuoteCheck.DataView.Table.DataSet
            End If

        Catch exc As Deklarit.Exception
            ShowMessage(exc.Message)
        End Try

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selecting all text on entry makes typing replace the value rather than insert into it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim NumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        NumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        NumericEditor.SelectAll()
    End Sub


    ''' <summary>
    ''' Builds a row that is not added to the table, with the current section ID in the schema from
    ''' GetParameterDataTable.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dt As DataTable = Me.GetParameterDataTable

        Dim rowParameter As DataRow = dt.NewRow
        'Get Values from controls
        rowParameter("lngSectionID") = Long.Parse(Me.textlngSectionID.Value.ToString, Globalization.CultureInfo.CurrentCulture)

        Return rowParameter
    End Function
    ''' <summary>
    ''' Shared so callers get the parameter schema without an instance; the single Long column
    ''' lngSectionID matches the name LoadDefault reads from FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dtParameter As New DataTable("Parameters")

        Dim clParameterlngSectionID As New DataColumn("lngSectionID", GetType(Long))
        dtParameter.Columns.Add(clParameterlngSectionID)

        Return dtParameter
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub
    Private Sub DataGrid_SetFocus()
        ' Activating the first row makes it current, so CurrentDataRow returns it.
        If Me.userControlDataGridavwQuoteCheck.DataGrid.Rows.Count > 0 AndAlso Not (Me.userControlDataGridavwQuoteCheck.DataGrid.Rows(0) Is Nothing) Then
            Me.userControlDataGridavwQuoteCheck.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Has an event-handler signature so it can be subscribed to component events to reload the
    ''' grid.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
       Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)

        ' FillByPage is saved and restored around the call, so this fill loads every row and the
        ' grid's paging setting is left as it was.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean = Me.userControlDataGridavwQuoteCheck.DataGrid.FillByPage
            Me.userControlDataGridavwQuoteCheck.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwQuoteCheck.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
      Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
       Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Using disposes the dialog and the exporter; after export the file is opened with the
            ' program the shell associates with it.
            Using dlg As New SaveFileDialog()
            dlg.DefaultExt = "xls"
            dlg.Filter = "Excel file (*.xls)|*.xls"
            If dlg.ShowDialog() = DialogResult.OK Then
                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                exporter.Export(Me.userControlDataGridavwQuoteCheck.DataGrid, dlg.FileName)
                End Using
                Diagnostics.Process.Start(dlg.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
       Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The preview dialog is bound to the grid print document on the first print and reused on
        ' later calls.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    <LocalCommandHandler("Select")> _
       Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' CurrentDataRow may be Nothing if no row is current; setting DialogResult closes a modal
        ' parent form.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

#Region "Current record for WorkItem"

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not (Me.CurrentDataRow Is Nothing) Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
                    Not (Me.CurrentDataRow Is Nothing)
    End Function


    ''' <summary>
    ''' Index -1 means no current row and gives Nothing; otherwise the index is looked up in the
    ''' control's DataView and that entry's DataRow is returned.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridavwQuoteCheck.DataGrid.CurrentRowIndex = -1 Then Return Nothing

            Return Me.userControlDataGridavwQuoteCheck.DataView(Me.userControlDataGridavwQuoteCheck.DataGrid.CurrentRowIndex).Row
        End Get
    End Property
#End Region



End Class
End Namespace
