' A CompositeUI smart part that shows variation summary rows in a grid, filtered by a job ID and a
' variation number typed into two numeric editors. The host sets WorkWithMode and FillByRow before
' the control loads. When avwVariationSummaryUserControl_Load runs, it configures the grid as
' read-only and calls LoadDefault. LoadDefault seeds the editors from FillByRow and hides every
' parameter it fills, and the grid is filled automatically only if at least one parameter came
' from that row. FillData parses the editors, fills the grid and stores the grid's DataSet on the
' controller's work item, where the controller can read it. The command handlers act only while
' that work item is active, and in Select mode picking a row records it and closes the parent form
' with OK.
Option Strict Off
Option Explicit On
Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.Recipes
Imports Deklarit.Practices.Recipes.Win
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Services

Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
    ''' <summary>
    ''' SmartPartAttribute lets CompositeUI discover this control as a smart part that workspaces
    ''' can show.
    ''' </summary>
    <SmartPartAttribute()> _
    Public Class avwVariationSummaryUserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, IFilteredView

        ''' <summary>
        ''' Its title and description are rewritten by SetSmartPartInfoInformation, and the
        ''' description also serves as the caption of every ShowMessage box.
        ''' </summary>
        Dim smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Only SelectHandler assigns this, and the host reads it through SelectedRow after the
        ''' dialog closes.
        ''' </summary>
        Private m_RowSelected As DataRow

        'This variable will have information about how the View wants to fill it's grids
        'It will be "FillBy" if wants to be filled by the Controller or "FillByFromParameters" 
        'if it wants to be filled by its own
        Private m_FillByMethod As String = ""

        ''' <summary>
        ''' Row supplied by the host. When its lngJobID and intVariationNumber columns exist and are
        ''' not null, LoadDefault turns them into fixed filter values.
        ''' </summary>
        Private m_FillByRow As DataRow

        Dim infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

        ''' <summary>
        ''' Injected through the CreateNew property below. Its WorkItem is used to register the
        ''' service, to check status in every command handler and to hold the filled DataSet.
        ''' </summary>
        Private m_Controller As aVariationsSummaryController
        ''' <summary>
        ''' Becomes True once LoadDefault copies at least one value from m_FillByRow, and nothing
        ''' shown resets it. Only then does the load routine fill the grid without user action.
        ''' </summary>
        Private parameterSeted As Boolean

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Initial title and description built from resource strings. Setting WorkWithMode or
            ' FillByRow later overwrites both.
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwVariationSummaryDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwVariationSummaryDescription)
            Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            ' GetSmartPartInfo delegates to this provider, so the info item has to be added here
            ' for the workspace to find it.
            Me.infoProvider.Items.Add(Me.smartPartInfo1)

            AddHandler Me.userControlDataGridavwVariationSummary.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            ' Runs after InitializeComponent because it writes to labels that the designer code
            ' creates.
            Localize()
        End Sub

        Private Sub Localize()
            Me.label1lngJobID.Text = StringResources.avwVariationSummarylngJobIDParameter
            Me.label1intVariationNumber.Text = StringResources.avwVariationSummaryintVariationNumberParameter
        End Sub

        ''' <summary>
        ''' The lookup goes to infoProvider, whose only item is smartPartInfo1.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function


        ''' <summary>
        ''' ObjectBuilder creates a new controller and injects it here when the view is built,
        ''' before the OnBuiltUp method runs.
        ''' </summary>
        <CreateNewAttribute()> _
        Public Property Controller() As aVariationsSummaryController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aVariationsSummaryController)
                m_Controller = Value
            End Set
        End Property


        ''' <summary>
        ''' Runs after injection, so m_Controller is already set. Registers a provider of the grid's
        ''' selected rows under ISelectedRowsProviderService in the controller's work item, where
        ''' other components can resolve it.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim selectedRowProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwVariationSummaryDataSet)(userControlDataGridavwVariationSummary.DataGrid)
            Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowProviderService)
        End Sub

        ''' <summary>
        ''' The load routine reads this mode to pick the double-click handler, and FillData reads it
        ''' to pick the work item type, so it must be set before the control loads.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                Me.m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                Me.m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' LoadDefault reads this row during load, so it must be assigned before then to take
        ''' effect.
        ''' </summary>
        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                Me.m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property


        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return Me.m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' In Select mode the title becomes the Select resource followed by " aVariationsSummary ".
        ''' Every other mode uses the Workwith resource instead.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} aVariationsSummary ", Deklarit.Resources.Resources.Select)
            Else ' Read method
                Me.smartPartInfo1.Title = String.Format("{0} aVariationsSummary ", Deklarit.Resources.Resources.Workwith)
            End If

            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
        End Sub

        Private Sub avwVariationSummaryUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            'Configuramos los atributos de los controles que 
            'WorkWith
            '
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridavwVariationSummary.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler Me.userControlDataGridavwVariationSummary.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            'Not allow Delete rows in WorkWith
            Me.userControlDataGridavwVariationSummary.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False

            'Not allow Update rows in WorkWith
            Me.userControlDataGridavwVariationSummary.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False

            'Not Allow Addnew rows
            Me.userControlDataGridavwVariationSummary.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

            'Allow Filtering in the grid
            Me.userControlDataGridavwVariationSummary.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

            'Set ViewStyleBand to OutlookGroupBy and HeaderClickAction to SortSingle
            Me.userControlDataGridavwVariationSummary.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            ' The settings above make the grid read-only while still allowing row filtering,
            ' outlook-style grouping and sorting on one column at a time.
            Me.userControlDataGridavwVariationSummary.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' LoadDefault has to run first because it sets parameterSeted, which decides whether
            ' the grid is filled now.
            LoadDefault()
            If parameterSeted Then

                ' The initial load uses paged filling. FillAll switches paging off temporarily to
                ' fetch every row.
                Me.userControlDataGridavwVariationSummary.DataGrid.FillByPage = True
                FillData()

            End If
        End Sub

        Private Sub LoadDefault()
            ' The editors start at "0" so that any editor not filled from the row still parses in
            ' FillData.
            Me.textlngJobID.Text = "0"
            Me.textintVariationNumber.Text = "0"

            'If the passing row is not Nothing, set parameters
            ' with the values obtain from the row
            If Not Me.m_FillByRow Is Nothing Then

                ' Each value is appended with a leading comma and a trailing space, and
                ' Substring(1) later drops the first comma. For example, job 12 and variation 3
                ' give ",12 ,3 ", which becomes "12 ,3 ".
                Dim textFill As String = ""
                ' The Contains check tolerates rows from tables without this column, and the
                ' DBNull check skips null values. A filled parameter is fixed, so its editor and
                ' label are hidden.
                If Me.m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso Not Me.m_FillByRow("lngJobID") Is DBNull.Value Then
                    FormHelperClass.SetValue(textlngJobID, Me.m_FillByRow("lngJobID").ToString, Me.m_FillByRow.Table.Columns("lngJobID").DataType)
                    Me.parameterSeted = True
                    Me.textlngJobID.Visible = False
                    Me.label1lngJobID.Visible = False
                    textFill = textFill & "," & Me.m_FillByRow("lngJobID").ToString & " "
                End If
                If Me.m_FillByRow.Table.Columns.Contains("intVariationNumber") AndAlso Not Me.m_FillByRow("intVariationNumber") Is DBNull.Value Then
                    FormHelperClass.SetValue(textintVariationNumber, Me.m_FillByRow("intVariationNumber").ToString, Me.m_FillByRow.Table.Columns("intVariationNumber").DataType)
                    Me.parameterSeted = True
                    Me.textintVariationNumber.Visible = False
                    Me.label1intVariationNumber.Visible = False
                    textFill = textFill & "," & Me.m_FillByRow("intVariationNumber").ToString & " "
                End If

                'Load the View if all the parameters were setted
                If Me.parameterSeted Then
                    ' The window caption names the mode and lists the fixed parameter values
                    ' collected in textFill.
                    If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & _
                            "avwVariationSummary " & Deklarit.Resources.Resources.For & " " & textFill.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & _
                            "avwVariationSummary " & Deklarit.Resources.Resources.For & " " & textFill.Substring(1)
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try

                ' Both values are parsed with the current culture. Only Deklarit.Exception is
                ' caught here, and it is reported through a message box.
                userControlDataGridavwVariationSummary.ParameterlngJobID = System.Long.Parse(textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
                userControlDataGridavwVariationSummary.ParameterintVariationNumber = System.Int32.Parse(textintVariationNumber.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
                userControlDataGridavwVariationSummary.Fill()

                'Set the Dataset on Workitem State in order the controller can read it
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The work item is cast to the selection-list type in Select mode and to the
                    ' work-with type otherwise, so the controller's work item must match the mode.
                    CType(Me.m_Controller.WorkItem, aVariationsSummarySelectionListWorkItem).DataSet = userControlDataGridavwVariationSummary.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, avwVariationSummaryWorkWithWorkItem).DataSet = userControlDataGridavwVariationSummary.DataView.Table.DataSet
                End If
            Catch deklaritEx As Deklarit.Exception
                Me.ShowMessage(deklaritEx.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selecting the whole value on entry means that typing replaces the number instead of
        ''' appending to it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
            editor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            editor.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a row with the schema from GetParameterDataTable and fills it from the editors.
        ''' NewRow returns a detached row, so the table stays empty.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim returnRow As DataRow

            Dim paramDataTable As DataTable = GetParameterDataTable()
            returnRow = paramDataTable.NewRow

            returnRow("lngJobID") = System.Long.Parse(textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
            returnRow("intVariationNumber") = System.Int32.Parse(textintVariationNumber.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

            Return returnRow
        End Function

        ''' <summary>
        ''' Shared, so callers can build a matching table without an instance. The column types are
        ''' Int64 and Int32, the same types FillData parses the editors into.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim dt As New DataTable("Parameters")
            Dim dc As DataColumn

            dc = New DataColumn("lngJobID", GetType(System.Int64)) : dt.Columns.Add(dc)
            dc = New DataColumn("intVariationNumber", GetType(System.Int32)) : dt.Columns.Add(dc)

            GetParameterDataTable = dt
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub
        Private Sub DefaultAction()
        End Sub

        ''' <summary>
        ''' Activates the first row only when the grid has at least one row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridavwVariationSummary.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwVariationSummary.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridavwVariationSummary.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Has an event-handler signature taking ComponentEventArgs and simply reloads the grid
        ''' with the current editor values.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

        ''' <summary>
        ''' Saves the paging flag, fills every row with paging off and then restores the flag, so
        ''' later fills go back to the previous paging mode.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim currentFillByPage As Boolean = userControlDataGridavwVariationSummary.DataGrid.FillByPage
                userControlDataGridavwVariationSummary.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwVariationSummary.DataGrid.FillByPage = currentFillByPage
            End If
        End Sub

        ''' <summary>
        ''' Refills the grid with the current parameters, but only while the work item is active.
        ''' </summary>
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub


        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The filter limits the choice to .xls files. The exporter is disposed before
                ' Process.Start opens the saved file with the application associated with that
                ' extension.
                Using SaveDialog As New System.Windows.Forms.SaveFileDialog
                SaveDialog.DefaultExt = "xls"
                SaveDialog.Filter = "Excel file (*.xls)|*.xls"
                If SaveDialog.ShowDialog() = DialogResult.OK Then
                    Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    excelExporter.Export(Me.userControlDataGridavwVariationSummary.DataGrid, SaveDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(SaveDialog.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The print document is attached on the first call only, and later calls reuse the
            ' same setup.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If

            ' The setup above runs even when the work item is inactive, but the preview is shown
            ' only when it is active.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' CurrentDataRow returns Nothing when no row is active. Setting the parent form's
            ' DialogResult closes a form shown modally, after which the host reads SelectedRow.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.CurrentDataRow Is Nothing Then
            End If
        End Sub

        Private Function InValidState() As Boolean
            Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means no row is active. Otherwise the index is used as a
                ' position in the DataView, which assumes that the grid order and the view order
                ' agree.
                If Me.userControlDataGridavwVariationSummary.DataGrid.CurrentRowIndex = -1 Then Return Nothing
                Return Me.userControlDataGridavwVariationSummary.DataView.Item(Me.userControlDataGridavwVariationSummary.DataGrid.CurrentRowIndex).Row
            End Get
        End Property

    End Class

End Namespace
