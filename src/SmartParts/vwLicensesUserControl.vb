' Shows license records in a read-only, filterable grid, either to pick one row (Select mode) or
' to browse them (work-with mode). The host sets WorkWithMode and FillByRow before the control
' loads. On Load, non-null values from FillByRow become fixed filters, their inputs are hidden,
' and the grid is filled if any filter was given. FillData pushes the two text filters into the
' grid control, fills it, and hands the resulting DataSet to the controller's work item, whose
' concrete type must match the mode. Refresh, fill-all, export, print preview and select do their
' main action only while the work item is active.
Option Strict Off
Option Explicit On

#Region "Imports"

Imports Deklarit.Resources
Imports Deklarit.Resources.Resources
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

#End Region

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class vwLicensesUserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Its Title and Description are rewritten whenever the mode or the fill row is set, and
    ''' Description also serves as the caption of every message box this control shows.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    ''' <summary>
    ''' InitializeComponent must run first because the grid and labels used below are created there.
    ''' The info object is registered with infoProvider so that GetSmartPartInfo can return it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Providerfor & " " & StringResources.vwLicensesDescription, WorkWithTitle & " " & StringResources.vwLicensesDescription)
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridvwLicenses.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub

    ''' <summary>
    ''' Casts to ControlBase to set the caption of each filter label from the localized resources.
    ''' </summary>
    Private Sub Localize()
        CType(Me.label1strKey, Infragistics.Win.Misc.ControlBase).Text = StringResources.vwLicensesstrKeyParameter
        CType(Me.label1strValue, Infragistics.Win.Misc.ControlBase).Text = StringResources.vwLicensesstrValueParameter
    End Sub

    ''' <summary>
    ''' Delegates to infoProvider, whose only item is smartPartInfo1, added in the constructor.
    ''' </summary>
    Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    Private m_Controller As NetAdvantage.Controllers.xLicensesController
    ''' <summary>
    ''' ObjectBuilder injects a new controller when the view is built. Most handlers dereference
    ''' m_Controller.WorkItem, so the view only works when created through the builder.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.xLicensesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xLicensesController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after injection, so m_Controller is already set. It registers a service on the work
    ''' item that exposes the grid's selected rows, typed to the licenses dataset.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowsProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwLicensesDataSet)(userControlDataGridvwLicenses.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowsProviderService)
    End Sub

    Private m_WorkWithMode As WorkWithMode

    ''' <summary>
    ''' Must be set before Load, because Load reads it to choose the double-click behaviour and
    ''' FillData reads it to choose the work item type.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Set only by SelectHandler; read back through SelectedRow by the caller after the dialog
    ''' closes.
    ''' </summary>
    Private m_RowSelected As DataRow

    Private m_FillByMethod As String = ""

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Private m_FillByRow As DataRow

    ''' <summary>
    ''' Each strKey or strValue column in this row that holds a non-null value becomes a fixed
    ''' filter in LoadDefault. Setting the row after Load has no effect on the filters.
    ''' </summary>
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

    ''' <summary>
    ''' The title is the localized Select or Workwith word followed by " xLicenses ". Description
    ''' copies it, so message boxes carry the same text.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xLicenses ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xLicenses ", Deklarit.Resources.Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

#Region "Load"

    Private Sub vwLicensesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' In Select mode a double-clicked row is selected and the dialog closes. Otherwise the
        ' grid gets the empty row handler below.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridvwLicenses.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            'in work mode when you do double click in a row it goes to edit mode.
            'There is a risk of reentrance when doing a double click how in general
            'opens a dialog that have a possibillity to get involve in a cicle
            'if you specify/overload  the DoubleClick, DoubleClickColumnHeader,
            'DoubleClickCell, DoubleClickRow events of the nadvancedGridDataWindow class.
            'A possibillity to avoid this problem is adding an event handler for the
            'grid DoubleClickRow event. In this manner when can do a double click safely
            'in a xLicenses grid
            AddHandler userControlDataGridvwLicenses.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Disable Delete, AddNew and Update for a FilteredView. 
        userControlDataGridvwLicenses.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        ' Rows cannot be changed here. Row filtering, Outlook-style group-by and single-column
        ' sorting stay available.
        userControlDataGridvwLicenses.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridvwLicenses.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridvwLicenses.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridvwLicenses.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridvwLicenses.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' LoadDefault must run before the check below because it is what sets parameterSeted.
        LoadDefault()

        ' The grid fills automatically only when FillByRow supplied at least one value, loading
        ' page by page. Otherwise it stays empty until Refresh or FillAll.
        If parameterSeted Then
            userControlDataGridvwLicenses.DataGrid.FillByPage = True
            Me.FillData()
        End If

    End Sub

    ''' <summary>
    ''' Clears both filters, then copies each usable FillByRow value into its input and hides that
    ''' input and its label so the fixed filter cannot be edited. Each applied value also adds
    ''' ",value " to the title text.
    ''' </summary>
    Private Sub LoadDefault()

        Me.textstrKey.Text = ""

        Me.textstrValue.Text = ""

        If m_FillByRow IsNot Nothing Then
            Dim strGridTitle As String = ""
            If m_FillByRow.Table.Columns.Contains("strKey") Then
                ' A DBNull value leaves its input visible and empty, so the user can still filter
                ' on that field.
                If m_FillByRow.Item("strKey") IsNot System.DBNull.Value Then
                    FormHelperClass.SetValue(Me.textstrKey, m_FillByRow.Item("strKey").ToString, m_FillByRow.Table.Columns("strKey").DataType)
                    parameterSeted = True
                    Me.textstrKey.Visible = False
                    Me.label1strKey.Visible = False

                    strGridTitle = strGridTitle & "," & m_FillByRow.Item("strKey").ToString & " "
                End If
            End If

            If m_FillByRow.Table.Columns.Contains("strValue") Then
                If m_FillByRow.Item("strValue") IsNot System.DBNull.Value Then
                    FormHelperClass.SetValue(Me.textstrValue, m_FillByRow.Item("strValue").ToString, m_FillByRow.Table.Columns("strValue").DataType)
                    parameterSeted = True
                    Me.textstrValue.Visible = False
                    Me.label1strValue.Visible = False

                    strGridTitle = strGridTitle & "," & m_FillByRow.Item("strValue").ToString & " "
                End If
            End If

            ' Substring(1) drops the leading comma. For strKey "A" and strValue "B" the text ",A
            ' ,B " becomes "A ,B ". At least one value was appended whenever parameterSeted is
            ' true.
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = (Deklarit.Resources.Resources.Select & _
                                       "vwLicenses " & _
                                       Deklarit.Resources.Resources.For & _
                                       " " & strGridTitle.Substring(1))
                Else
                    Me.Text = (Deklarit.Resources.Resources.Workwith & _
                                       "vwLicenses " & _
                                       Deklarit.Resources.Resources.For & _
                                       " " & strGridTitle.Substring(1))
                End If
            End If
        End If
    End Sub

#End Region

#Region "Select handlers"

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#End Region

#Region "Data access"

    ''' <summary>
    ''' Filters come from the current text of both inputs, so empty text is passed on as an empty
    ''' string. The cast below throws InvalidCastException if the work item type does not match the
    ''' mode, and only Deklarit.Exception is caught.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            userControlDataGridvwLicenses.ParameterstrKey = Me.textstrKey.Text
            userControlDataGridvwLicenses.ParameterstrValue = Me.textstrValue.Text
            userControlDataGridvwLicenses.Fill()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xLicensesSelectionListWorkItem).DataSet = userControlDataGridvwLicenses.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.vwLicensesWorkWithWorkItem).DataSet = userControlDataGridvwLicenses.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ' Deklarit errors are shown as an information box; any other exception propagates to
            ' the caller.
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

#End Region

#Region "ShowMessage"

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

    ''' <summary>
    ''' Selects the whole value when the editor gains focus so typing replaces it. The sender must
    ''' be an UltraNumericEditor or the cast throws.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numEditor.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a detached row, never added to its table, holding the current filter text in the
    ''' shape defined by GetParameterDataTable.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dt As DataTable = GetParameterDataTable()
        Dim newRow As DataRow = dt.NewRow()
        newRow("strKey") = Me.textstrKey.Text
        newRow("strValue") = Me.textstrValue.Text
        Return newRow
    End Function

    ''' <summary>
    ''' Both columns are strings named as LoadDefault expects, so a row from this table can be
    ''' passed to FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim colstrKey As DataColumn
        Dim colstrValue As DataColumn

        Dim dataTableParameters As DataTable
        dataTableParameters = New DataTable("Parameters")

        colstrKey = New DataColumn("strKey", GetType(System.String))
        dataTableParameters.Columns.Add(colstrKey)
        colstrValue = New DataColumn("strValue", GetType(System.String))
        dataTableParameters.Columns.Add(colstrValue)
        Return dataTableParameters
    End Function

    ''' <summary>
    ''' Becomes true once LoadDefault applies any FillByRow value; nothing shown here resets it.
    ''' </summary>
    Private parameterSeted As Boolean
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    ''' <summary>
    ''' Activates the first grid row, if there is one.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridvwLicenses.DataGrid.Rows.Count > 0 AndAlso userControlDataGridvwLicenses.DataGrid.Rows(0) IsNot Nothing Then
            userControlDataGridvwLicenses.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Matches the component event signature and refills the grid with the current filter values.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Paging is turned off so FillData loads every matching row, and the previous setting
            ' is restored afterwards.
            Dim fillByPageOriginal As Boolean = userControlDataGridvwLicenses.DataGrid.FillByPage
            userControlDataGridvwLicenses.DataGrid.FillByPage = False
            FillData()
            userControlDataGridvwLicenses.DataGrid.FillByPage = fillByPageOriginal
        End If

    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Writes the grid as displayed to the chosen .xls file. The exporter is disposed
            ' before Process.Start opens the file with its associated application.
            Using filedlg As SaveFileDialog = New SaveFileDialog()
            filedlg.DefaultExt = ("xls")
            filedlg.Filter = "Excel file (*.xls)|*.xls"

            If (filedlg.ShowDialog() = DialogResult.OK) Then
                Using excelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                excelExporter.Export(userControlDataGridvwLicenses.DataGrid, filedlg.FileName)
                End Using
                System.Diagnostics.Process.Start(filedlg.FileName)
            End If
            End Using
        End If
    End Sub ' ExportExcelHandler

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The print document is attached on the first call, whatever the work item status. The
        ' preview opens only while the work item is active.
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

    ''' <summary>
    ''' OnClick Event Handler. 
    ''' </summary>
    ''' <remarks>
    ''' Called when the user clicks on Select.
    ''' Sets the selected row and closes the dialog.
    ''' </remarks>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' CurrentDataRow may be Nothing when no row is current, and that is stored as is. Setting
        ' DialogResult requires the control to be hosted in a form.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK

        End If
    End Sub

#Region "Grid Row Handler"
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentDataRow IsNot Nothing Then

        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is active and a grid row is current.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' CurrentRowIndex -1 means no current row. Any other value is used as an index into
            ' the grid control's DataView to reach the underlying DataRow.
            If Me.userControlDataGridvwLicenses.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return userControlDataGridvwLicenses.DataView.Item(userControlDataGridvwLicenses.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

End Class
End Namespace
