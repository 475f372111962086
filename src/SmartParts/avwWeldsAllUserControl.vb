' A list view that shows the rows for one lngSpoolID parameter in a read-only Infragistics grid,
' either for browsing or for picking one row in a selection dialog. The host sets WorkWithMode and
' FillByRow; avwWeldsAllUserControl_Load then wires double-click by mode, locks the grid against
' edits, and copies lngSpoolID from FillByRow into a hidden field, filling at once only when that
' value was found. FillData parses that field into the grid's parameter, fills the grid and hands
' the resulting DataSet to the work item, cast according to mode. The command handlers act only
' while the controller's work item is active, and SelectHandler stores the current row for
' SelectedRow and closes the parent form with OK.
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports System.Globalization

Namespace SmartParts
<SmartPart()> _
 Public Class avwWeldsAllUserControl
    Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

#Region "Campi Privati"

    ''' <summary>
    ''' Select mode changes the title, the double-click action and the work item type that FillData
    ''' casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler, so SelectedRow stays Nothing until a row has been chosen.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' LoadDefault uses this row only when its table has a lngSpoolID column and that value is not
    ''' DBNull.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private smartPartInfo1 As SmartPartInfo
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    ''' <summary>
    ''' The builder injects a new controller here; its WorkItem supplies the status checks, the
    ''' service container and the target for the filled DataSet.
    ''' </summary>
    Private m_Controller As Controllers.aWeldsController

    'Questo controlla se almeno un parametro è stato utilizzato
    Private parameterSeted As Boolean

#End Region

#Region "Proprietà Pubbliche"

    ''' <summary>
    ''' Delegates to the provider built in the constructor, whose only item is smartPartInfo1, so
    ''' later title changes from SetSmartPartInfoInformation are what callers see.
    ''' </summary>
    Public Overloads Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    <CreateNew()> _
    Public Property [Controller]() As Controllers.aWeldsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aWeldsController)
            m_Controller = Value
        End Set
    End Property

#End Region

#Region "Constructor & Initialization"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' These resource-based texts are provisional; SetSmartPartInfoInformation replaces both
        ' title and description once mode or FillByRow is assigned.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwWeldsAllDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwWeldsAllDescription)
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridavwWeldsAll.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()

    End Sub

#End Region

#Region "Metodi Privati"

    Private Sub Localize()
        Me.label1lngSpoolID.Text = StringResources.avwWeldsAlllngSpoolIDParameter
    End Sub

    ''' <summary>
    ''' Aggiungo il servizio per interagire con la vista
    ''' </summary>
    ''' <remarks></remarks>
    <DeKlarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' Exposes this grid's selection, typed to avwWeldsAllDataSet, through the work item's
        ' services; it runs in the OnBuiltUp step, after m_Controller has been injected.
        Dim oSelectedRowsProvider As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwWeldsAllDataSet)(userControlDataGridavwWeldsAll.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), oSelectedRowsProvider)
    End Sub

    ''' <summary>
    ''' Imposta il Work With Mode necessario a distinguere 
    ''' il caso di visualizzazione da quello di selezione
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            ' The title depends only on the mode, and it is recomputed on every set, so it is
            ' right whichever of WorkWithMode or FillByRow is assigned last.
            SetSmartPartInfoInformation()
        End Set
    End Property


    ''' <summary>
    ''' Il FillMethod rappresenta il tipo di Filtro utilizzato per visualizzare i dati
    ''' </summary> 
    ''' <value></value>
    ''' <remarks></remarks>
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
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' For example, the title becomes the Select resource text followed by " aWelds ",
            ' trailing space included.
            smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Workwith)
        End If
        ' Copying the title into Description also makes it the caption of ShowMessage's message
        ' boxes.
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwWeldsAllUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' In Select mode a double click on a row selects the current row and closes
        ' the dialog.
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            ' The mode is read only at this point, so it must be assigned before this method runs;
            ' a later change does not rewire the double-click.
            AddHandler userControlDataGridavwWeldsAll.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwWeldsAll.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid becomes read-only, with row filtering, Outlook-style group-by and single-column
        ' sorting on header click.
        userControlDataGridavwWeldsAll.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwWeldsAll.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwWeldsAll.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridavwWeldsAll.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridavwWeldsAll.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridavwWeldsAll.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        LoadDefault()
        ' Without a lngSpoolID from FillByRow, the grid stays empty until FillAll or Refresh fills
        ' it with the default parameter of 0.
        If (parameterSeted) Then
            ' The first fill is paged; FillAll switches paging off only for the duration of its
            ' own fill.
            userControlDataGridavwWeldsAll.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' The default of "0" gives FillData's Long.Parse a number even when FillByRow supplies
        ' nothing.
        Me.textlngSpoolID.Text = "0"
        If m_FillByRow IsNot Nothing Then
            Dim strPutHeader As String = ""

            If (m_FillByRow.Table.Columns.Contains("lngSpoolID") AndAlso m_FillByRow("lngSpoolID") IsNot DBNull.Value) Then
                FormHelperClass.SetValue(Me.textlngSpoolID, m_FillByRow("lngSpoolID").ToString(), m_FillByRow.Table.Columns("lngSpoolID").DataType)
                parameterSeted = True
                ' Once the caller has fixed the value, the input and its label are hidden so the
                ' user cannot change the filter.
                Me.textlngSpoolID.Visible = False
                Me.label1lngSpoolID.Visible = False
                ' The value is added with a leading comma, which Substring(1) below removes; for a
                ' lngSpoolID of 42, ",42 " becomes "42 " in the title.
                strPutHeader += "," & m_FillByRow("lngSpoolID").ToString & " "
            End If

            'Metto il titolo alla Form
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwWeldsAll " & Deklarit.Resources.Resources.For & " " & strPutHeader.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwWeldsAll " & Deklarit.Resources.Resources.For & " " & strPutHeader.Substring(1)
                End If
            End If
        End If

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            ' The text is parsed in the current culture, so the parameter always comes from the
            ' field that LoadDefault set or defaulted.
            userControlDataGridavwWeldsAll.ParameterlngSpoolID = Long.Parse(textlngSpoolID.Value.ToString, CultureInfo.CurrentCulture)
            userControlDataGridavwWeldsAll.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item must be of the type that matches the mode, because the cast throws
                ' on any other type.
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aWeldsSelectionListWorkItem).DataSet = userControlDataGridavwWeldsAll.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.avwWeldsAllWorkWithWorkItem).DataSet = userControlDataGridavwWeldsAll.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    'Questa è il metodo di gestione dei NumericEditor al cellEventer
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' Selecting all the text on entry means that typing replaces the whole number instead of
        ' inserting into it.
        editor.SelectAll()
    End Sub

    Private Function GetParameterRow() As DataRow

        Dim paramRow As DataRow
        Dim paramTable As DataTable
        paramTable = GetParameterDataTable()
        paramRow = paramTable.NewRow()

        ' The row gets the same parsed value that FillData passes to the grid.
        paramRow("lngSpoolID") = Long.Parse(textlngSpoolID.Value.ToString, CultureInfo.CurrentCulture)
        Return paramRow
    End Function

    ''' <summary>
    ''' Because it is Shared, callers can build a matching parameter table without an instance: one
    ''' Long column named lngSpoolID, the name LoadDefault looks for in FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim paramTable As DataTable
        paramTable = New DataTable("Parameters")
        Dim paramcolumn As DataColumn
        paramcolumn = New DataColumn("lngSpoolID", GetType(Long))
        paramTable.Columns.Add(paramcolumn)
        Return paramTable
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has one.
        If userControlDataGridavwWeldsAll.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwWeldsAll.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwWeldsAll.DataGrid.Rows(0).Activate()
        End If
    End Sub

    'Questo metodo viene chiamato in seguito all'azione di Refresh da parte dell'utente
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#End Region

#Region "Command Handlers"

#Region "Fill Command Handler"

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ' The current paging setting is saved and paging is switched off so that FillData
            ' loads every row; restoring it afterwards keeps later Refresh fills paged.
            Dim isFilteredByPage As Boolean = userControlDataGridavwWeldsAll.DataGrid.FillByPage

            userControlDataGridavwWeldsAll.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwWeldsAll.DataGrid.FillByPage = isFilteredByPage
        End If


    End Sub

#End Region

#Region "Refresh Command Handler"

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If


    End Sub

#End Region

#Region "ExportExcel Command Handler"

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using oSave As New SaveFileDialog
            oSave.DefaultExt = "xls"
            oSave.Filter = "Excel file (*.xls)|*.xls"

            ' The grid is written to the chosen .xls path and then opened with Process.Start,
            ' which uses the shell's association for that extension.
            If oSave.ShowDialog() = DialogResult.OK Then
                Using obj As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                obj.Export(Me.userControlDataGridavwWeldsAll.DataGrid, oSave.FileName)
                End Using
                System.Diagnostics.Process.Start(oSave.FileName)
            End If
            End Using
        End If
    End Sub

#End Region

#Region "Print Command Handler"

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The print document is attached on first use only; this setup runs even when the work
        ' item is not active, and only showing the preview needs Active.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

#End Region

#Region "Select Command Handler"

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' CurrentDataRow is Nothing when no grid row is current, yet the dialog still closes
            ' with OK, so SelectedRow can be Nothing after an OK result.
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on a modally shown parent form closes it and returns OK to
            ' whoever opened it.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

#Region "Gestione Stato Pulsanti"

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentDataRow Is Nothing Then Exit Sub

    End Sub
#End Region

    Private Function InValidState() As Boolean
        ' True only while the work item is active and a grid row is current.
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

#End Region

#Region "Method/InternalProperty"

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means there is no current row; any other index is looked up
            ' in the bound DataView to get its underlying DataRow.
            If userControlDataGridavwWeldsAll.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return userControlDataGridavwWeldsAll.DataView(userControlDataGridavwWeldsAll.DataGrid.CurrentRowIndex).Row
        End Get

    End Property

#End Region
End Class

End Namespace
