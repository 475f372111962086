' Lists charge types in a grid, filtered by description and category text boxes, either for
' browsing or for picking one row. The client sets WorkWithMode, FillMethod and FillByRow before
' the control loads. On load the grid is made read-only, the filter boxes are seeded from
' FillByRow, and the grid fills at once only when that row supplied a value. FillData pushes the
' filter text into the grid control, fills it and hands the resulting DataSet to the work item,
' whose type depends on the mode. Toolbar handlers act only while the controller's work item is
' active; SelectHandler stores the current row and closes the parent form with OK, so SelectedRow
' is read after that dialog ends.
Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Infragistics.Win.Printing

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class avwChargeTypeUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Title and description given to the workspace; SetSmartPartInfoInformation rewrites both, and
    ''' the description also serves as the caption of error message boxes.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler, so it stays Nothing until the user confirms a selection.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Optional row whose non-null strDescription and strCategory values become fixed, hidden
    ''' filters in LoadDefault.
    ''' </summary>
    Private m_FillByRow As DataRow

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Initial texts come from resources; they are replaced as soon as WorkWithMode or
        ' FillByRow is assigned.
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwChargeTypeDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwChargeTypeDescription)

        ' This smart part is its own ISmartPartInfoProvider
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        ' GetSmartPartInfo delegates to infoProvider, so this item is what the workspace receives
        ' for this control.
        infoProvider.Items.Add(Me.smartPartInfo1)

        ' Subscribed in the constructor, so it is attached before any fill activates a row.
        AddHandler Me.userControlDataGridavwChargeType.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub

    Private Sub Localize()
        ' Labels take their captions from StringResources instead of designer text.
        label1strDescription.Text = StringResources.avwChargeTypestrDescriptionParameter
        label1strCategory.Text = StringResources.avwChargeTypestrCategoryParameter
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo _
               Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

#Region "Controller"
    Private m_Controller As NetAdvantage.Controllers.aChargeTypeController
    ''' <summary>
    ''' ObjectBuilder creates and injects a new controller when the control is built; every command
    ''' handler dereferences m_Controller, so none may run before injection.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aChargeTypeController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aChargeTypeController)
            m_Controller = Value
        End Set
    End Property
#End Region

#Region "Provider"
    ''' <summary>
    ''' Runs after build-up, when the injected controller exists; it registers the grid's selected
    ''' rows under ISelectedRowsProviderService in the work item's services.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUpAttribute()> _
    Public Sub AddSelectedRowProviderService()
        Dim srs As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwChargeTypeDataSet)(userControlDataGridavwChargeType.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), srs)

    End Sub
#End Region

#Region "Setup from client"
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            ' The title depends on the mode, so it is recomputed whenever the mode changes.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region

    Private Sub SetSmartPartInfoInformation()
        ' Select mode gives "<Select text> aChargeType ", with a trailing space; every other mode
        ' uses the Workwith text instead.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aChargeType ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aChargeType ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub


    ''' <summary>
    ''' Double-click is routed by mode: in Select mode it acts like the Select command, otherwise it
    ''' goes to DataGrid_DoubleClickRow. The mode must therefore be set before load.
    ''' </summary>
    Private Sub avwChargeTypeUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwChargeType.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridavwChargeType.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is read-only; users can still filter rows, group by columns and sort on a
        ' single column.
        Me.userControlDataGridavwChargeType.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwChargeType.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwChargeType.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwChargeType.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwChargeType.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwChargeType.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' LoadDefault has to run first because it is what sets parameterSeted. With no preset
        ' filter the grid stays empty until Refresh or FillAll.
        LoadDefault()
        If parameterSeted Then
            ' The first automatic fill is paged.
            Me.userControlDataGridavwChargeType.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        Me.textstrDescription.Text = ""
        Me.textstrCategory.Text = ""

        If Not m_FillByRow Is Nothing Then
            Dim s As String = ""

            ' The column must exist and hold a non-null value. If it is present but DBNull, the
            ' box stays empty and visible for the user to fill.
            If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not m_FillByRow("strDescription") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
                parameterSeted = True
                ' The box and its label are hidden so the user cannot change a filter fixed by the
                ' caller.
                Me.textstrDescription.Visible = False
                Me.label1strDescription.Visible = False
                ' Each preset value is appended as ",value " to build the caption suffix.
                s = s & "," & m_FillByRow("strDescription").ToString & " "
            End If

            If m_FillByRow.Table.Columns.Contains("strCategory") AndAlso Not m_FillByRow("strCategory") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrCategory, m_FillByRow("strCategory").ToString, m_FillByRow.Table.Columns("strCategory").DataType)
                parameterSeted = True
                Me.textstrCategory.Visible = False
                Me.label1strCategory.Visible = False
                s = s & "," & m_FillByRow("strCategory").ToString & " "
            End If

            ' Substring(1) drops the leading comma. For example, description "Rent" and category
            ' "Fees" give s = ",Rent ,Fees " and the suffix "Rent ,Fees ".
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = String.Concat(Deklarit.Resources.Resources.Select, "avwChargeType ", Deklarit.Resources.Resources.For, " ", s.Substring(1))
                Else
                    Me.Text = String.Concat(Deklarit.Resources.Resources.Workwith, "avwChargeType ", Deklarit.Resources.Resources.For, " ", s.Substring(1))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Set only in LoadDefault and never reset; it tells the load handler whether to fill
    ''' automatically.
    ''' </summary>
    Private parameterSeted As Boolean
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            ' Hidden boxes still hold their preset values, so fixed filters are passed along too;
            ' a blank box passes an empty string.
            Me.userControlDataGridavwChargeType.ParameterstrDescription = Me.textstrDescription.Text
            Me.userControlDataGridavwChargeType.ParameterstrCategory = Me.textstrCategory.Text
            Me.userControlDataGridavwChargeType.Fill()

            ' The cast must match the mode: a Select-mode control needs a selection-list work
            ' item, otherwise a work-with work item, or DirectCast throws InvalidCastException.
            ' Only Deklarit.Exception is caught below.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                DirectCast(m_Controller.WorkItem, WorkItems.aChargeTypeSelectionListWorkItem).DataSet = Me.userControlDataGridavwChargeType.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, WorkItems.avwChargeTypeWorkWithWorkItem).DataSet = Me.userControlDataGridavwChargeType.DataView.Table.DataSet
            End If

        Catch bex As Deklarit.Exception
            ShowMessage(bex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        ' The caption reuses the description, which SetSmartPartInfoInformation keeps equal to the
        ' title.
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CType throws if the sender is not an UltraNumericEditor. Selecting all on entry lets
        ' typing replace the whole value.
        Dim ne As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ne.SelectAll()
    End Sub

    ''' <summary>
    ''' The row follows the shared parameter schema but is never added to its table; it only carries
    ''' the current filter values.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim tb As DataTable = GetParameterDataTable()
        Dim r As DataRow = tb.NewRow()
        r.Item("strDescription") = Me.textstrDescription.Text
        r.Item("strCategory") = Me.textstrCategory.Text
        Return r
    End Function

    ''' <summary>
    ''' Shared, so callers can get the schema without an instance; the column names match those
    ''' LoadDefault looks for in FillByRow.
    ''' </summary>
    Shared Function GetParameterDataTable() As DataTable
        Dim c As DataColumn
        Dim tb As New DataTable("Parameters")

        c = New DataColumn("strDescription", GetType(String))
        tb.Columns.Add(c)
        c = New DataColumn("strCategory", GetType(String))
        tb.Columns.Add(c)

        Return tb
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has rows.
        If Me.userControlDataGridavwChargeType.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwChargeType.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwChargeType.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Its signature fits a ComponentEventArgs event, so a refill can be wired to component
    ''' notifications.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#Region "Handlers --> from Infragistics menu bar toolbar actions"

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Paging is switched off for this one fill so every row loads, then the previous setting
        ' is restored.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim fillByPage As Boolean = Me.userControlDataGridavwChargeType.DataGrid.FillByPage
            Me.userControlDataGridavwChargeType.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwChargeType.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then FillData()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The Using blocks dispose the dialog and the exporter even if the export throws.
            Using dataSaved As New SaveFileDialog
            dataSaved.DefaultExt = "xls"
            dataSaved.Filter = "Excel file (*.xls)|*.xls"
            If dataSaved.ShowDialog = DialogResult.OK Then
                Using excelExport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExport.Export(Me.userControlDataGridavwChargeType.DataGrid, dataSaved.FileName)
                End Using
                ' The saved file opens with whatever program the shell associates with .xls.
                Process.Start(dataSaved.FileName)
            End If
            End Using
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview dialog is wired to the grid print document on first use; this happens even
        ' when the work item is inactive.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Me.ultraPrintPreviewDialog1.ShowDialog(Me)
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' CurrentDataRow can be Nothing when no row is current; the form still closes with OK,
            ' and SelectedRow then returns Nothing.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

#End Region

#Region "Handlers --> Grid Actions"

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub

#End Region

#Region "Custom functions"

    ''' <summary>
    ''' True only when the work item is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means the grid has no current row.
            If Me.userControlDataGridavwChargeType.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If

            ' The grid's current index is looked up in the control's DataView, and the underlying
            ' DataRow is returned.
            Return DirectCast(Me.userControlDataGridavwChargeType.DataView.Item((Me.userControlDataGridavwChargeType.DataGrid.CurrentRowIndex)), DataRowView).Row
        End Get
    End Property

#End Region

End Class
End Namespace
