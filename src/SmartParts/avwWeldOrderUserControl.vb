' Shows a filterable, read-only grid of weld order rows driven by three parameters (spool ID, weld
' ID, weld number), and either lets the user browse them or pick one row and close the host form.
' The builder injects the controller, then the host sets WorkWithMode and FillByRow before Load.
' On Load, LoadDefault copies any FillByRow values into the hidden parameter editors, and FillData
' pushes them into the grid and fills it. The filled DataSet is then handed to the controller's
' work item. The command handlers for refresh, fill-all, export, print and select act only while
' that work item is active.
Imports System.ComponentModel
Imports System.Data
Imports System.IO
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.VisualBasic
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports ValtatiaGeneric.SmartParts

Namespace SmartParts
<SmartPart()> _
Partial Public Class avwWeldOrderUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView


#Region " Constructors "

    ''' <summary>
    ''' Builds the SmartPartInfo whose title and description SetSmartPartInfoInformation later
    ''' rewrites, registers it with infoProvider for GetSmartPartInfo, hooks row activation on the
    ''' inner grid, and applies localized label text.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        '"Provider for "
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwWeldOrderDescription, _
            Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwWeldOrderDescription)
        Me.infoProvider = New SmartPartInfoProvider
        Me.infoProvider.Items.Add(smartPartInfo1)
        AddHandler userControlDataGridavwWeldOrder.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()
    End Sub

#End Region
#Region " Private Variables "
    Private smartPartInfo1 As SmartPartInfo
    ''' <summary>
    ''' Injected through the Controller property; its WorkItem supplies the status checked by every
    ''' command handler and receives the filled DataSet.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aWeldsController
    ''' <summary>
    ''' Decides the double-click wiring in Load, the caption wording and which work item type
    ''' FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler and exposed through SelectedRow, so it stays Nothing until a
    ''' row has been selected.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow

    Private infoProvider As SmartPartInfoProvider
    ''' <summary>
    ''' Becomes True once LoadDefault copies at least one non-null value from FillByRow; Load then
    ''' fills the grid straight away instead of waiting for a command.
    ''' </summary>
    Private parameterSeted As Boolean

#End Region

#Region " Property "
    Private Sub Localize()
        Me.label1lngSpoolID.Text = StringResources.avwWeldOrderlngSpoolIDParameter

        Me.label1lngWeldID.Text = StringResources.avwWeldOrderlngWeldIDParameter

        Me.label1strWeldNumber.Text = StringResources.avwWeldOrderstrWeldNumberParameter

    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    <CreateNew()> _
    Public Property Controller() As Controllers.aWeldsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aWeldsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Registers a provider over the inner grid's selected rows in the controller's work item under
    ''' ISelectedRowsProviderService; it reads m_Controller.WorkItem, so the controller must already
    ''' be injected.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim pService As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwWeldOrderDataSet)
        pService = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwWeldOrderDataSet)(Me.userControlDataGridavwWeldOrder.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), pService)
    End Sub


#End Region

#Region " Set  - Get "

    ''' <summary>
    ''' Both this setter and FillByRow recompute the title, so the last one set decides the final
    ''' text.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            Me.m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return Me.m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The description is copied from the title, and ShowMessage also uses it as the message box
    ''' caption, so errors carry the Select or Work With wording.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            Me.smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Workwith)
        End If

        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

#End Region

    Private Sub avwWeldOrderUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The mode must be set before Load, because the double-click wiring is chosen here once.
        ' In Select mode a double-click on a row selects the current row.
        If (Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            AddHandler Me.userControlDataGridavwWeldOrder.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridavwWeldOrder.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is view-only: no delete, edit or add, while row filtering, group-by layout and
        ' single-column header sorting stay on.
        Me.userControlDataGridavwWeldOrder.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWeldOrder.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWeldOrder.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

        Me.userControlDataGridavwWeldOrder.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwWeldOrder.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwWeldOrder.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' LoadDefault must run before the check below because it is the only place that sets
        ' parameterSeted.
        LoadDefault()
        If parameterSeted Then
            ' When a parent row fixed the parameters, the first fill is paged; FillAll can later
            ' load everything.
            Me.userControlDataGridavwWeldOrder.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' Editors start at neutral defaults (0, 0, empty), and FillByRow values then overwrite
        ' them column by column.
        Me.textlngSpoolID.Text = "0"

        Me.textlngWeldID.Text = "0"

        Me.textstrWeldNumber.Text = ""

        ' Each parameter is taken only when FillByRow's table has that column and its value is not
        ' DBNull. A taken value is put into the editor, the editor and its label are hidden so the
        ' user cannot change the fixed filter, and the value is appended to the caption list.
        If Not Me.m_FillByRow Is Nothing Then

            Dim filters As String = ""

            If m_FillByRow.Table.Columns.Contains("lngSpoolID") AndAlso _
                   m_FillByRow.Item("lngSpoolID") IsNot DBNull.Value Then
                FormHelperClass.SetValue( _
                        textlngSpoolID, _
                    CType(m_FillByRow.Item("lngSpoolID").ToString, String), _
                     m_FillByRow.Table.Columns("lngSpoolID").DataType)

                parameterSeted = True
                Me.textlngSpoolID.Visible = False
                Me.label1lngSpoolID.Visible = False

                filters += "," + m_FillByRow.Item("lngSpoolID").ToString() + " "
            End If

            If m_FillByRow.Table.Columns.Contains("lngWeldID") AndAlso _
                   m_FillByRow.Item("lngWeldID") IsNot DBNull.Value Then
                FormHelperClass.SetValue( _
                        textlngWeldID, _
                    CType(m_FillByRow.Item("lngWeldID").ToString, String), _
                     m_FillByRow.Table.Columns("lngWeldID").DataType)

                parameterSeted = True
                Me.textlngWeldID.Visible = False
                Me.label1lngWeldID.Visible = False

                filters += "," + m_FillByRow.Item("lngWeldID").ToString() + " "
            End If

            If m_FillByRow.Table.Columns.Contains("strWeldNumber") AndAlso _
                   m_FillByRow.Item("strWeldNumber") IsNot DBNull.Value Then
                FormHelperClass.SetValue( _
                        textstrWeldNumber, _
                    CType(m_FillByRow.Item("strWeldNumber").ToString, String), _
                     m_FillByRow.Table.Columns("strWeldNumber").DataType)

                parameterSeted = True
                Me.textstrWeldNumber.Visible = False
                Me.label1strWeldNumber.Visible = False

                filters += "," + m_FillByRow.Item("strWeldNumber").ToString() + " "
            End If

            ' Every append adds a leading comma, so Substring(1) drops only the first one. For
            ' example, spool 12 and weld number W3 give ",12 ,W3 ", which becomes "12 ,W3 " in the
            ' caption.
            If parameterSeted Then
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwWeldOrder " & _
                                   Deklarit.Resources.Resources.For & " " + filters.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwWeldOrder " & _
                    Deklarit.Resources.Resources.For & " " + filters.Substring(1)
                End If
            End If
        End If

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Reads the three editors into the grid's parameters, fills the grid, then gives the grid's
    ''' DataSet to the work item. In Select mode the work item must be an
    ''' aWeldsSelectionListWorkItem and otherwise an avwWeldOrderWorkWithWorkItem, or the cast
    ''' throws. Only Deklarit.Exception is caught and shown to the user; anything else reaches the
    ''' caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

        Try

            ' The numeric editor's value is turned into text and parsed with the current culture,
            ' so a default of "0" becomes 0.
            Me.userControlDataGridavwWeldOrder.ParameterlngSpoolID = Long.Parse(Me.textlngSpoolID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)

            Me.userControlDataGridavwWeldOrder.ParameterlngWeldID = Long.Parse(Me.textlngWeldID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)

            Me.userControlDataGridavwWeldOrder.ParameterstrWeldNumber = Me.textstrWeldNumber.Text

            Me.userControlDataGridavwWeldOrder.Fill()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aWeldsSelectionListWorkItem).DataSet = _
                   userControlDataGridavwWeldOrder.DataView.Table.DataSet
            Else

                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.avwWeldOrderWorkWithWorkItem).DataSet = _
                    Me.userControlDataGridavwWeldOrder.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selecting all text on entry lets typing replace the whole number; the sender has to be an
    ''' UltraNumericEditor or the cast fails.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        editor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        editor.SelectAll()
    End Sub

    ''' <summary>
    ''' Produces a detached row, since NewRow does not add it to the table, with the same three
    ''' values FillData sends to the grid, in the schema from GetParameterDataTable.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dt As DataTable
        Dim dr As DataRow
        dt = GetParameterDataTable()
        dr = dt.NewRow()
        dr("lngSpoolID") = Long.Parse(Me.textlngSpoolID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)

        dr("lngWeldID") = Long.Parse(Me.textlngWeldID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)

        dr("strWeldNumber") = Me.textstrWeldNumber.Text

        Return dr
    End Function

    ''' <summary>
    ''' Shared so callers can get the parameter schema without an instance; the column names match
    ''' the ones LoadDefault looks for in FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dc As DataColumn
        Dim dt As DataTable
        dt = New DataTable("Parameters")

        dc = New DataColumn("lngSpoolID", GetType(Long))
        dt.Columns.Add(dc)

        dc = New DataColumn("lngWeldID", GetType(Long))
        dt.Columns.Add(dc)

        dc = New DataColumn("strWeldNumber", GetType(String))
        dt.Columns.Add(dc)

        Return dt
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub

    Private Sub DefaultAction()

    End Sub

    ''' <summary>
    ''' Activates the first row only when the grid has rows, so an empty result does nothing.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridavwWeldOrder.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwWeldOrder.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwWeldOrder.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Its signature fits a ComponentEventArgs event; unlike RefreshHandler it refills without
    ''' checking the work item status.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Paging is switched off just for this fill so every matching row loads, and the previous
        ' paging setting is then put back.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim tempFillByPage As Boolean
            tempFillByPage = Me.userControlDataGridavwWeldOrder.DataGrid.FillByPage
            Me.userControlDataGridavwWeldOrder.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridavwWeldOrder.DataGrid.FillByPage = tempFillByPage
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
       Public Sub ExportExcelHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Writes the grid, as currently displayed, to the chosen .xls file. Process.Start then
        ' opens that file with whatever application the shell associates with it; cancelling the
        ' dialog skips both steps.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using saveFileDialog As New SaveFileDialog
            saveFileDialog.DefaultExt = "xls"
            saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                Using export As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                export.Export(Me.userControlDataGridavwWeldOrder.DataGrid, saveFileDialog.FileName)
                End Using
                System.Diagnostics.Process.Start(saveFileDialog.FileName)
            End If
            End Using

        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The print document is attached lazily on first use and kept for later calls; this setup
        ' runs even when the work item is not active, but the preview is shown only when it is.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub


    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Records the current row for SelectedRow and sets the parent form's DialogResult to OK,
        ' which closes a form shown modally. With no current row, m_RowSelected becomes Nothing
        ' yet the result is still OK.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.m_RowSelected = Me.CurrentDataRow
            'Set Dialog Result
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub

#Region " Private Functions "
    ''' <summary>
    ''' True only when the work item is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A current index of -1 means no current row. Any other index is used to look up the
            ' grid's DataView, and the DataRow behind that view row is returned.
            If Me.userControlDataGridavwWeldOrder.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwWeldOrder.DataView(Me.userControlDataGridavwWeldOrder.DataGrid.CurrentRowIndex).Row()
            End If
        End Get
    End Property

#End Region

End Class
End Namespace
