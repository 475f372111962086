' Shows inventory rows in a read-only grid that the user can browse or pick one from. The hosting
' framework sets WorkWithMode and FillByRow, and each of them rewrites the title held in
' smartPartInfo1. On Load, LoadDefault copies any values found in FillByRow into the three filter
' boxes and hides those boxes, and when at least one value was copied the grid is filled at once.
' FillData pushes the three filter values into the grid control, fills it and hands the resulting
' DataSet to the controller's work item. The command handlers act only while that work item is
' Active, and SelectHandler stores the current row for SelectedRow and sets the parent form's
' DialogResult.
Imports Infragistics.Win

Namespace SmartParts
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class avwInventoryUserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
        Implements Deklarit.Practices.CompositeUI.IFilteredView

        ''' <summary>
        ''' Builds the smart part info from resource strings before any mode is known. Its title is
        ''' replaced later by SetSmartPartInfoInformation once WorkWithMode or FillByRow is
        ''' assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwInventoryDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwInventoryDescription)
            infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            ' AfterRowActivate is hooked once here, whereas the DoubleClickRow handler is chosen
            ' in Load because it depends on the mode.
            AddHandler userControlDataGridavwInventory.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            Localize()
        End Sub
#Region " IFilteredView properties "

        ''' <summary>
        ''' Holds the enum's default value until the framework assigns WorkWithMode, so Load and
        ''' FillData treat an unset mode as whatever that default is.
        ''' </summary>
        Dim m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        Dim m_RowSelected As DataRow
        Dim m_FillByMethod As String = ""
        Dim m_FillByRow As DataRow
        Private Sub Localize()


            label1lngPartID.Text = StringResources.avwInventorylngPartIDParameter

            label1lngCategoryID.Text = StringResources.avwInventorylngCategoryIDParameter

            label1strPartNumber.Text = StringResources.avwInventorystrPartNumberParameter

        End Sub

        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        ''' <summary>
        ''' Delegates to infoProvider, which holds the same smartPartInfo1 instance, so callers see
        ''' title changes made after construction.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        Dim m_Controller As NetAdvantage.Controllers.aInventoryController
        ''' <summary>
        ''' ObjectBuilder creates and injects a new controller while building this view.
        ''' AddSelectedRowProviderService and every command handler dereference m_Controller, so it
        ''' must be set before they run.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.aInventoryController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aInventoryController)
                m_Controller = Value
            End Set
        End Property
        ''' <summary>
        ''' Runs after build-up, by which time the controller has been injected. It registers a
        ''' service over the grid so that other parts of the work item can ask for the selected rows
        ''' through ISelectedRowsProviderService.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
             Public Sub AddSelectedRowProviderService()

            Dim service As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwInventoryDataSet)
            service = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwInventoryDataSet)(userControlDataGridavwInventory.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
        End Sub

        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        ''' <summary>
        ''' Load reads m_WorkWithMode to decide what a double-click does, so the mode has to be
        ''' assigned before the control loads.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property
#Region "FillMethod"
        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property
#End Region
#Region "FillByRow"

        ''' <summary>
        ''' Columns named lngPartID, lngCategoryID or strPartNumber in this row become fixed filters
        ''' in LoadDefault. The row must be assigned before Load for that to happen.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                Me.SetSmartPartInfoInformation()
            End Set
        End Property
#End Region

        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property


        ''' <summary>
        ''' The title becomes the Select or Workwith resource text followed by " aInventory ".
        ''' Description mirrors the title, and ShowMessage uses it as the message box caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aInventory ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aInventory ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub
        ''' <summary>
        ''' The defaults 0, 0 and "" let the Long.Parse calls in FillData succeed when nothing is
        ''' preset.
        ''' </summary>
        Private Sub LoadDefault()
            Me.textlngPartID.Text = "0"
            Me.textlngCategoryID.Text = "0"
            Me.textstrPartNumber.Text = ""

            ' For each matching column that is present and not null, the value is put into its box
            ' and the box and its label are hidden, so the user can't change a fixed filter. The
            ' value is also appended to the caption text as ",value ".
            If Not m_FillByRow Is Nothing Then
                Dim parametersText As String = ""
                If m_FillByRow.Table.Columns.Contains("lngPartID") AndAlso m_FillByRow("lngPartID") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(Me.textlngPartID, Me.m_FillByRow.Item("lngPartID").ToString, m_FillByRow.Table.Columns("lngPartID").DataType)
                    Me.parameterSeted = True
                    Me.textlngPartID.Visible = False
                    Me.label1lngPartID.Visible = False
                    ' For example, lngPartID = 5 and strPartNumber = "AB" build ",5 ,AB ", and
                    ' Substring(1) below turns this into "5 ,AB ".
                    parametersText &= "," & Me.m_FillByRow.Item("lngPartID").ToString & " "
                End If
                If m_FillByRow.Table.Columns.Contains("lngCategoryID") AndAlso m_FillByRow("lngCategoryID") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(Me.textlngCategoryID, Me.m_FillByRow.Item("lngCategoryID").ToString, m_FillByRow.Table.Columns("lngCategoryID").DataType)
                    Me.parameterSeted = True
                    Me.textlngCategoryID.Visible = False
                    Me.label1lngCategoryID.Visible = False
                    parametersText &= "," & Me.m_FillByRow.Item("lngCategoryID").ToString & " "
                End If
                If m_FillByRow.Table.Columns.Contains("strPartNumber") AndAlso m_FillByRow("strPartNumber") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(Me.textstrPartNumber, Me.m_FillByRow.Item("strPartNumber").ToString, m_FillByRow.Table.Columns("strPartNumber").DataType)
                    Me.parameterSeted = True
                    Me.textstrPartNumber.Visible = False
                    Me.label1strPartNumber.Visible = False
                    parametersText &= "," & Me.m_FillByRow.Item("strPartNumber").ToString & " "
                End If
                ' parameterSeted stays False when FillByRow is Nothing or every matching column is
                ' missing or null. In that case the caption is left alone and Load does not fill
                ' automatically.
                If Me.parameterSeted Then
                    If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & "avwInventory " & Deklarit.Resources.Resources.For & " " & parametersText.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "avwInventory " & Deklarit.Resources.Resources.For & " " & parametersText.Substring(1)
                    End If
                End If
            End If
        End Sub
#End Region
        Private parameterSeted As Boolean
        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Chooses the double-click action from the mode, makes the grid read-only with row
        ''' filtering, group-by and single-column sorting, and then applies any preset filters.
        ''' </summary>
        Private Sub avwInventoryUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)

            ' In Select mode a double-click on a row selects the current row and
            ' closes the parent form.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridavwInventory.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridavwInventory.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If
            userControlDataGridavwInventory.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
            userControlDataGridavwInventory.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
            userControlDataGridavwInventory.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridavwInventory.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridavwInventory.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwInventory.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            Me.LoadDefault()

            ' The automatic fill happens only with preset filters, and paging is switched on
            ' first. Otherwise the grid stays empty until Refresh or FillAll runs.
            If Me.parameterSeted Then
                userControlDataGridavwInventory.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub
        ''' <summary>
        ''' Parses the two numeric boxes with the current culture. Only Deklarit.Exception is caught
        ''' and shown, so a parse failure (FormatException or OverflowException) propagates to the
        ''' caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try
                userControlDataGridavwInventory.ParameterlngPartID = Long.Parse(Me.textlngPartID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
                userControlDataGridavwInventory.ParameterlngCategoryID = Long.Parse(Me.textlngCategoryID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
                userControlDataGridavwInventory.ParameterstrPartNumber = Me.textstrPartNumber.Text
                userControlDataGridavwInventory.Fill()
                ' The work item is cast to the type that matches the mode. If the work item is of
                ' the other type, CType throws InvalidCastException.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aInventorySelectionListWorkItem).DataSet = userControlDataGridavwInventory.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.avwInventoryWorkWithWorkItem).DataSet = userControlDataGridavwInventory.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub
        Private Sub ShowMessage(ByVal msg As String)
            Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selects the whole value when a numeric editor gains focus, so typing replaces the value
        ''' instead of inserting into it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim control As Infragistics.Win.UltraWinEditors.UltraNumericEditor
            control = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            control.SelectAll()
        End Sub

#Region "Get Parameters"
        ''' <summary>
        ''' Builds a detached row with the same schema and the same parsing as FillData. The row is
        ''' created by NewRow but never added to its table.
        ''' </summary>
        Private Function GetParameterRow() As Data.DataRow
            Dim dt As DataTable
            Dim dr As DataRow

            dt = GetParameterDataTable()
            dr = dt.NewRow
            dr.Item("lngPartID") = Long.Parse(Me.textlngPartID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
            dr.Item("lngCategoryID") = Long.Parse(Me.textlngCategoryID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
            dr.Item("strPartNumber") = Me.textstrPartNumber.Text
            Return dr
        End Function

        ''' <summary>
        ''' Shared, so callers can build the parameter schema without an instance. The column names
        ''' match the ones LoadDefault looks for, so a row built from this table can be passed back
        ''' in as FillByRow.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As Data.DataTable
            Dim column As DataColumn
            Dim dt As New DataTable("Parameters")
            column = New DataColumn("lngPartID", GetType(Long))
            dt.Columns.Add(column)
            column = New DataColumn("lngCategoryID", GetType(Long))
            dt.Columns.Add(column)
            column = New DataColumn("strPartNumber", GetType(String))
            dt.Columns.Add(column)
            Return dt
        End Function
#End Region


        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub


        Private Sub DefaultAction()

        End Sub


        ''' <summary>
        ''' Activates the first row only when the grid has at least one row, which avoids indexing
        ''' an empty collection.
        ''' </summary>
        Private Sub DataGrid_SetFocus()

            If userControlDataGridavwInventory.DataGrid.Rows.Count > 0 AndAlso userControlDataGridavwInventory.DataGrid.Rows(0) IsNot Nothing Then
                userControlDataGridavwInventory.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Refills the grid with the current filter values. Unlike the command handlers, it does
        ''' not check the work item status first.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub


#Region " Command Handlers "

        ''' <summary>
        ''' Turns paging off so that every row is loaded, then restores the previous setting so that
        ''' later refreshes keep paging as before.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Dim currentFillByPage As Boolean = userControlDataGridavwInventory.DataGrid.FillByPage
                userControlDataGridavwInventory.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwInventory.DataGrid.FillByPage = currentFillByPage
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Does nothing if the user cancels the dialog. After exporting to the chosen .xls path,
        ''' the file is opened with the program the shell associates with it.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Using dlg As New System.Windows.Forms.SaveFileDialog
                dlg.DefaultExt = "xls"
                dlg.Filter = "Excel file (*.xls)|*.xls"
                If dlg.ShowDialog() = DialogResult.OK Then
                    Using exp As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    exp.Export(Me.userControlDataGridavwInventory.DataGrid, dlg.FileName)
                    End Using
                    System.Diagnostics.Process.Start(dlg.FileName)
                End If
                End Using
            End If
        End Sub

        ''' <summary>
        ''' Attaches the grid print document to the preview dialog on the first call only. This
        ''' attachment happens even when the work item is inactive, but the preview itself is shown
        ''' only when the work item is Active.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                CType(ultraPrintPreviewDialog1, Infragistics.Win.Printing.UltraPrintPreviewDialog).ShowDialog(CType(Me, IWin32Window))
            End If

        End Sub

        ''' <summary>
        ''' Also runs on a double-click in Select mode. The stored row is Nothing when the grid has
        ''' no current row, and the caller reads it through SelectedRow after the dialog returns OK.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

#End Region


#Region " Current Row and related stuff "


        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not CurrentDataRow Is Nothing Then

            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is Active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        ''' <summary>
        ''' A CurrentRowIndex of -1 means there is no current row, so Nothing is returned. Any other
        ''' index is used directly as a position in the DataView, and the underlying DataRow is
        ''' returned.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If userControlDataGridavwInventory.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Return userControlDataGridavwInventory.DataView.Item(userControlDataGridavwInventory.DataGrid.CurrentRowIndex).Row
            End Get
        End Property
#End Region

    End Class

End Namespace
