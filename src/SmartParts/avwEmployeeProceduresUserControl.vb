' A smart-part user control that shows a read-only, filterable grid of employee procedure rows for
' one contact ID, either as a selection list or as a work-with view. The host sets WorkWithMode,
' FillMethod and FillByRow through IFilteredView before the control loads. On load, LoadDefault
' copies intContactID from FillByRow into the parameter box, and if it finds one the grid fills by
' page at once. FillData parses that box into the grid's parameter, fills the grid, and hands the
' resulting DataSet to the controller's work item, cast according to the mode. The command
' handlers act only while the work item is active, and Select stores the current row and closes
' the parent form with OK.
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Deklarit
Imports Deklarit.WinFormsUI
Imports Deklarit.WinFormsUI.UltraWinGridHelper
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.WinForms
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.WinForms
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems

Namespace SmartParts
<SmartPart()> _
Partial Public Class avwEmployeeProceduresUserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Set by the host through WorkWithMode. Select mode changes the title, what a double-click
    ''' does and which work item type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler. The host reads it back through SelectedRow after the parent
    ''' form closes with OK.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' LoadDefault reads the intContactID column of this row, when present and not null, to fix the
    ''' filter value.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    ''' <summary>
    ''' The only item in infoProvider. SetSmartPartInfoInformation rewrites its Title and
    ''' Description whenever the mode or the fill row is set.
    ''' </summary>
    Private smartPartInfo1 As SmartPartInfo

    Public Sub New()
        MyBase.New()

        'Required by the Windows Form Designer
        InitializeComponent()

        ' Creates the provider
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwEmployeeProceduresDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwEmployeeProceduresDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(Me.smartPartInfo1)
        'End of creating the provider
        AddHandler userControlDataGridavwEmployeeProcedures.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Me.Localize()
    End Sub

    Private Sub Localize()
        Me.label1intContactID.Text = StringResources.avwEmployeeProceduresintContactIDParameter
    End Sub

    ''' <summary>
    ''' Delegates to the provider that holds smartPartInfo1, so the workspace gets the latest title.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private m_Controller As aEmployeeProceduresController

    ''' <summary>
    ''' ObjectBuilder creates a new controller and injects it when the control is built. FillData
    ''' and every command handler dereference it, so it must be set before they run.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aEmployeeProceduresController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aEmployeeProceduresController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after injection, so m_Controller is already set. It registers a service in the work
    ''' item that exposes the grid's selected rows under ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        Dim selectedRowsProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwEmployeeProceduresDataSet)(Me.userControlDataGridavwEmployeeProcedures.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProvider)
    End Sub

    ''' <summary>
    ''' The Load handler reads the mode once to wire the double-click, so the mode must be set
    ''' before the control loads.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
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
    ''' LoadDefault reads this row only during Load, so it must be set before loading to fix the
    ''' filter.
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
    ''' In Select mode the title is the resource Select string followed by " aEmployeeProcedures ".
    ''' Description mirrors Title, and ShowMessage uses it as the message box caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aEmployeeProcedures ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aEmployeeProcedures ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwEmployeeProceduresUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' In a selection list a double-click on a row selects the current row; in
        ' other modes it goes to the row handler.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwEmployeeProcedures.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler Me.userControlDataGridavwEmployeeProcedures.DataGrid.DoubleClickRow, New DoubleClickRowEventHandler(AddressOf Me.DataGrid_DoubleClickRow)
        End If

        ' The grid is view-only: users cannot delete, edit or add rows, but they can filter rows,
        ' drag columns to group them and sort by one column with a header click.
        Me.userControlDataGridavwEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridavwEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridavwEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        Me.userControlDataGridavwEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridavwEmployeeProcedures.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwEmployeeProcedures.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        ' LoadDefault sets parameterSeted only when FillByRow supplies intContactID. In that case
        ' the grid fills at once with paging; otherwise it stays empty until a command fills it.
        Me.LoadDefault()
        If parameterSeted Then
            Me.userControlDataGridavwEmployeeProcedures.DataGrid.FillByPage = True
            Me.FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' The default "0" gives Int32.Parse in FillData a number when no fill row supplies one.
        Me.textintContactID.Text = "0"
        If Not Me.m_FillByRow Is Nothing Then
            Dim y As String = ""
            ' The column must exist and hold a non-null value. Otherwise the box keeps "0", stays
            ' visible, and parameterSeted stays False.
            If Me.m_FillByRow.Table.Columns.Contains("intContactID") AndAlso Not Me.m_FillByRow("intContactID") Is DBNull.Value Then
                FormHelperClass.SetValue(Me.textintContactID, Me.m_FillByRow("intContactID").ToString(), Me.m_FillByRow.Table.Columns("intContactID").DataType)
                parameterSeted = True
                ' The value is fixed by the caller, so the box and its label are hidden.
                Me.textintContactID.Visible = False
                Me.label1intContactID.Visible = False
                ' y gathers values with a leading comma. For example, intContactID 42 gives ",42
                ' ", and Substring(1) below drops the comma so the caption ends with "42 ".
                y &= "," & Me.m_FillByRow("intContactID").ToString() & " "
            End If
            If parameterSeted Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwEmployeeProcedures " & Deklarit.Resources.Resources.For & " " & y.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwEmployeeProcedures " & Deklarit.Resources.Resources.For & " " & y.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        ' Only Deklarit.Exception is caught and shown. Other exceptions, such as a FormatException
        ' from Int32.Parse on a non-numeric box, propagate to the caller.
        Try
            Me.userControlDataGridavwEmployeeProcedures.ParameterintContactID = Int32.Parse(Me.textintContactID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
            Me.userControlDataGridavwEmployeeProcedures.Fill()
            ' The work item type must match the mode: aEmployeeProceduresSelectionListWorkItem for
            ' Select mode and avwEmployeeProceduresWorkWithWorkItem otherwise. A mismatch makes
            ' DirectCast throw InvalidCastException, which the catch does not handle.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                DirectCast(Me.m_Controller.WorkItem, aEmployeeProceduresSelectionListWorkItem).DataSet = Me.userControlDataGridavwEmployeeProcedures.DataView.Table.DataSet
            Else
                DirectCast(Me.m_Controller.WorkItem, avwEmployeeProceduresWorkWithWorkItem).DataSet = Me.userControlDataGridavwEmployeeProcedures.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selecting the whole value on entry lets typing replace it instead of inserting into it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim c As Infragistics.Win.UltraWinEditors.UltraNumericEditor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        c.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a parameter record from the current box value. NewRow only shapes the row from the
    ''' table's schema and does not add it to the table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim d As DataTable = GetParameterDataTable()
        GetParameterRow = d.NewRow
        GetParameterRow("intContactID") = Int32.Parse(Me.textintContactID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
    End Function

    ''' <summary>
    ''' Shared, so callers can get the parameter schema without a control instance. It has one Int32
    ''' column named intContactID, the same name LoadDefault looks for in FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim d As New DataTable("Parameters")
        Dim dc As DataColumn

        dc = New DataColumn("intContactID", GetType(System.Int32))
        d.Columns.Add(dc)

        Return d
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    ''' <summary>
    ''' Activates the first grid row only when the grid has at least one row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridavwEmployeeProcedures.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwEmployeeProcedures.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwEmployeeProcedures.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Has an event-handler signature so it can be subscribed to component events. It refills the
    ''' grid using the current parameter value.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub

    ''' <summary>
    ''' Turns paging off so every row loads, then restores the earlier FillByPage value. For
    ''' example, True before becomes False for this fill and True again afterwards.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) Then
            Dim saveByPage As Boolean = Me.userControlDataGridavwEmployeeProcedures.DataGrid.FillByPage
            Me.userControlDataGridavwEmployeeProcedures.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridavwEmployeeProcedures.DataGrid.FillByPage = saveByPage
        End If
    End Sub


    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) Then
            Me.FillData()
        End If
    End Sub

    ''' <summary>
    ''' Exports the grid as currently shown to the chosen .xls path, then opens that file with its
    ''' associated program. Cancelling the dialog does nothing.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) Then
            Using dlg As New SaveFileDialog
            dlg.DefaultExt = "xls"
            dlg.Filter = "Excel file (*.xls)|*.xls"
            If dlg.ShowDialog = DialogResult.OK Then
                Using oExcelExport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                oExcelExport.Export(Me.userControlDataGridavwEmployeeProcedures.DataGrid, dlg.FileName)
                End Using
                System.Diagnostics.Process.Start(dlg.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview dialog is bound to the grid print document on first use, even if the work
        ' item is inactive. Later prints reuse that binding.
        If (IsNothing(Me.ultraPrintPreviewDialog1.Document)) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If
        If (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Select_Click also reaches this on a double-click in Select mode. Setting the parent form's
    ''' DialogResult to OK closes a modally shown form, after which the host reads SelectedRow,
    ''' which is Nothing if no row was current.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) Then
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If Me.CurrentDataRow IsNot Nothing Then
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is active and a grid row is current.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function

    ''' <summary>
    ''' Maps the grid's current row index into the DataView, so the index refers to the view's
    ''' order. An index of -1 means no current row and yields Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridavwEmployeeProcedures.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return Me.userControlDataGridavwEmployeeProcedures.DataView(Me.userControlDataGridavwEmployeeProcedures.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

    ''' <summary>
    ''' Starts False. LoadDefault sets it when FillByRow supplies intContactID, and the Load handler
    ''' reads it to decide whether to fill the grid at once.
    ''' </summary>
    Private parameterSeted As Boolean

End Class
End Namespace
