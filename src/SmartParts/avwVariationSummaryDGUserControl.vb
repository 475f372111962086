' A composite UI smart part that lists variation summary rows in a read-only grid, filtered by two
' integer parameters: job id and variation number. It runs either as a work-with view or as a
' selection list. The host sets the mode and, optionally, a source row before the control loads.
' At load the control wires double-click by mode, locks the grid against editing and seeds the
' parameter editors from that row, then fills at once only if the row supplied a parameter.
' FillData parses the editors into the grid's parameters, fills the grid and hands the resulting
' DataSet to the controller's work item, cast to the type the mode requires. Refresh, fill-all,
' export, print-preview and select commands act only while that work item is active, and select
' stores the current row and closes the parent form with OK.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Win
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker

Imports NetAdvantage.Controllers


Namespace SmartParts

''' <summary>
''' WorkWith Control for aVariationsSummary Entity
''' </summary>
<SmartPart()> _
Public Partial Class avwVariationSummaryDGUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView

#Region " Class Members and Constructor-Dispose "

    ' smart part info
    Private smartPartInfo1 As SmartPartInfo

    ' work mode
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode

    ' selected row
    Private m_RowSelected As System.Data.DataRow

    ' method to fill by which load the grid
    Private m_FillByMethod As String = ""

    ' if grid is going to be filled by a row, keeps it
    Private m_FillByRow As System.Data.DataRow

    ''' <summary>
    ''' Holds the single SmartPartInfo built in the constructor, and GetSmartPartInfo delegates to
    ''' it, so later title changes are made on that same object.
    ''' </summary>
    Private infoProvider As SmartPartInfoProvider

    ''' <summary>
    ''' Injected by the builder through the CreateNew property; every command handler and FillData
    ''' read its WorkItem, so build-up must finish before any of them runs.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aVariationsSummaryController

    ''' <summary>
    ''' Becomes True in LoadDefault when at least one key is taken from m_FillByRow; the Load
    ''' handler then fills automatically. Nothing in this class sets it back to False.
    ''' </summary>
    Private parameterSeted As Boolean


    Public Sub New()

        MyBase.New()

        InitializeComponent()

        ' These resource-based strings are placeholders until WorkWithMode or FillByRow is set,
        ' when SetSmartPartInfoInformation overwrites both Title and Description.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwVariationSummaryDGDescription, _
           Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwVariationSummaryDGDescription)

        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        ' Attached once here, unlike the double-click handlers, which are attached at Load
        ' according to the mode.
        AddHandler userControlDataGridavwVariationSummaryDG.DataGrid.AfterRowActivate, New EventHandler(AddressOf DataGrid_AfterRowActivate)

        ' initializes resources 
        Localize()

    End Sub

#End Region

#Region " Localization "

    Private Sub Localize()

        ' Label texts come from the string resources, so the parameter captions follow the current
        ' UI culture.
        Me.label1lngJobID.Text = StringResources.avwVariationSummaryDGlngJobIDParameter
        Me.label1intVariationNumber.Text = StringResources.avwVariationSummaryDGintVariationNumberParameter

    End Sub

#End Region

#Region " ISmartPartInfoProvider interface implementation "

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region " Controller associated "

    ' Controller property
    <CreateNew()> _
    Public Property Controller() As aVariationsSummaryController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aVariationsSummaryController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is set by now; it registers a provider over
    ''' this grid's selected rows under ISelectedRowsProviderService in the controller's work item.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()

        Dim selResourceSelectedRowProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwVariationSummaryDGDataSet)(Me.userControlDataGridavwVariationSummaryDG.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selResourceSelectedRowProviderService)

    End Sub

#Region " WorkWithMode property "

    ' WorkWithMode
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            ' Changing the mode also recomputes the title, so Select versus Work With shows up in
            ' the smart part info immediately.
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

#End Region

#Region " FillMethod property "

    ' FillMethod
    Public WriteOnly Property [FillMethod]() As String Implements IFilteredView.FillMethod

        Set(ByVal Value As String)

            m_FillByMethod = Value

        End Set
    End Property

#End Region

#Region " FillbyRow propery "

    ' FillbyRow

    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements IFilteredView.FillByRow

        Set(ByVal Value As System.Data.DataRow)

            ' Only LoadDefault reads this row, so it must be assigned before the control's Load
            ' event to filter the grid.
            m_FillByRow = Value
            SetSmartPartInfoInformation()

        End Set

    End Property

#End Region

#Region " SelectedRow property "

    ' SelectedRow
    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements IFilteredView.SelectedRow
        Get
            ' Nothing until SelectHandler runs, and it is also Nothing if that ran with no current
            ' grid row.
            Return m_RowSelected
        End Get
    End Property

#End Region

#End Region

#Region " aVariationsSummary WorkWith Specific functions "

#Region " Initializing the form "

    ' this method set smart part info information
    Private Sub SetSmartPartInfoInformation()

        ' Select mode gives a title prefixed with the Select resource; every other mode uses the
        ' Workwith prefix.
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then

            smartPartInfo1.Title = String.Format("{0} aVariationsSummary ", Deklarit.Resources.Resources.Select)

        Else

            smartPartInfo1.Title = String.Format("{0} aVariationsSummary ", Deklarit.Resources.Resources.Workwith)

        End If


        ' Description mirrors Title, and ShowMessage uses it as the message box caption.
        smartPartInfo1.Description = smartPartInfo1.Title

    End Sub

    Private Sub avwVariationSummaryDGUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Double-click handlers are attached once, at Load, so WorkWithMode must be set before the
        ' control loads. In Select mode a double-click on a row selects the current row.
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            AddHandler userControlDataGridavwVariationSummaryDG.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwVariationSummaryDG.DataGrid.DoubleClickRow, New Infragistics.Win.UltraWinGrid.DoubleClickRowEventHandler(AddressOf DataGrid_DoubleClickRow)
        End If


        ' Editing, deleting and adding rows are all turned off, leaving filtering, group-by and
        ' single-column header sorting as the only user changes.
        userControlDataGridavwVariationSummaryDG.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwVariationSummaryDG.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwVariationSummaryDG.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridavwVariationSummaryDG.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridavwVariationSummaryDG.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridavwVariationSummaryDG.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle


        ' LoadDefault must run before the check below because it is what sets parameterSeted.
        LoadDefault()

        If parameterSeted Then
            ' Auto-fill uses paging; FillAll turns paging off only for the duration of its own
            ' fill.
            userControlDataGridavwVariationSummaryDG.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub

    ' initializes the form controlls
    Private Sub LoadDefault()

        ' Both editors default to 0, so without a source row FillData queries job 0 and variation
        ' 0.
        Me.textlngJobID.Text = "0"
        Me.textintVariationNumber.Text = "0"

        If Not m_FillByRow Is Nothing Then

            Dim sParameters As String

            sParameters = ""


            ' The column must exist and hold a non-null value; each matched key hides its editor
            ' and label, so the user cannot change a parameter fixed by the caller.
            If m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso m_FillByRow("lngJobID") IsNot DBNull.Value Then

                FormHelperClass.SetValue(Me.textlngJobID, m_FillByRow("lngJobID").ToString(), m_FillByRow.Table.Columns("lngJobID").DataType)
                parameterSeted = True
                Me.textlngJobID.Visible = False
                Me.label1lngJobID.Visible = False

                ' Each key appends "," plus the value plus a space; for example, job 12 and
                ' variation 3 give ",12 ,3 ", which Substring(1) below turns into "12 ,3 ".
                sParameters = sParameters & "," & m_FillByRow("lngJobID").ToString & " "

            End If


            If m_FillByRow.Table.Columns.Contains("intVariationNumber") AndAlso m_FillByRow("intVariationNumber") IsNot DBNull.Value Then

                FormHelperClass.SetValue(Me.textintVariationNumber, m_FillByRow("intVariationNumber").ToString(), m_FillByRow.Table.Columns("intVariationNumber").DataType)
                parameterSeted = True
                Me.textintVariationNumber.Visible = False
                Me.label1intVariationNumber.Visible = False

                sParameters = sParameters & "," & m_FillByRow("intVariationNumber").ToString & " "

            End If


            If parameterSeted Then
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwVariationSummaryDG " & Deklarit.Resources.Resources.For & " " & sParameters.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwVariationSummaryDG " & Deklarit.Resources.Resources.For & " " & sParameters.Substring(1)
                End If
            End If


        End If

    End Sub


#End Region

#Region " Toolbar actions "

    ' select button click
    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' Routing double-click through SelectHandler gives it the same active-status check and
        ' closing behaviour as the Select command.
        SelectHandler(sender, e)

    End Sub

#Region " FillData function "

    ' fills data from database
    Public Overridable Sub FillData() Implements IFilteredView.FillData

        ' Only Deklarit.Exception is caught and shown; other exceptions, such as a FormatException
        ' from Integer.Parse, reach the caller.
        Try


            ' Editor values are parsed with the current culture into the grid control's
            ' parameters, which Fill below uses.
            userControlDataGridavwVariationSummaryDG.ParameterlngJobID = _
                Integer.Parse(textlngJobID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
            userControlDataGridavwVariationSummaryDG.ParameterintVariationNumber = _
                Integer.Parse(textintVariationNumber.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)

            ' Fill runs with the two parameters just set and with whatever FillByPage the grid
            ' holds at this moment.
            userControlDataGridavwVariationSummaryDG.Fill()

            ' The cast depends on the mode: the work item must be the selection-list type in
            ' Select mode and the work-with type otherwise, or CType throws InvalidCastException.
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aVariationsSummarySelectionListWorkItem).DataSet = userControlDataGridavwVariationSummaryDG.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.avwVariationSummaryDGWorkWithWorkItem).DataSet = userControlDataGridavwVariationSummaryDG.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

#End Region

#Region " Error Reporting "

    ' shows error messages
    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, _
                smartPartInfo1.Description, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Asterisk)
    End Sub

#End Region

#Region " Numeric Editor Handling "

    ''' <summary>
    ''' Selecting the whole value on entry lets typing replace it; the sender must be an
    ''' UltraNumericEditor or DirectCast throws.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = _
            DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)

        numericEditor.SelectAll()

    End Sub

#End Region

#Region " Getting parameters info "

    ' gets parameters info from the form
    Private Function GetParameterRow() As System.Data.DataRow

        ' NewRow creates a row with this table's schema but does not add it, so the returned row
        ' stays detached.
        Dim dtParameters As System.Data.DataTable = GetParameterDataTable()

        Dim rwParameters As System.Data.DataRow = dtParameters.NewRow()

        ' Parsing here follows the same culture rules as FillData, so both read the editors
        ' identically.
        rwParameters("lngJobID") = Integer.Parse(textlngJobID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
        rwParameters("intVariationNumber") = Integer.Parse(textintVariationNumber.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)

        Return rwParameters

    End Function

    ' gets a datatable with parameters
    Public Shared Function GetParameterDataTable() As System.Data.DataTable

        ' Create new DataTable instance. 
        Dim dtParameters As New System.Data.DataTable("Parameters")

        ' Create new DataColumn, set DataType, 
        ' ColumnName and add to DataTable.
        Dim cParameter As System.Data.DataColumn

        ' lngJobID
        cParameter = New System.Data.DataColumn("lngJobID", GetType(System.Int32))
        ' The column names match the ones LoadDefault looks up in a source row and GetParameterRow
        ' writes, and both are Int32.
        dtParameters.Columns.Add(cParameter)

        ' intVariationNumber
        cParameter = New System.Data.DataColumn("intVariationNumber", GetType(System.Int32))
        dtParameters.Columns.Add(cParameter)

        Return dtParameters

    End Function


#End Region

#End Region

#Region " Grid interaction "

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub

    Private Sub DefaultAction()

    End Sub

    ' set focus to grid
    Private Sub DataGrid_SetFocus()

        ' Activates the first row only when the grid has rows, so an empty result leaves no active
        ' row.
        If userControlDataGridavwVariationSummaryDG.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwVariationSummaryDG.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwVariationSummaryDG.DataGrid.Rows(0).Activate()
        End If

    End Sub

#End Region

#Region " Refresh Handling "

    ' refreshing handler
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)

        ' Unlike RefreshHandler, this reloads without checking the work item status.
        FillData()

    End Sub

#End Region

#Region " Fill All functionality "

    ''' <summary>
    ''' Saves FillByPage, clears it so a single fill loads every row, then restores it; for example,
    ''' True stays True after the full load.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean = userControlDataGridavwVariationSummaryDG.DataGrid.FillByPage
            userControlDataGridavwVariationSummaryDG.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwVariationSummaryDG.DataGrid.FillByPage = fillByPage
        End If

    End Sub

#End Region

#Region " refresh action "

    ' handling refresh action
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' Reloads with the current editor values only while the work item is active.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If

    End Sub

#End Region

#Region " export excel action "

    ' handling export action
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The dialog and the exporter are disposed by their Using blocks, and the export completes
        ' before Process.Start opens the file with its associated application.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            Using saveFileDialog1 As New System.Windows.Forms.SaveFileDialog()

            saveFileDialog1.DefaultExt = "xls"
            saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"


            If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()

                excelExporter.Export(userControlDataGridavwVariationSummaryDG.DataGrid, saveFileDialog1.FileName)
                End Using

                ' Load it in the associated application.
                System.Diagnostics.Process.Start(saveFileDialog1.FileName)

            End If

            End Using
        End If

    End Sub

#End Region

#Region " print action "

    '  handling print action
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The preview's document is assigned on the first print only; later calls reuse it, and
        ' this setup runs even when the work item is inactive.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The preview opens modally over this control only while the work item is active.
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

#End Region

#Region " selection handling "

    ' handling selection
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' Captures the current row, possibly Nothing, before setting DialogResult to OK, which
        ' closes a parent form shown as a dialog; ParentForm must exist here.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            'Geting the selected row
            m_RowSelected = CurrentDataRow

            ' closing the form
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK

        End If

    End Sub

#End Region

#Region "Handles DNA AfterRowActivate event for DataGrid  "
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)


        If Not CurrentDataRow Is Nothing Then

        End If


    End Sub
#End Region

#Region " Common Action states Functions "

    ' checking states
    Private Function InValidState() As Boolean
        ' True only when the work item is active and the grid has a current row.
        Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
    End Function

    ' getting the selected row
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' -1 means the grid has no current row; otherwise that index is applied directly to
            ' the grid control's DataView to return the row at that position.
            If (userControlDataGridavwVariationSummaryDG.DataGrid.CurrentRowIndex = -1) Then
                Return Nothing
            Else
                Return userControlDataGridavwVariationSummaryDG.DataView(userControlDataGridavwVariationSummaryDG.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

#End Region

End Class
End Namespace
