' Shows variation-material rows in a read-only Infragistics grid filtered by a job ID, either for
' browsing or for picking one row. The host sets WorkWithMode and FillByRow before the control
' loads. The Load routine then attaches the double-click handler for the mode, configures the grid
' and calls LoadDefault, which copies intJobID from the fill row into the parameter box. When that
' value was found, Load fills the grid page by page, and FillData hands the filled DataSet to the
' controller's work item. The command handlers act only while that work item is active, and Select
' stores the current row as SelectedRow and closes the parent form with OK.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports ValtatiaGeneric
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices
Imports Deklarit.Practices.CompositeUI.Services


Namespace SmartParts

    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Public Class avwVariationMaterialsUserControl
        Implements ISmartPartInfoProvider, IFilteredView

#Region "Variable Declaration"
        ''' <summary>
        ''' Chooses between Select and the other modes: it drives the title text, which double-click
        ''' handler Load attaches, and which work item type FillData casts to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler and exposed through SelectedRow; stays Nothing until a
        ''' selection is made.
        ''' </summary>
        Private m_RowSelected As DataRow

        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Row from the caller that supplies filter values; LoadDefault reads only its intJobID
        ''' column, and only when that column exists and is not DBNull.
        ''' </summary>
        Private m_FillByRow As DataRow

        ''' <summary>
        ''' Holds smartPartInfo1, so changes that SetSmartPartInfoInformation makes to that object's
        ''' title show up in what GetSmartPartInfo returns.
        ''' </summary>
        Private infoProvider As SmartPartInfoProvider

        Private m_Controller As Controllers.aVariationMaterialsController
        ''' <summary>
        ''' Set to True by LoadDefault when the fill row supplied intJobID; Load fills the grid
        ''' automatically only in that case. Nothing in this class resets it to False.
        ''' </summary>
        Private parameterSeted As Boolean

#End Region

#Region "Ctor"

        Public Sub New()
            MyBase.New()

            InitializeComponent()

            ' These title and description strings are replaced as soon as WorkWithMode or
            ' FillByRow is assigned, because both setters rewrite the title.
            smartPartInfo1 = New SmartPartInfo(Resources.Providerfor & " " & StringResources.avwVariationMaterialsDescription, Resources.WorkWithTitle & " " & StringResources.avwVariationMaterialsDescription)
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)

            AddHandler userControlDataGridavwVariationMaterials.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            Localize()
        End Sub

#End Region

#Region "Metodos"

        Private Sub Localize()
            label1intJobID.Text = StringResources.avwVariationMaterialsintJobIDParameter
        End Sub

#End Region

#Region "ISmartPartInfoProvider Members"

        ''' <summary>
        ''' Delegates to the provider, which holds the single smartPartInfo1 entry.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region

#Region "Implementación Interface"

        ''' <summary>
        ''' ObjectBuilder creates a new controller and assigns it here while the control is built,
        ''' so m_Controller is available to the OnBuiltUp method and to everything that runs after
        ''' it.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As Controllers.aVariationMaterialsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.aVariationMaterialsController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs once building is complete, after the controller has been injected. It registers a
        ''' service on the controller's work item so that other parts can request the grid's
        ''' selected rows.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            'Se agrega el servicio al cual los consumidores podran pedirle las filas seleccionadas
            Dim selectedDetailsProviderService As New UltraGridSelectedRowsProviderService(Of avwVariationMaterialsDataSet)(userControlDataGridavwVariationMaterials.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedDetailsProviderService)
        End Sub

        ''' <summary>
        ''' Assigning the mode rewrites the title right away. It must happen before Load, because
        ''' Load reads this value once to choose the double-click handler.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Only stored here; LoadDefault reads it during Load, so assigning it after Load changes
        ''' the title but not the filter.
        ''' </summary>
        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' For example, Select mode gives the resource word followed by " aVariationMaterials ".
        ''' The description is copied from the title because ShowMessage uses the description as the
        ''' message box caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aVariationMaterials ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aVariationMaterials ", Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub avwVariationMaterialsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            ' The double-click handlers are chosen when the control loads, so WorkWithMode must be
            ' set before Load. In Selection mode a double-click on a row selects the
            ' current row.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridavwVariationMaterials.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridavwVariationMaterials.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' Delete, update and add-new are all switched off, so the grid only displays data.
            ' Filtering, header sorting and Outlook-style grouping stay available to the user.
            userControlDataGridavwVariationMaterials.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            userControlDataGridavwVariationMaterials.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            userControlDataGridavwVariationMaterials.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

            userControlDataGridavwVariationMaterials.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            userControlDataGridavwVariationMaterials.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy

            userControlDataGridavwVariationMaterials.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            ' Must run before the check below, because LoadDefault is what sets parameterSeted.
            LoadDefault()

            If parameterSeted Then
                ' With no parameter from the caller, nothing is loaded automatically and the grid
                ' stays empty until a command fills it.
                userControlDataGridavwVariationMaterials.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        Private Sub LoadDefault()
            ' Default of "0" gives FillData something to parse when no fill row supplies a job ID.
            textintJobID.Text = "0"

            If Not m_FillByRow Is Nothing Then
                Dim parameterValues As String = ""

                ' Both checks are needed: a missing column or a DBNull value leaves the box at
                ' "0", keeps parameterSeted False and skips the automatic fill.
                If m_FillByRow.Table.Columns.Contains("intJobID") AndAlso Not m_FillByRow.Item("intJobID") Is DBNull.Value Then
                    FormHelperClass.SetValue(textintJobID, m_FillByRow.Item("intJobID").ToString, m_FillByRow.Table.Columns("intJobID").DataType)
                    parameterSeted = True
                    ' The caller fixes the value, so the box and its label are hidden and the user
                    ' cannot change the filter.
                    textintJobID.Visible = False
                    label1intJobID.Visible = False
                    ' Builds a list of "," plus the value plus " " for each parameter, and
                    ' Substring(1) later drops the leading comma. For intJobID 42 the text is ",42
                    ' ", which becomes "42 " in the window text.
                    parameterValues &= "," & m_FillByRow.Item("intJobID").ToString & " "
                End If

                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & "avwVariationMaterials " & Deklarit.Resources.Resources.For & " " & parameterValues.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "avwVariationMaterials " & Deklarit.Resources.Resources.For & " " & parameterValues.Substring(1)
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Parses the parameter with the current culture and asks the grid control to fill. It then
        ''' stores the resulting DataSet on the work item, whose runtime type must match the mode or
        ''' DirectCast throws. Only Deklarit.Exception is caught and shown; other exceptions, such
        ''' as a parse failure, propagate to the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                userControlDataGridavwVariationMaterials.ParameterintJobID = Long.Parse(textintJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
                userControlDataGridavwVariationMaterials.Fill()

                'Actulizo el DataSet de la WorkItem con los datos devueltos
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    DirectCast(m_Controller.WorkItem, WorkItems.aVariationMaterialsSelectionListWorkItem).DataSet = userControlDataGridavwVariationMaterials.DataView.Table.DataSet
                Else
                    DirectCast(m_Controller.WorkItem, WorkItems.avwVariationMaterialsWorkWithWorkItem).DataSet = userControlDataGridavwVariationMaterials.DataView.Table.DataSet
                End If

            Catch GEx As Deklarit.Exception
                ShowMessage(GEx.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Uses the mode-dependent description as the caption, so messages read as coming from the
        ''' Select or Work With view.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selects the editor's whole content when it gains focus, so typing replaces the value
        ''' instead of inserting into it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim upDown As UltraNumericEditor = CType(sender, UltraNumericEditor)
            upDown.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a detached row shaped by GetParameterDataTable, holding the current parameter
        ''' value. NewRow does not add the row to its table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim parameterDataTable As DataTable = GetParameterDataTable()
            GetParameterRow = parameterDataTable.NewRow
            GetParameterRow.Item("intJobID") = Long.Parse(textintJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
        End Function

        ''' <summary>
        ''' Shared schema for this view's parameters: a table named "Parameters" with one Long
        ''' column, intJobID.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            GetParameterDataTable = New DataTable("Parameters")
            Dim parametercol As DataColumn = Nothing

            parametercol = New DataColumn("intJobID", GetType(Long))
            GetParameterDataTable.Columns.Add(parametercol)
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        ''' <summary>
        ''' Activates the first row only when the grid has at least one row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridavwVariationMaterials.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwVariationMaterials.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridavwVariationMaterials.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Event-handler signature, so a component event can trigger a refill using the current
        ''' parameter value.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Commands are ignored unless the controller's work item is active.
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Saves the paging flag and turns it off so that this one fill loads every row. It
                ' is then restored, so later refreshes page again.
                Dim parFillByPage As Boolean = userControlDataGridavwVariationMaterials.DataGrid.FillByPage
                userControlDataGridavwVariationMaterials.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwVariationMaterials.DataGrid.FillByPage = parFillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Cancelling the dialog skips both the export and the launch. After a successful
                ' export, Process.Start opens the saved file with the application associated with
                ' .xls files.
                Using myDialog As New SaveFileDialog
                myDialog.DefaultExt = "xls"
                myDialog.Filter = "Excel file (*.xls)|*.xls"
                If myDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Using myGridExcelExporter As New UltraGridExcelExporter
                    myGridExcelExporter.Export(userControlDataGridavwVariationMaterials.DataGrid, myDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(myDialog.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Attaches the grid print document to the preview dialog on first use only. This setup
            ' happens even when the work item is inactive, but the preview is shown only when it
            ' is active.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If

            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' CurrentDataRow is Nothing when the grid has no current row. In that case
                ' SelectedRow is Nothing, yet the parent form still closes with OK.
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub

        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A current row index of -1 means no row is current. Any other index is looked up
                ' in the DataView, which follows the view's sorting and filtering, and .Row
                ' returns the underlying DataRow.
                If userControlDataGridavwVariationMaterials.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridavwVariationMaterials.DataView.Item(userControlDataGridavwVariationMaterials.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

    End Class

End Namespace
