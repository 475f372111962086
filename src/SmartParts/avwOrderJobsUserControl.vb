' Lists order-job rows in an Infragistics grid, filtered by two Long parameters, as either a
' work-with list or a selection list. The host sets WorkWithMode and FillByRow before the control
' loads. The load handler then wires the double-click action for the mode and makes the grid
' read-only. LoadDefault copies any key values from FillByRow into the parameter editors and hides
' them. FillData runs at load when a key was supplied, and otherwise through the Refresh or
' FillAll commands; it fills the grid and hands the resulting DataSet to the controller's work
' item. In Select mode, SelectHandler records the current row and closes the parent form with OK,
' and callers then read SelectedRow.
Imports ValtatiaGeneric
Imports ValtatiaTypedDataSets
Imports ValtatiaBusinessFramework
Imports ValtatiaBusinessFramework.DataSets
Imports ValtatiaBusinessFramework.BusinessEntities
Imports ValtatiaBusinessFramework.Collections
Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services


Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class avwOrderJobsUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, IFilteredView

    ''' <summary>
    ''' Holds the title and description that GetSmartPartInfo returns through infoProvider;
    ''' SetSmartPartInfoInformation overwrites the title whenever the mode or filter row changes.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    Public Sub New()
        InitializeComponent()

        ' Starting title and description built from resource text and the view's description; both
        ' are replaced as soon as WorkWithMode or FillByRow is assigned.
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwOrderJobsDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwOrderJobsDescription)
        Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()

        Me.infoProvider.Items.Add(Me.smartPartInfo1)
        ' The constructor subscribes to row activation, while the double-click subscription waits
        ' for the load handler because it depends on WorkWithMode.
        AddHandler userControlDataGridavwOrderJobs.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Me.Localize()
    End Sub
    Private Sub Localize()
        Me.label1lngOrderID.Text = StringResources.avwOrderJobslngOrderIDParameter
        Me.label1lngJobID.Text = StringResources.avwOrderJobslngJobIDParameter
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private m_Controller As NetAdvantage.Controllers.aOrderJobsController
    ''' <summary>
    ''' ObjectBuilder injects a new controller when the part is built, and every command handler and
    ''' AddSelectedRowProviderService dereference m_Controller.WorkItem, so they rely on this
    ''' injection having happened.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aOrderJobsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aOrderJobsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after build-up, when m_Controller is already injected, and registers a selected-rows
    ''' service over this grid on the controller's work item under the ISelectedRowsProviderService
    ''' key.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim serv As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of avwOrderJobsDataSet) = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of avwOrderJobsDataSet)(Me.userControlDataGridavwOrderJobs.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), serv)
    End Sub

    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' The mode picks the title text, the double-click action wired at load, and which work item
    ''' type FillData casts to.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""

    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' LoadDefault reads this row only once, during load, so it must be assigned before the control
    ''' is shown.
    ''' </summary>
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
    ''' Produces a title of the form "&lt;Select text&gt; aOrderJobs " or "&lt;Workwith text&gt;
    ''' aOrderJobs ". The description copies it, and ShowMessage uses the description as its
    ''' caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aOrderJobs ", Deklarit.Resources.Resources.Select())
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aOrderJobs ", Deklarit.Resources.Resources.Workwith())
        End If

        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

    Private Sub avwOrderJobsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' WorkWithMode must be set before Load, because these handlers are wired only once, here.
        ' In Select mode a double-click on a row picks the current row.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' Because this is an AddHandler in the load handler, changing the mode after load does
            ' not rewire the double-click.
            AddHandler userControlDataGridavwOrderJobs.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridavwOrderJobs.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is display-only: no delete, edit or add. It still allows row filtering,
        ' Outlook-style grouping and sorting on one column by header click.
        Me.userControlDataGridavwOrderJobs.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwOrderJobs.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwOrderJobs.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwOrderJobs.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwOrderJobs.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwOrderJobs.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        LoadDefault()

        ' parameterSeted is set only when LoadDefault copied at least one non-null key, so an
        ' unfiltered view shows an empty grid until a command fills it. FillByPage is turned on
        ' only for this automatic first fill.
        If Me.parameterSeted Then
            Me.userControlDataGridavwOrderJobs.DataGrid.FillByPage = True
            Me.FillData()
        End If
    End Sub

    Private parameterSeted As Boolean
    Private Sub LoadDefault()
        ' Each editor starts at 0, and a key that FillByRow does not supply keeps that value as
        ' its query parameter.
        Me.textlngOrderID.Text = "0"
        Me.textlngJobID.Text = "0"


        If Not m_FillByRow Is Nothing Then
            Dim filterText As String = ""

            ' A key is applied only if the row's table has that column and the value is not
            ' DBNull. For example, lngOrderID = 42 with lngJobID null sets and hides the order
            ' editor, leaves the job editor visible at "0", and builds filterText ",42 ".
            If m_FillByRow.Table.Columns.Contains("lngOrderID") AndAlso Not m_FillByRow("lngOrderID") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textlngOrderID, m_FillByRow("lngOrderID").ToString(), m_FillByRow.Table.Columns("lngOrderID").DataType)
                Me.parameterSeted = True
                Me.textlngOrderID.Visible = False
                Me.label1lngOrderID.Visible = False
                filterText += "," + m_FillByRow("lngOrderID").ToString + " "
            End If

            If m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso Not m_FillByRow("lngJobID") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textlngJobID, m_FillByRow("lngJobID").ToString(), m_FillByRow.Table.Columns("lngJobID").DataType)
                Me.parameterSeted = True
                Me.textlngJobID.Visible = False
                Me.label1lngJobID.Visible = False
                filterText += "," + m_FillByRow("lngJobID").ToString + " "
            End If


            ' parameterSeted guarantees at least one ",value " segment was appended, so
            ' Substring(1) drops the leading comma. With the example above, the text ends in "For
            ' 42 ".
            If Me.parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select() + "avwOrderJobs " + Deklarit.Resources.Resources.For() + " " + filterText.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith() + "avwOrderJobs " + Deklarit.Resources.Resources.For() + " " + filterText.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub


    ''' <summary>
    ''' Both editor values are parsed as Long using the current culture. Only Deklarit.Exception is
    ''' caught and shown; any other failure, such as a parse error, propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            Me.userControlDataGridavwOrderJobs.ParameterlngOrderID = Long.Parse(Me.textlngOrderID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
            Me.userControlDataGridavwOrderJobs.ParameterlngJobID = Long.Parse(Me.textlngJobID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)

            Me.userControlDataGridavwOrderJobs.Fill()
            ' The controller's work item must match the mode, a selection-list work item in Select
            ' mode and a work-with work item otherwise; a mismatch makes CType throw
            ' InvalidCastException.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aOrderJobsSelectionListWorkItem).DataSet = Me.userControlDataGridavwOrderJobs.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.avwOrderJobsWorkWithWorkItem).DataSet = Me.userControlDataGridavwOrderJobs.DataView.Table.DataSet
            End If

        Catch obex As Deklarit.Exception
            ShowMessage(obex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Selects the whole contents when a numeric editor gains focus, so typing replaces the value;
    ''' sender is treated as an UltraNumericEditor.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim control As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
        control.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a row from the parameter table schema with NewRow, without adding it to the table,
    ''' and fills it from the same editor parsing that FillData uses.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim parameterTable As DataTable = GetParameterDataTable()
        Dim row As DataRow = parameterTable.NewRow()

        row("lngOrderID") = Long.Parse(Me.textlngOrderID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
        row("lngJobID") = Long.Parse(Me.textlngJobID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
        Return row

    End Function

    ''' <summary>
    ''' Shared schema of the filter parameters: two Long columns whose names match the keys
    ''' LoadDefault looks for in FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim table As DataTable = New DataTable("Parameters")
        Dim column As DataColumn
        column = New DataColumn
        column.DataType = GetType(Long)
        column.ColumnName = "lngOrderID"
        table.Columns.Add(column)
        column = New DataColumn
        column.DataType = GetType(Long)
        column.ColumnName = "lngJobID"
        table.Columns.Add(column)
        Return table
    End Function

#Region " Event Handlers "


#Region " DataGrid "

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    ''' <summary>
    ''' Activates the first grid row when there is one; with zero rows nothing happens.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridavwOrderJobs.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwOrderJobs.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwOrderJobs.DataGrid.Rows(0).Activate()
        End If

    End Sub

    ''' <summary>
    ''' Has the signature of a ComponentEventArgs event handler, so an event subscription can
    ''' trigger a refill.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub
#End Region

#Region " Command Handlers "

    ''' <summary>
    ''' Switches paging off so FillData loads every row, then restores the previous FillByPage
    ''' setting, whether it was on or off.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)

        ' Like the other command handlers, this acts only while the controller's work item is
        ' Active and otherwise does nothing.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim temp As Boolean = Me.userControlDataGridavwOrderJobs.DataGrid.FillByPage
            Me.userControlDataGridavwOrderJobs.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridavwOrderJobs.DataGrid.FillByPage = temp
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Exports the grid to the chosen .xls file only if the user confirms the dialog, then
            ' opens the file with the shell's registered application.
            Using fileDialog As New SaveFileDialog()
            fileDialog.DefaultExt = "xls"
            fileDialog.Filter = "Excel file (*.xls)|*.xls"

            If fileDialog.ShowDialog() = DialogResult.OK Then
                Using excelExport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                excelExport.Export(Me.userControlDataGridavwOrderJobs.DataGrid, fileDialog.FileName)
                End Using
                System.Diagnostics.Process.Start(fileDialog.FileName)
            End If
            End Using
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        'Create an instance of a PrintPreviewDialog and set its Document Property
        'to the PrintDocument for which the PrintPage Event has been defined.

        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = "aOrderJobsWorkWith"
            Me.ultraPrintPreviewDialog1.Text = "Print Preview"
        End If

        'Call the ShowDialog method. This will trigger the document's
        'PrintPage event.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Saves the current row, or Nothing if no row is current, for SelectedRow. Setting the
        ' parent form's DialogResult closes it when it is shown modally, so the control must be
        ' hosted in a form.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is Active and a grid row is current.
        Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no current row. Otherwise the row is the DataView item
            ' at the grid's index, so the grid and the view must agree on row order.
            If Me.userControlDataGridavwOrderJobs.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwOrderJobs.DataView.Item(Me.userControlDataGridavwOrderJobs.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region


#End Region


End Class
End Namespace
