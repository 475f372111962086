' A smart-part user control that lists parts in a grid, filtered by a part-number text and a
' numeric category ID, and that works either as a browse view or as a modal selection list. The
' host sets WorkWithMode, and optionally FillByRow, before the control loads. The load handler
' then locks the grid to read-only and wires the double-click action for the mode. LoadDefault
' turns any values in FillByRow into fixed filters, and the grid is filled automatically only when
' at least one was found. FillData passes the filters to the grid control, fills it and hands the
' resulting DataSet to the controller's work item; most command handlers first check that the work
' item is active.
Imports Deklarit.Resources

Namespace SmartParts
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class avwPartsUserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
        Implements Deklarit.Practices.CompositeUI.IFilteredView

        ''' <summary>
        ''' Builds the SmartPartInfo from resource strings and registers it as the only item in
        ''' infoProvider, so hosts that ask GetSmartPartInfo get this object; its title is later
        ''' overwritten by SetSmartPartInfoInformation once the mode or fill row is set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            'Llamada inicial requerida por el Diseñador
            InitializeComponent()

            'Agregue cualquier inicialización después de la llamada a InitializeComponent()
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwPartsDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwPartsDescription)
            Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            Me.infoProvider.Items.Add(Me.smartPartInfo1)
            ' Attached once per instance in the constructor, unlike the double-click handler,
            ' which is attached in the load handler.
            AddHandler Me.userControlDataGridavwParts.DataGrid.AfterRowActivate, New EventHandler(AddressOf Me.DataGrid_AfterRowActivate)
            Me.Localize()
        End Sub

        ''' <summary>
        ''' Replaces the designer text of both filter labels with resource strings.
        ''' </summary>
        Private Sub Localize()
            Me.label1strPartNumber.Text = StringResources.avwPartsstrPartNumberParameter
            Me.label1lngCategoryID.Text = StringResources.avwPartslngCategoryIDParameter
        End Sub

        ''' <summary>
        ''' Delegates to infoProvider, whose only item is smartPartInfo1.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#Region "Controller Dependence"

        ''' <summary>
        ''' The CreateNew attribute lets ObjectBuilder create and inject a new controller when the
        ''' control is built; AddSelectedRowProviderService and every command handler dereference
        ''' m_Controller, so they depend on that injection.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As Controllers.aPartsController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As Controllers.aPartsController)
                Me.m_Controller = Value
            End Set
        End Property

#End Region

#Region "Add services to WorkItem"
        ''' <summary>
        ''' OnBuiltUp runs after build-up, so m_Controller is already injected here; the grid-backed
        ''' provider is registered in the work item's services under the
        ''' ISelectedRowsProviderService interface, so other parts can reach the grid selection
        ''' through it.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim provider As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwPartsDataSet)(Me.userControlDataGridavwParts.DataGrid)

            Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), provider)

        End Sub
#End Region

#Region "IFilteredView implementation"

        ''' <summary>
        ''' Must be set before the control loads, because the load handler picks the double-click
        ''' action and LoadDefault builds the caption from this value.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                Me.m_WorkWithMode = Value
                Me.SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                Me.m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Supplies the row whose strPartNumber and lngCategoryID columns, when present and not
        ''' DBNull, become fixed filter values in LoadDefault.
        ''' </summary>
        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                Me.m_FillByRow = Value
                Me.SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Set only by SelectHandler, so it stays Nothing until the user selects a row.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return Me.m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' In Select mode, for example, the title becomes the resource text for Select followed by
        ''' " aParts ". The description is copied from it, so ShowMessage's caption matches the
        ''' title.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} aParts ", Deklarit.Resources.Resources.Select)

            Else
                Me.smartPartInfo1.Title = String.Format("{0} aParts ", Deklarit.Resources.Resources.Workwith)
            End If
            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
        End Sub


#End Region

#Region "Form event Handlers"
        Private Sub avwPartsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' These handlers are attached once, on Load, so WorkWithMode must be set before the
            ' control loads. In select mode, a double-click on a row picks the current
            ' row.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridavwParts.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler Me.userControlDataGridavwParts.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If
            ' The grid is read-only for the user (no delete, edit or add-new), while filtering,
            ' group-by and multi-column header sorting stay enabled.
            Me.userControlDataGridavwParts.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwParts.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwParts.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridavwParts.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridavwParts.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridavwParts.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            ' LoadDefault may set parameterSeted. Without a value from FillByRow, the grid stays
            ' empty until a Refresh or FillAll command; with one, the first fill is paged.
            Me.LoadDefault()

            If Me.parameterSeted Then
                Me.userControlDataGridavwParts.DataGrid.FillByPage = True
                Me.FillData()
            End If

        End Sub

        ''' <summary>
        ''' Resets the inputs to "" and "0", then overrides them from FillByRow and hides each input
        ''' and label it fills, so the user cannot change a fixed filter. For a row with
        ''' strPartNumber "A1" and lngCategoryID 5, CaptionText grows to ",A1 ,5 ", and Substring(1)
        ''' drops the leading comma to give "A1 ,5 " for the form caption. Substring is reached only
        ''' when a value was taken, so CaptionText is never empty there.
        ''' </summary>
        Private Sub LoadDefault()
            Me.textstrPartNumber.Text = ""
            Me.textlngCategoryID.Text = "0"


            If Not (Me.m_FillByRow Is Nothing) Then
                Dim CaptionText As String = ""
                If Me.m_FillByRow.Table.Columns.Contains("strPartNumber") AndAlso Not (Me.m_FillByRow.Item("strPartNumber") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textstrPartNumber, Me.m_FillByRow.Item("strPartNumber").ToString, Me.m_FillByRow.Table.Columns("strPartNumber").DataType)
                    Me.parameterSeted = True
                    Me.textstrPartNumber.Visible = False
                    Me.label1strPartNumber.Visible = False
                    CaptionText = CaptionText & "," & Me.m_FillByRow.Item("strPartNumber").ToString & " "
                End If
                If Me.m_FillByRow.Table.Columns.Contains("lngCategoryID") AndAlso Not (Me.m_FillByRow.Item("lngCategoryID") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textlngCategoryID, Me.m_FillByRow.Item("lngCategoryID").ToString, Me.m_FillByRow.Table.Columns("lngCategoryID").DataType)
                    Me.parameterSeted = True
                    Me.textlngCategoryID.Visible = False
                    Me.label1lngCategoryID.Visible = False
                    CaptionText = CaptionText & "," & Me.m_FillByRow.Item("lngCategoryID").ToString & " "
                End If
                If Me.parameterSeted Then
                    If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & "avwParts " & Deklarit.Resources.Resources.For & " " & CaptionText.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "avwParts " & Deklarit.Resources.Resources.For & " " & CaptionText.Substring(1)
                    End If
                End If
            End If

        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' The category is read from the numeric editor's Value and parsed with the current
        ''' culture. Only Deklarit.Exception is caught and shown in a message box; other exceptions
        ''' leave this method.
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try

                Me.userControlDataGridavwParts.ParameterstrPartNumber = CType(Me.textstrPartNumber.Text, String)
                Me.userControlDataGridavwParts.ParameterlngCategoryID = Long.Parse(Me.textlngCategoryID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)


                Me.userControlDataGridavwParts.Fill()

                ' The work item is cast to the type that matches the mode, so a work item of the
                ' other type raises InvalidCastException here.
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, WorkItems.aPartsSelectionListWorkItem).DataSet = Me.userControlDataGridavwParts.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, WorkItems.avwPartsWorkWithWorkItem).DataSet = Me.userControlDataGridavwParts.DataView.Table.DataSet
                End If

            Catch exp As Deklarit.Exception
                ShowMessage(exp.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Uses the smart-part description, which follows the current mode, as the caption.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub


        ''' <summary>
        ''' Selects the editor's whole content on entry, so typing replaces the number; the sender
        ''' must be an UltraNumericEditor or the cast fails.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            editor.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a row with the same two columns that LoadDefault reads from FillByRow, filled
        ''' from the current inputs; NewRow does not add the row to its table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim ParameterRow As System.Data.DataRow
            Dim ParameterTable As DataTable = GetParameterDataTable()

            ParameterRow = ParameterTable.NewRow()

            ParameterRow.Item("strPartNumber") = CType(Me.textstrPartNumber.Text, String)
            ParameterRow.Item("lngCategoryID") = Long.Parse(Me.textlngCategoryID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

            Return ParameterRow
        End Function


        ''' <summary>
        ''' Shared schema of the parameter table: strPartNumber as String and lngCategoryID as
        ''' Int64. A new table is built on each call.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim ParameterTable As DataTable = New DataTable("Parameters")
            Dim dCol As DataColumn

            dCol = New DataColumn("strPartNumber", GetType(String))
            ParameterTable.Columns.Add(dCol)
            dCol = New DataColumn("lngCategoryID", GetType(Int64))
            ParameterTable.Columns.Add(dCol)

            Return ParameterTable
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        ''' <summary>
        ''' Activates the first grid row, if there is one.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If Me.userControlDataGridavwParts.DataGrid.Rows.Count > 0 AndAlso Not (Me.userControlDataGridavwParts.DataGrid.Rows(0) Is Nothing) Then
                Me.userControlDataGridavwParts.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Its signature matches handlers that receive ComponentEventArgs; it refills the grid with
        ''' the current filters.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            Me.FillData()
        End Sub

        ''' <summary>
        ''' Turns off paging for this one fill so that every row is loaded, then restores the
        ''' earlier FillByPage value; ascSortState holds that paging flag.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' WorkItem must be active 
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Dim ascSortState As Boolean = Me.userControlDataGridavwParts.DataGrid.FillByPage
                Me.userControlDataGridavwParts.DataGrid.FillByPage = False
                Me.FillData()
                Me.userControlDataGridavwParts.DataGrid.FillByPage = ascSortState
            End If
        End Sub

        ''' <summary>
        ''' Refills with the current filter values, keeping the grid's current paging setting.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' WorkItem must be active 
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Me.FillData()
            End If
        End Sub
        ''' <summary>
        ''' Exports the grid as shown to the chosen .xls file; the exporter is disposed before
        ''' Process.Start opens the file in the program the shell associates with it.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' WorkItem must be active 
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Using objDialog As New SaveFileDialog
                objDialog.DefaultExt = "xls"
                objDialog.Filter = "Excel file (*.xls)|*.xls"
                If objDialog.ShowDialog() = DialogResult.OK Then
                    Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    excelExporter.Export(Me.userControlDataGridavwParts.DataGrid, objDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(objDialog.FileName)
                End If
                End Using
            End If
        End Sub

        ''' <summary>
        ''' On first use, the preview dialog is linked to the grid print document. That happens even
        ''' when the work item is inactive, but the dialog is shown only when it is active.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            ' WorkItem must be active 
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        ''' <summary>
        ''' Stores the current grid row in m_RowSelected and sets the parent form's DialogResult to
        ''' OK, which closes the form when it was shown modally; the caller then reads SelectedRow.
        ''' The control must be hosted in a form, or ParentForm is Nothing.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Me.m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not (Me.CurrentDataRow Is Nothing) Then
            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not (Me.CurrentDataRow Is Nothing)
        End Function

        ''' <summary>
        ''' Maps the grid's CurrentRowIndex to the same position in the DataView, so it relies on
        ''' both having the same row order; -1 means no current row.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If Me.userControlDataGridavwParts.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridavwParts.DataView.Item(Me.userControlDataGridavwParts.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        Private m_RowSelected As System.Data.DataRow
        ''' <summary>
        ''' Starts as "" and changes only through the FillMethod setter.
        ''' </summary>
        Private m_FillByMethod As String = ""
        Private m_FillByRow As System.Data.DataRow
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As Controllers.aPartsController
        ''' <summary>
        ''' True once LoadDefault has taken at least one filter value from FillByRow; the load
        ''' handler then fills the grid automatically.
        ''' </summary>
        Private parameterSeted As Boolean

    End Class
End Namespace
