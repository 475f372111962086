' Shows weld-number rows in a filterable, read-only grid that is hosted in a composite UI work
' item, either for browsing or for picking one row. The caller sets WorkWithMode and FillByRow
' before the control loads. Load then presets the filter editors from FillByRow and fills the grid
' at once if any value was applied. FillData passes the three filter editors to the grid control,
' fills it, and gives the resulting data set to the controller's work item, whose type depends on
' the mode. The Select command stores the current grid row as SelectedRow and sets the parent
' form's DialogResult to OK.
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI.UIElements
Imports System.Data.SqlClient
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Imports ValtatiaGeneric
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems

Namespace SmartParts
Partial Public Class avwWeldNumberUserControl
    Implements DeKlarit.Practices.CompositeUI.IFilteredView
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider


#Region " Member "
	''' <summary>
	''' The mode decides three things: the title wording, which handler a row double click gets at
	''' Load, and which work item type FillData casts to.
	''' </summary>
	Private m_WorkWithMode As DeKlarit.Practices.CompositeUI.WorkWithMode
	''' <summary>
	''' Written only by SelectHandler and read back through SelectedRow, so it stays Nothing until a
	''' selection succeeds.
	''' </summary>
	Private m_RowSelected As DataRow ' row selected can be used in selection mode
	Private m_FillByMethod As String = ""
	''' <summary>
	''' A row whose lngSpoolID, strWeldNumber and blnIsActive columns, when present and not null,
	''' preset and hide the matching filter editors in LoadDefault.
	''' </summary>
	Private m_FillByRow As DataRow
	''' <summary>
	''' Holds the single smartPartInfo1 added in the constructor, and GetSmartPartInfo answers from
	''' it.
	''' </summary>
	Private infoProvider As SmartPartInfoProvider
	Private m_Controller As aWeldsController
	''' <summary>
	''' Set to True in LoadDefault as soon as any FillByRow value is applied; Load then fills the
	''' grid immediately instead of waiting for a command.
	''' </summary>
	Private parameterSeted As Boolean

#End Region


    ''' <summary>
    ''' Takes the filter label captions from string resources; it runs after InitializeComponent, so
    ''' the labels already exist.
    ''' </summary>
    Private Sub Localize()

		Me.label1lngSpoolID.Text = StringResources.avwWeldNumberlngSpoolIDParameter
		Me.label1strWeldNumber.Text = StringResources.avwWeldNumberstrWeldNumberParameter
		Me.label1blnIsActive.Text = StringResources.avwWeldNumberblnIsActiveParameter

    End Sub

    ''' <summary>
    ''' Delegates to infoProvider, which holds only smartPartInfo1, so the workspace receives the
    ''' title and description kept by SetSmartPartInfoInformation.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo

        Return infoProvider.GetSmartPartInfo(smartPartInfoType)

    End Function

#Region " Initializer "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' These resource-based title and description are provisional; setting WorkWithMode or
        ' FillByRow calls SetSmartPartInfoInformation, which overwrites both.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwWeldNumberDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwWeldNumberDescription)

        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        ' Subscribed in the constructor, whereas the double-click handler is attached only at Load
        ' because it depends on the mode.
        AddHandler userControlDataGridavwWeldNumber.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Me.Localize()


    End Sub


#End Region

#Region " Property "


    ''' <summary>
    ''' CreateNew makes ObjectBuilder inject a new controller when the view is built;
    ''' AddSelectedRowProviderService and every command handler dereference it.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As aWeldsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aWeldsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Load reads this value to choose the double-click handler, so it must be set before the
    ''' control loads; a later change only updates the title.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As DeKlarit.Practices.CompositeUI.WorkWithMode Implements DeKlarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As DeKlarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements DeKlarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' LoadDefault reads this row during Load, so a row set after Load does not change the filter
    ''' editors.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements DeKlarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements DeKlarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

#End Region

#Region "  UI Management "

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here; the grid's selected
    ''' rows are published to the work item under ISelectedRowsProviderService.
    ''' </summary>
    <DeKlarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' SelectedRowProvider used in delete, update, select, autoselect... methods
        Dim selectedRowsService As _
         New UltraGridSelectedRowsProviderService(Of avwWeldNumberDataSet)(userControlDataGridavwWeldNumber.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsService)
    End Sub

    ''' <summary>
    ''' Produces a title such as "&lt;Select text&gt; aWelds " or "&lt;Workwith text&gt; aWelds "
    ''' and copies it into Description, so ShowMessage boxes carry the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        ' Label management
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Select)
        Else
			smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub
#End Region

#Region " Building Header Form Code "

    Private Sub avwWeldNumberUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)


        ' Select mode turns a row double click into a selection. Other modes use DoubleClickRow,
        ' whose handler does nothing.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' Gestione dell'evento Double click su riga della griglia
            AddHandler userControlDataGridavwWeldNumber.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwWeldNumber.DataGrid.DoubleClickRow, _
                                                   AddressOf DataGrid_DoubleClickRow
        End If
        ' Enable/Disable Add New/ Delete / Update Button
        userControlDataGridavwWeldNumber.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwWeldNumber.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwWeldNumber.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridavwWeldNumber.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridavwWeldNumber.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridavwWeldNumber.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' Must run before the parameterSeted test, because LoadDefault is what sets that flag.
        LoadDefault()
        If parameterSeted Then
            ' set fill at startup to control the grid fill
            userControlDataGridavwWeldNumber.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub
    ''' <summary>
    ''' Example: FillByRow with lngSpoolID 12, strWeldNumber "W3" and a null blnIsActive hides both
    ''' editors and builds initialValues ",12 ,W3 ", so the title ends in "12 ,W3 " once
    ''' Substring(1) drops the leading comma.
    ''' </summary>
    Private Sub LoadDefault()
        ' setup defaults
        Me.textlngSpoolID.Text = "0"
        Me.textstrWeldNumber.Text = ""


        If Not (m_FillByRow Is Nothing) Then
            Dim initialValues As String = ""

            ' The column must exist and hold a non-null value; otherwise the editor keeps its
            ' default and stays visible to the user.
            If m_FillByRow.Table.Columns.Contains("lngSpoolID") AndAlso m_FillByRow("lngSpoolID") IsNot DBNull.Value Then
                FormHelperClass.SetValue(Me.textlngSpoolID, m_FillByRow("lngSpoolID").ToString(), m_FillByRow.Table.Columns("lngSpoolID").DataType)
                parameterSeted = True
                Me.textlngSpoolID.Visible = False
                Me.label1lngSpoolID.Visible = False
                initialValues = initialValues & "," & m_FillByRow("lngSpoolID").ToString() & " "
            End If
            If m_FillByRow.Table.Columns.Contains("strWeldNumber") AndAlso m_FillByRow("strWeldNumber") IsNot DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrWeldNumber, m_FillByRow("strWeldNumber").ToString(), m_FillByRow.Table.Columns("strWeldNumber").DataType)
                parameterSeted = True
                Me.textstrWeldNumber.Visible = False
                Me.label1strWeldNumber.Visible = False
                initialValues = initialValues & "," & m_FillByRow("strWeldNumber").ToString() & " "
            End If
            If m_FillByRow.Table.Columns.Contains("blnIsActive") AndAlso m_FillByRow("blnIsActive") IsNot DBNull.Value Then
                FormHelperClass.SetValue(Me.checkblnIsActive, m_FillByRow("blnIsActive").ToString(), m_FillByRow.Table.Columns("blnIsActive").DataType)
                parameterSeted = True
                Me.checkblnIsActive.Visible = False
                Me.label1blnIsActive.Visible = False
                initialValues = initialValues & "," & m_FillByRow("blnIsActive").ToString() & " "
            End If


            ' Substring(1) depends on initialValues starting with a comma, which holds whenever a
            ' value was appended in this call.
            If parameterSeted Then
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    ' Replace the default title with the search row information
                    Me.Text = Deklarit.Resources.Resources.Select & "avwWeldNumber " & Deklarit.Resources.Resources.For & " " & initialValues.Substring(1)
                Else
                    ' Replace the default title with the search row information
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwWeldNumber " & Deklarit.Resources.Resources.For & " " & initialValues.Substring(1)
                End If
            End If
        End If
    End Sub
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Gestione doppio click riga della griglia in helper
        SelectHandler(sender, e)
    End Sub
#End Region


#Region " Data Grid Event Handlers "

    ''' <summary>
    ''' Only DeKlarit.Exception is caught and shown in a message box; any other exception, such as
    ''' Long.Parse failing on a non-numeric spool value, reaches the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements DeKlarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            userControlDataGridavwWeldNumber.ParameterlngSpoolID = Long.Parse(Me.textlngSpoolID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
            userControlDataGridavwWeldNumber.ParameterstrWeldNumber = Me.textstrWeldNumber.Text
            userControlDataGridavwWeldNumber.ParameterblnIsActive = Me.checkblnIsActive.Checked

            ' Fill uses the three parameters assigned just above, so those assignments must come
            ' first.
            userControlDataGridavwWeldNumber.Fill()

            ' update data in the fill working item
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                ' The selection worki item manage one datasset
                CType(m_Controller.WorkItem, aWeldsSelectionListWorkItem).DataSet = userControlDataGridavwWeldNumber.DataView.Table.DataSet
            Else
                ' The work item must be an avwWeldNumberWorkWithWorkItem outside Select mode (an
                ' aWeldsSelectionListWorkItem in Select mode); any other type makes CType throw
                ' InvalidCastException.
                CType(m_Controller.WorkItem, avwWeldNumberWorkWithWorkItem).DataSet = userControlDataGridavwWeldNumber.DataView.Table.DataSet
            End If

        Catch ex As DeKlarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The caption comes from smartPartInfo1.Description, which matches the mode-dependent title.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selects the whole contents of a numeric editor when focus enters it, so typing replaces the
    ''' old number instead of appending to it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ed As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        ed = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ed.SelectAll()
    End Sub

    ''' <summary>
    ''' NewRow gives a detached row with the Parameters schema filled from the current editors; the
    ''' row is not added to the table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        ' metodo privato
        Dim row As DataRow
        ' avwWeldNumberDataSet
        Dim table As DataTable = GetParameterDataTable()
		row = table.NewRow
		row("lngSpoolID") = Long.Parse(Me.textlngSpoolID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
		row("strWeldNumber") = Me.textstrWeldNumber.Text
		row("blnIsActive") = Me.checkblnIsActive.Checked
		Return row

    End Function

    ''' <summary>
    ''' The column names and types here match the ones LoadDefault looks for in FillByRow, so a row
    ''' built from this table presets every filter.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable

        ' metodo statico perchè avwWeldNumberSmartForm non vede metodi istanziati della forma di ricerca
        Dim table As New DataTable("Parameters")
		Dim column As DataColumn
		column = New DataColumn("lngSpoolID", GetType(Long))
		table.Columns.Add(column)
		column = New DataColumn("strWeldNumber", GetType(String))
		table.Columns.Add(column)
		column = New DataColumn("blnIsActive", GetType(Boolean))
		table.Columns.Add(column)
        Return table

    End Function
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Default management of double click row event in the work with
    End Sub

    Private Sub DefaultAction()
        ' Default action on row double click
    End Sub

    ''' <summary>
    ''' Activates the first row only when the grid has at least one row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
		If userControlDataGridavwWeldNumber.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwWeldNumber.DataGrid.Rows(0) Is Nothing Then
			userControlDataGridavwWeldNumber.DataGrid.Rows(0).Activate()
		End If
	End Sub

#End Region

#Region " Form Action "
    ' reservate to local commands
    ' Gestione del comando con il fill dei dati
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        ' Unlike RefreshHandler, this reloads with the current filters whatever the work item
        ' status.
        FillData()
    End Sub


    ''' <summary>
    ''' Works only while the work item is active; paging is turned off for this single fill and the
    ''' previous setting is put back afterwards.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim oldFillBypage As Boolean = userControlDataGridavwWeldNumber.DataGrid.FillByPage
            ' in order to change fillByPage you need to modify the DataGrid property
            ' because you have raised an event that fill the data when changed
            userControlDataGridavwWeldNumber.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwWeldNumber.DataGrid.FillByPage = oldFillBypage
            ' after end of fill restore paging setting

        End If

    End Sub

    ' Gestione del comando con il fill dei dati

	<LocalCommandHandler("Refresh")> _
	Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
		If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
			FillData()
		End If

	End Sub

    ' Gestione del comando esportazione della griglia in excel
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Nothing is exported unless the work item is active and the user confirms the save
        ' dialog; the exporter writes the grid as displayed.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using d As New SaveFileDialog
            d.DefaultExt = "xls"
            d.Filter = "Excel file (*.xls)|*.xls"

            If d.ShowDialog = DialogResult.OK Then

                Using e2 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                e2.Export(Me.userControlDataGridavwWeldNumber.DataGrid, d.FileName)
                End Using
                ' Starting a process with the file name opens it in whatever application the
                ' system associates with .xls.
                System.Diagnostics.Process.Start(d.FileName)
            End If
            End Using

        End If
    End Sub

    ' Gestione del comando stampa della griglia 
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The first call links the preview dialog to the grid print document, and later calls
        ' reuse that link; this setup runs even when the work item is not active.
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
    ' Gestione del comando select
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' When no grid row is current, CurrentDataRow returns Nothing, so SelectedRow becomes
        ' Nothing while DialogResult is still set to OK.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If Me.CurrentDataRow IsNot Nothing Then
        End If

    End Sub

    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Me.CurrentDataRow IsNot Nothing)
    End Function

#End Region

#Region " Current Row "

    ''' <summary>
    ''' Maps the grid's current index onto the DataView; for example, index 2 returns the DataRow
    ''' behind the view's third row, and -1 means no current row.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridavwWeldNumber.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridavwWeldNumber.DataView(userControlDataGridavwWeldNumber.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region


End Class
End Namespace
