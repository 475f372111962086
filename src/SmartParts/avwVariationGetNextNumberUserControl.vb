' Shows avwVariationGetNextNumber rows in a read-only, filterable grid, restricted by one lngJobID
' parameter. The host sets WorkWithMode, FillByRow and FillMethod, injects a new controller and
' then calls AddSelectedRowProviderService. The load routine takes the parameter from FillByRow
' and fills the grid only when the parameter was supplied. It also wires double-click either to
' selection or to a handler that does nothing. Most command handlers act only while the
' controller's work item is Active, and in Select mode the chosen row is exposed through
' SelectedRow after the parent form's DialogResult becomes OK.
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports System.Data

Namespace SmartParts
    ''' <summary>
    ''' The SmartPart attribute lets the composite UI framework find this control as a view.
    ''' </summary>
    <SmartPart()> _
    Public Class avwVariationGetNextNumberUserControl
        Inherits System.Windows.Forms.UserControl
        Implements IFilteredView, ISmartPartInfoProvider

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' The title and description start from resource prefixes, but
            ' SetSmartPartInfoInformation overwrites both whenever WorkWithMode or FillByRow is
            ' assigned.
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwVariationGetNextNumberDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwVariationGetNextNumberDescription)
            ' The provider holds this single info object, and GetSmartPartInfo hands requests to
            ' it.
            Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            Me.infoProvider.Items.Add(Me.smartPartInfo1)
            ' This handler is attached in the constructor, so it is active in both Select and Work
            ' With modes.
            AddHandler userControlDataGridavwVariationGetNextNumber.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            Localize()
        End Sub

        Private Sub Localize()
            Me.label1lngJobID.Text = StringResources.avwVariationGetNextNumberlngJobIDParameter
        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' This stays Nothing until SelectHandler runs, and it is the value SelectedRow returns.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        Private m_FillByRow As DataRow

        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

        Private m_Controller As avwVariationGetNextNumberController

        ''' <summary>
        ''' CreateNew makes the builder create and inject a fresh controller, so m_Controller is
        ''' Nothing before build-up and every status check below depends on it.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As avwVariationGetNextNumberController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As avwVariationGetNextNumberController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller and its WorkItem are available here to
        ''' register a grid-backed ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
            Dim selectedRowsProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwVariationGetNextNumberDataSet)(userControlDataGridavwVariationGetNextNumber.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProvider)
        End Sub

        '----------USING PROPERTIES
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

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

        ''' <summary>
        ''' The title becomes the Select or Workwith resource followed by "
        ''' avwVariationGetNextNumber ", and the description copies it, so message boxes use it as
        ''' their caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} avwVariationGetNextNumber ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} avwVariationGetNextNumber ", Deklarit.Resources.Resources.Workwith)
            End If
            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
        End Sub

        '----------------------------------

        Private parameterSeted As Boolean

        ''' <summary>
        ''' The order matters: grid behaviour is set first, then LoadDefault decides parameterSeted,
        ''' and only then is data loaded. Without a parameter the grid stays empty until FillAll or
        ''' Refresh.
        ''' </summary>
        Private Sub avwVariationGetNextNumberUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In Select mode a double click on a row selects the current row and
                ' closes the dialog.
                AddHandler Me.userControlDataGridavwVariationGetNextNumber.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler Me.userControlDataGridavwVariationGetNextNumber.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If
            ' These overrides make the grid read-only while still allowing row filtering,
            ' Outlook-style grouping and single-column sorting.
            Me.userControlDataGridavwVariationGetNextNumber.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwVariationGetNextNumber.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwVariationGetNextNumber.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridavwVariationGetNextNumber.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridavwVariationGetNextNumber.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridavwVariationGetNextNumber.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            'load parameters values
            LoadDefault()

            If parameterSeted Then
                ' Paged filling is switched on for the initial load, and FillAll turns it off only
                ' temporarily.
                Me.userControlDataGridavwVariationGetNextNumber.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        Private Sub LoadDefault()
            ' The default "0" lets FillData parse a valid Long even when no FillByRow is given.
            Me.textlngJobID.Text = "0"

            If Not (Me.m_FillByRow Is Nothing) Then
                Dim strRestriccionesFiltro As String = ""
                ' Because comparison binds tighter than Not, the first test is simply
                ' Contains("lngJobID"), so a missing column or a DBNull value leaves the parameter
                ' editable and parameterSeted False.
                If ((Not Me.m_FillByRow.Table.Columns.Contains("lngJobID") = False AndAlso Not Me.m_FillByRow("lngJobID") Is System.DBNull.Value)) Then
                    'Validar los tipos 
                    FormHelperClass.SetValue(textlngJobID, Me.m_FillByRow("lngJobID").ToString, Me.m_FillByRow.Table.Columns("lngJobID").DataType)
                    ' Once the value comes from FillByRow, the editor and its label are hidden so
                    ' the user cannot change the filter.
                    parameterSeted = True
                    textlngJobID.Visible = False
                    label1lngJobID.Visible = False
                    ' Each value is added as a comma, the value and a trailing space. For lngJobID
                    ' 42 this gives ",42 ", and Substring(1) later trims it to "42 ".
                    strRestriccionesFiltro = strRestriccionesFiltro & "," & Me.m_FillByRow("lngJobID").ToString & " "
                End If

                ' Guarded by parameterSeted, so Substring(1) only runs on a string that holds at
                ' least the leading comma.
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & "avwVariationGetNextNumber " & Deklarit.Resources.Resources.For & " " & strRestriccionesFiltro.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "avwVariationGetNextNumber " & Deklarit.Resources.Resources.For & " " & strRestriccionesFiltro.Substring(1)
                    End If

                End If
            End If

        End Sub

        ''' <summary>
        ''' Double-click in Select mode takes the same path as the Select command.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            Me.SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' The text editor value is parsed with the current culture and passed to the grid's Fill.
        ''' Only Deklarit.Exception is caught and shown, so a parse failure or any other exception
        ''' reaches the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Me.userControlDataGridavwVariationGetNextNumber.ParameterlngJobID = Long.Parse(Me.textlngJobID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)

                Me.userControlDataGridavwVariationGetNextNumber.Fill()

                ' After each fill the resulting DataSet is handed to the work item. The cast
                ' requires the work item to be an avwVariationGetNextNumberWorkWithWorkItem.
                CType(Me.m_Controller.WorkItem, avwVariationGetNextNumberWorkWithWorkItem).DataSet = Me.userControlDataGridavwVariationGetNextNumber.DataView.Table.DataSet
            Catch ex As Deklarit.Exception
                Me.ShowMessage(ex.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Sub

        ''' <summary>
        ''' Selecting all text on entry means typing replaces the whole number. The cast requires
        ''' the sender to be an UltraNumericEditor.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim ue As Infragistics.Win.UltraWinEditors.UltraNumericEditor
            ue = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ue.SelectAll()
        End Sub

        ''' <summary>
        ''' This builds a detached row from the parameter schema that is never added to the table.
        ''' For an editor value of 42, the row holds lngJobID = 42L.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dt As DataTable
            Dim parameterRow As DataRow
            dt = GetParameterDataTable()
            parameterRow = dt.NewRow
            parameterRow("lngJobID") = Long.Parse(textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
            Return parameterRow

        End Function

        ''' <summary>
        ''' Shared, so the parameter schema, a single Long column named lngJobID, is available
        ''' without an instance.
        ''' </summary>
        Overloads Shared Function GetParameterDataTable() As DataTable
            Dim dt As New DataTable("Parameters")
            Dim dc As DataColumn

            dc = New DataColumn("lngJobID", GetType(Long))
            dt.Columns.Add(dc)

            Return dt
        End Function

#Region "Grid Events"
        ''' <summary>
        ''' In Work With mode a row double-click reaches this handler, which takes no action.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            'The DataGrid has been double clicked of a row. Place default action here.
        End Sub

        Private Sub DefaultAction()
            'Send default action here
        End Sub

#End Region

        'Granular
        Private Sub DataGrid_SetFocus()
            ' Activates the first row only when the grid has at least one row and that row exists.
            If Not Me.userControlDataGridavwVariationGetNextNumber.DataGrid.Rows.Count <= 0 AndAlso Not Me.userControlDataGridavwVariationGetNextNumber.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridavwVariationGetNextNumber.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Its signature fits a ComponentEventArgs event. Unlike RefreshHandler, it refills with
        ''' the current parameter without checking the work item status.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            Me.FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' FillByPage is saved and then cleared so the whole result set loads, and afterwards
            ' it is restored. If FillData throws an exception other than Deklarit.Exception, the
            ' restore is skipped.
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Dim fillByPage As Boolean = Me.userControlDataGridavwVariationGetNextNumber.DataGrid.FillByPage
                Me.userControlDataGridavwVariationGetNextNumber.DataGrid.FillByPage = False
                Me.FillData()
                Me.userControlDataGridavwVariationGetNextNumber.DataGrid.FillByPage = fillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Me.FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' If the dialog is cancelled nothing is exported. Otherwise the grid is written to
                ' the chosen file, which is then opened with the application the shell associates
                ' with it.
                Using objSaveFileDialog As New SaveFileDialog()
                objSaveFileDialog.DefaultExt = "xls"
                objSaveFileDialog.Filter = "Excel file (*.xls)|*.xls"
                If objSaveFileDialog.ShowDialog() = DialogResult.OK Then
                    Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    excelExporter.Export(Me.userControlDataGridavwVariationGetNextNumber.DataGrid, objSaveFileDialog.FileName)
                    End Using
                    Process.Start(objSaveFileDialog.FileName())
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog is set up once, on first use, and this happens even when the work
            ' item is not Active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            ' Print preview is only shown while the work item is Active.
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' CurrentDataRow may be Nothing when no row is current, yet DialogResult is still
                ' set. Setting the parent form's DialogResult to OK closes a modal host, and the
                ' caller then reads SelectedRow.
                Me.m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

#Region "Granular Grid Events"

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            ' The body is empty, so activating a row has no effect beyond the null check.
            If Not Me.CurrentDataRow Is Nothing Then
            End If
        End Sub

        ''' <summary>
        ''' This is True only when the work item is Active and a current row exists.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means the grid has no current row.
                If Me.userControlDataGridavwVariationGetNextNumber.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                ' The index is applied to the DataView, so the row returned follows the view's
                ' current sort and filter order.
                Return Me.userControlDataGridavwVariationGetNextNumber.DataView(Me.userControlDataGridavwVariationGetNextNumber.DataGrid.CurrentRowIndex).Row
            End Get
        End Property

#End Region

    End Class
End Namespace
