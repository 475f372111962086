' A Windows Forms smart part that lists rows filtered by one string parameter, strNumber, in a
' read-only grid, either to pick a row or to browse. Through IFilteredView the host sets
' WorkWithMode and FillByRow, and each setter retitles the SmartPartInfo. The load handler locks
' the grid against edits and wires double-click by mode. If FillByRow carried a strNumber, it also
' hides the parameter box and fills the grid at once. FillData passes the text box value to the
' grid control and hands the filled DataSet to the controller's work item, cast to the type that
' matches the mode.
Option Explicit On

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports NetAdvantage.Forms
Imports Deklarit.Practices.SmartParts
Imports SteelManufacturingSystemBusinessFramework.Resources
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.Helper
Imports Deklarit.DeKlaritException.aParts
Imports NetAdvantage.Controllers
Imports NetAdvantage.Services
Imports NetAdvantage.WorkItems
Imports Infragistics.Win.UltraWinEditors
Imports ValtatiaGeneric


Namespace SmartParts
<SmartPart()> _
Partial Public Class avwPartCheckNumberUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView

#Region " Fields "

    ''' <summary>
    ''' Injected through the Controller property; FillData and every command handler read its
    ''' WorkItem, so it must be set before they run.
    ''' </summary>
    Private m_Controller As aPartsController
    ''' <summary>
    ''' Set only by LoadDefault, when FillByRow supplies a non-null strNumber, and never reset; it
    ''' decides whether loading fills the grid at once.
    ''' </summary>
    Private parameterSeted As Boolean

#End Region

    Sub New()
        components = Nothing
        m_FillByMethod = ""
        InitializeComponent()
        ' Built from resource strings, but SetSmartPartInfoInformation overwrites both title and
        ' description as soon as the mode or the fill row is set.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwPartCheckNumberDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwPartCheckNumberDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        AddHandler userControlDataGridavwPartCheckNumber.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()
    End Sub

    Private Sub Localize()
        Me.label1strNumber.Text = StringResources.avwPartCheckNumberstrNumberParameter
    End Sub

#Region " ISmartPartInfoProvider Members "

    ''' <summary>
    ''' Delegates to the provider, which holds the single smartPartInfo1 added in the constructor.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region "Properties"

    ''' <summary>
    ''' ObjectBuilder creates a new aPartsController and injects it here when the control is built
    ''' up.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aPartsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aPartsController)
            m_Controller = Value
        End Set
    End Property
#End Region
#Region "Methods"

    ''' <summary>
    ''' Runs after build-up, so m_Controller is already injected; it registers a grid-backed
    ''' ISelectedRowsProviderService in the controller's work item.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim extension As New UltraGridSelectedRowsProviderService(Of avwPartCheckNumberDataSet)(Me.userControlDataGridavwPartCheckNumber.DataGrid)
        Me.m_Controller.WorkItem.Services.Add( _
            GetType(ISelectedRowsProviderService), extension)
    End Sub

    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            ' The mode is also read by the load handler and FillData, so it has to be set before
            ' loading for the double-click wiring and the work item cast to match.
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
            ' The row is read only by LoadDefault, so a value set after the control has loaded
            ' does not change the parameter.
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
    ''' Gives a title such as the Select resource plus " aParts ", and copies it into Description so
    ''' that ShowMessage uses the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aParts ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aParts ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwPartCheckNumberUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' In Select mode a double-click acts like the Select command; otherwise it goes to a
        ' handler with an empty body.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridavwPartCheckNumber.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwPartCheckNumber.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' Makes the grid read-only (no delete, update or add-new) while still allowing row
        ' filtering, an Outlook-style group-by band and single-column sorting on header click.
        Me.userControlDataGridavwPartCheckNumber.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwPartCheckNumber.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwPartCheckNumber.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwPartCheckNumber.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.UserControlDataGridavwPartCheckNumber.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwPartCheckNumber.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' LoadDefault must run first so that the text box holds the FillByRow value before
        ' FillData reads it.
        LoadDefault()

        ' Fills automatically only when the parameter came from FillByRow; otherwise nothing loads
        ' until a command such as Refresh calls FillData.
        If parameterSeted Then
            Me.userControlDataGridavwPartCheckNumber.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub
    Private Sub LoadDefault()
        ' Clears the parameter first, so with no usable FillByRow the search starts from an empty
        ' string.
        Me.textstrNumber.Text = ""
        If Not (Me.m_FillByRow Is Nothing) Then
            Dim parameterDescriptions As String = ""
            ' Needs both the column and a non-DBNull value; otherwise the box stays visible and
            ' editable.
            If Me.m_FillByRow.Table.Columns.Contains("strNumber") AndAlso Not Me.m_FillByRow.Item("strNumber") Is DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrNumber, m_FillByRow("strNumber").ToString, m_FillByRow.Table.Columns("strNumber").DataType)
                parameterSeted = True
                Me.textstrNumber.Visible = False
                Me.label1strNumber.Visible = False
                ' Each value is appended as ",value " and Substring(1) drops the leading comma.
                ' For example, strNumber "A12" gives ",A12 ", and the caption ends with the For
                ' resource, a space and "A12 ".
                parameterDescriptions += "," + m_FillByRow("strNumber").ToString + " "
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "avwPartCheckNumber " + Deklarit.Resources.Resources.For + " " + parameterDescriptions.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "avwPartCheckNumber " + Deklarit.Resources.Resources.For + " " + parameterDescriptions.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' Reads the parameter from the text box, whether the user typed it or LoadDefault set
            ' it.
            Me.userControlDataGridavwPartCheckNumber.ParameterstrNumber = Me.textstrNumber.Text
            Me.userControlDataGridavwPartCheckNumber.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The cast targets the work item type for the current mode; a work item of the
                ' other type would raise InvalidCastException, which the Catch below does not
                ' handle.
                CType(m_Controller.WorkItem, aPartsSelectionListWorkItem).DataSet = Me.userControlDataGridavwPartCheckNumber.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, avwPartCheckNumberWorkWithWorkItem).DataSet = Me.userControlDataGridavwPartCheckNumber.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selects all the text when an UltraNumericEditor gets focus; the cast fails if another
    ''' control type raises this event.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim ed As UltraNumericEditor
        ed = CType(sender, UltraNumericEditor)
        ed.SelectAll()
    End Sub

    ''' <summary>
    ''' NewRow gives a detached row with the parameter table's schema, filled from the text box; the
    ''' row is not added to the table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow

        Dim table As DataTable
        Dim row As DataRow
        table = GetParameterDataTable()
        row = table.NewRow
        row("strNumber") = Me.textstrNumber.Text
        Return row
    End Function

    ''' <summary>
    ''' Shared, so callers can build the parameter schema without an instance; its single column
    ''' name matches the key LoadDefault reads from FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable

        Dim table As DataTable
        Dim column As DataColumn

        table = New DataTable("Parameters")
        column = New DataColumn("strNumber", GetType(String))
        table.Columns.Add(column)

        Return table
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first grid row only when the grid has at least one row.
        If Me.userControlDataGridavwPartCheckNumber.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwPartCheckNumber.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwPartCheckNumber.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Its signature matches a ComponentEventArgs handler, so an event can trigger a refill with
    ''' the current parameter.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        Dim selected As Boolean
        If Me.m_Controller.WorkItem.Status <> WorkItemStatus.Active Then
            Exit Sub
        End If
        ' Turns off paging to load every row, then restores the previous FillByPage setting.
        selected = Me.userControlDataGridavwPartCheckNumber.DataGrid.FillByPage
        Me.userControlDataGridavwPartCheckNumber.DataGrid.FillByPage = False
        FillData()
        Me.userControlDataGridavwPartCheckNumber.DataGrid.FillByPage = selected
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status <> WorkItemStatus.Active Then
            Exit Sub
        End If
        FillData()
    End Sub
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status <> WorkItemStatus.Active Then
            Exit Sub
        End If
        ' Exports only when the user confirms the dialog; the exporter is disposed before
        ' Process.Start opens the file with the program associated with .xls.
        Using dialog As New SaveFileDialog
        dialog.DefaultExt = "xls"
        dialog.Filter = "Excel file (*.xls)|*.xls"
        Dim resultExplorer As DialogResult
        resultExplorer = dialog.ShowDialog
        If resultExplorer = DialogResult.OK Then
            Using UltraExporterExcels As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            UltraExporterExcels.Export(Me.userControlDataGridavwPartCheckNumber.DataGrid, dialog.FileName)
            End Using
            Process.Start(dialog.FileName)
        End If
        End Using
    End Sub


    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview document is bound on first use, even when the work item is inactive and the
        ' dialog is then not shown.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If
        If Me.m_Controller.WorkItem.Status <> WorkItemStatus.Active Then
            Exit Sub
        End If
        Me.ultraPrintPreviewDialog1.ShowDialog(Me)
    End Sub
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status <> WorkItemStatus.Active Then
            Exit Sub
        End If
        ' Stores the current row, which is Nothing when there is none, for SelectedRow, and sets
        ' the parent form's DialogResult to OK, which closes a modally shown form.
        m_RowSelected = CurrentDataRow
        Me.ParentForm.DialogResult = DialogResult.OK
    End Sub
#Region "Enable/Disable logic"

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not (CurrentDataRow Is Nothing) Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is active and the grid has a current row.
        Return ((Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) AndAlso (Not Me.CurrentDataRow Is Nothing))
    End Function
#End Region

#End Region
#Region "Properties"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no current row. Otherwise the index is looked up in
            ' the DataView, so it follows the view's sort and filter order, and the underlying
            ' DataRow is returned.
            If Me.userControlDataGridavwPartCheckNumber.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwPartCheckNumber.DataView.Item(Me.userControlDataGridavwPartCheckNumber.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region
#Region " Fields "

    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler and read through SelectedRow.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private smartPartInfo1 As SmartPartInfo

#End Region

End Class
End Namespace
