' Lists rows in a grid filtered by one description parameter, working either as a browse view or
' as a selection list inside a composite UI work item. The host sets WorkWithMode, FillMethod and
' FillByRow through IFilteredView. The load handler reads the mode and FillByRow, so those values
' only take effect if they are set before it runs. That handler wires double-click, locks the grid
' against editing, and copies any description from FillByRow into the hidden filter box. When a
' description was found, it fills the grid at once. FillData pushes the filter into the grid
' control, fills it, and hands the resulting DataSet to the work item, cast according to the mode.
' Command handlers act only while the work item is active; selecting stores the current row in
' SelectedRow and closes the parent dialog with OK.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports System.Data
Imports System.Drawing.Printing
Imports Infragistics.Win.Printing
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
<SmartPart()> _
Partial Public Class avwProceduresUserControl
    Implements ISmartPartInfoProvider, IFilteredView

    ''' <summary>
    ''' Injected through the Controller property; every command handler reaches the work item
    ''' through it, so it must be set before any command runs.
    ''' </summary>
    Private m_Controller As Controllers.aProceduresController
    Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Initial caption and description; both are overwritten with a mode-based title whenever
        ' WorkWithMode or FillByRow is assigned.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwProceduresDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwProceduresDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        AddHandler userControlDataGridavwProcedures.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()

    End Sub

    Private Sub Localize()
        Me.label1strDescription.Text = StringResources.avwProceduresstrDescriptionParameter

    End Sub


    'method for getting the ISmartPartInfo object based on the type of info is asking for
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        ' Answers from the provider, which holds only smartPartInfo1, so callers see the title set
        ' by SetSmartPartInfoInformation.
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
    ''' <summary>
    ''' CreateNew makes the object builder construct a fresh controller and assign it here while
    ''' building this view.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As Controllers.aProceduresController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aProceduresController)
            m_Controller = Value
        End Set
    End Property

#Region "Service Provider"
    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set. The service lets other parts
    ''' of the work item read the rows selected in this grid.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim gridService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwProceduresDataSet)(Me.userControlDataGridavwProcedures.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), gridService)
    End Sub
#End Region

#Region "Implementation of IFiltered View Interface"
    Private m_WorkWithMode As WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow

    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            Me.m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            ' The title depends only on the mode, so this call re-applies the same title.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return Me.m_RowSelected
        End Get
    End Property

    Private Sub SetSmartPartInfoInformation()
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aProcedures ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aProcedures ", Deklarit.Resources.Resources.Workwith)
        End If
        ' The description mirrors the title and doubles as the caption of ShowMessage boxes.
        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub
#End Region

#Region "Form navigation and load methods"

    'EVENT AUXILIAR: Inicialization Form
    Private Sub avwProceduresUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)


        ' In select mode a double-click picks the row and closes the dialog; otherwise it goes to
        ' the browse handler.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwProcedures.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridavwProcedures.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        'Not Allow end user add rows to grid
        Me.userControlDataGridavwProcedures.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwProcedures.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwProcedures.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwProcedures.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwProcedures.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwProcedures.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti


        ' LoadDefault must run first because it is what sets parameterSeted. With no usable
        ' FillByRow, the grid stays empty until Refresh or FillAll is invoked.
        LoadDefault()
        If Me.parameterSeted Then
            ' The initial fill loads by page; FillAll turns paging off only for its own call.
            Me.userControlDataGridavwProcedures.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub

    'Inicialization default values
    Private Sub LoadDefault()

        ' Starts with an empty filter so that only a FillByRow value can set it.
        Me.textstrDescription.Text = ""

        If Not Me.m_FillByRow Is Nothing Then
            Dim param As String = ""

            'Parameters and values used to filter
            If Me.m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Me.m_FillByRow("strDescription") IsNot DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrDescription, Me.m_FillByRow("strDescription").ToString(), Me.m_FillByRow.Table.Columns("strDescription").DataType)
                Me.parameterSeted = True

                ' The filter is fixed by the caller, so its input and label are hidden; the text
                ' box still carries the value into FillData.
                Me.textstrDescription.Visible = False
                Me.label1strDescription.Visible = False
                ' Each value is prefixed with a comma so Substring(1) can drop the first one. For
                ' "Audit", param becomes ",Audit " and the title ends with "Audit ".
                param = param & "," & Me.m_FillByRow("strDescription").ToString() & " "
            End If

            'Title form
            If Me.parameterSeted Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwProcedures " & Deklarit.Resources.Resources.For & " " & param.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwProcedures " & Deklarit.Resources.Resources.For & " " & param.Substring(1)
                End If
            End If
        End If



    End Sub


    ''' <summary>
    ''' Adapts the grid's double-click event to the Select command handler.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

#End Region

#Region "Form actions methods"

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' The filter comes from the text box whether it is visible or hidden by LoadDefault.
            Me.userControlDataGridavwProcedures.ParameterstrDescription = Me.textstrDescription.Text

            Me.userControlDataGridavwProcedures.Fill()

            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item is cast to the selection-list or work-with type according to the
                ' mode, so the filled DataSet is published to it.
                CType(Me.m_Controller.WorkItem, WorkItems.aProceduresSelectionListWorkItem).DataSet = Me.userControlDataGridavwProcedures.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, WorkItems.avwProceduresWorkWithWorkItem).DataSet = Me.userControlDataGridavwProcedures.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            Me.ShowMessage(ex.Message)

        End Try

    End Sub
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' Selects the whole value when the editor is entered, so typing replaces it.
        numericEditor.SelectAll()
    End Sub


    ''' <summary>
    ''' Creates a row with the parameter schema but does not add it to the table; it carries the
    ''' current filter text.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim table As DataTable = GetParameterDataTable()



        Dim row As DataRow = table.NewRow
        row("strDescription") = Me.textstrDescription.Text

        Return row
    End Function

    ''' <summary>
    ''' A one-column schema whose column name matches the key LoadDefault looks up in FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim table As New DataTable("Parameters")
        Dim column As DataColumn

        column = New DataColumn("strDescription", GetType(String))
        table.Columns.Add(column)


        Return table
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub

    Private Sub DefaultAction()

    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has rows.
        If Me.userControlDataGridavwProcedures.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwProcedures.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwProcedures.DataGrid.Rows(0).Activate()
        End If
    End Sub


#End Region

#Region "Form actions methods"

    ''' <summary>
    ''' Matches the component-event handler signature so a component event can trigger a refill.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        Me.FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' Commands are ignored while the work item is not active.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Turns paging off so every row is loaded, then restores the caller's paging setting
            ' afterwards.
            Dim fillByPage As Boolean = Me.userControlDataGridavwProcedures.DataGrid.FillByPage
            Me.userControlDataGridavwProcedures.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwProcedures.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The Using block disposes the dialog, and the exporter inside it, once the export
            ' ends.
            Using saveFileDialog As New SaveFileDialog()
            saveFileDialog.DefaultExt = "xls"
            saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                Using gridExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                gridExporter.Export(Me.userControlDataGridavwProcedures.DataGrid, saveFileDialog.FileName)
                End Using
                ' Opens the exported file with whatever program the shell associates with .xls.
                System.Diagnostics.Process.Start(saveFileDialog.FileName)
            End If
            End Using
        End If
    End Sub


    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' On the first call, the grid print document is attached and the names are cleared; later
        ' calls reuse it.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then

            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""

        End If

        ' The preview is attached even when the work item is inactive, but it is only shown while
        ' the work item is active.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim _ParentForm As Form = Me.ultraPrintPreviewDialog1
            _ParentForm.ShowDialog(Me)
        End If

    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' CurrentDataRow can be Nothing when no row is current; SelectedRow then returns
            ' Nothing even though the dialog closes with OK.
            Me.m_RowSelected = Me.CurrentDataRow
            ' Setting DialogResult on the hosting form closes it when it is shown modally.
            Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub


    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then

        End If
    End Sub


    Private Function InValidState() As Boolean
        ' True only when the work item is active and a row is current.
        Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A value of -1 means no current row. Otherwise the index is used to look up the row
            ' in the control's DataView.
            If Me.userControlDataGridavwProcedures.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwProcedures.DataView(Me.userControlDataGridavwProcedures.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    ''' <summary>
    ''' Set only by LoadDefault when FillByRow supplies a description; nothing here resets it.
    ''' </summary>
    Private parameterSeted As Boolean


#End Region

End Class
End Namespace
