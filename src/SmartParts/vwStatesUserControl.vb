' Shows a read-only, filterable grid of state rows, filtered by one name parameter, either as a
' selection list or as a work-with view. The host sets WorkWithMode and FillByRow through
' IFilteredView. vwStatesUserControl_Load then chooses the double-click behaviour, locks the grid
' against edits and calls LoadDefault. LoadDefault copies a strName value from FillByRow into the
' filter box, and when it finds one the control fills at once. FillData pushes the filter into the
' grid control, fills it and hands the resulting DataSet to the controller's work item, whose
' expected type depends on the mode. Command handlers act only while that work item is active, and
' SelectHandler stores the current row for SelectedRow.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Resources
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports ValtatiaGeneric.vwStatesDataSet
Imports Deklarit.Practices.CompositeUI.Services

Namespace SmartParts
''' <summary>
''' The control both supplies its own smart part info and serves as an IFilteredView whose mode and
''' filter row are set by the host.
''' </summary>
<SmartPart()> _
Public Class vwStatesUserControl
    Inherits UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

    ''' <summary>
    ''' The mode decides the title wording, which double-click handler is attached, and which work
    ''' item type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Only SelectHandler assigns this, so SelectedRow stays Nothing until a row has been selected.
    ''' </summary>
    Private m_RowSelected As DataRow

    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' Its Title and Description are rewritten whenever the mode or filter row is set, and
    ''' Description is also the caption of message boxes.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    Private m_Controller As Controllers.xStatesController
    ''' <summary>
    ''' Becomes True only when LoadDefault finds a non-null strName in FillByRow, and nothing in
    ''' this class resets it.
    ''' </summary>
    Private parameterSeted As Boolean

    Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The initial title and description join localized prefixes to the description, until
        ' SetSmartPartInfoInformation replaces them.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
            Deklarit.Resources.Resources.Providerfor + " " + StringResources.vwStatesDescription, _
            Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.vwStatesDescription)
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        ' This is subscribed after InitializeComponent, because the grid control must exist first.
        AddHandler Me.userControlDataGridvwStates.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

        Localize()

    End Sub

    Private Sub Localize()
        Me.label1strName.Text = StringResources.vwStatesstrNameParameter
    End Sub

    ''' <summary>
    ''' The lookup by type is delegated to infoProvider, which holds only smartPartInfo1.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' ObjectBuilder injects a newly built controller here, and every WorkItem access below depends
    ''' on it.
    ''' </summary>
    <CreateNew()> Property Controller() As Controllers.xStatesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.xStatesController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' This runs after injection, so m_Controller is set; it registers a service that exposes the
    ''' grid's selected rows under ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> Sub AddSelectedRowProviderService()
        Dim SelectedRowProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwStatesDataSet) _
            (Me.userControlDataGridvwStates.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), SelectedRowProviderService)
    End Sub

    WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property


    WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The filter row does not affect the title; for example, Select mode gives the Select resource
    ''' followed by " xStates ". Description is then kept equal to Title.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format( _
            "{0} xStates ", _
            Deklarit.Resources.Resources.Select _
            )

        Else
            smartPartInfo1.Title = String.Format( _
            "{0} xStates ", _
            Deklarit.Resources.Resources.Workwith _
            )

        End If

        smartPartInfo1.Description = smartPartInfo1.Title

    End Sub

    Private Sub vwStatesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' In Selection mode, a double-click on a row selects the current row and closes the
        ' dialog.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridvwStates.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            ' In work-with mode, double-clicks go to DataGrid_DoubleClickRow instead of selecting.
            AddHandler userControlDataGridvwStates.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Users cannot delete, edit or add rows; they can only filter, group by dragging headers
        ' and sort on one column at a time.
        userControlDataGridvwStates.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridvwStates.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridvwStates.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

        userControlDataGridvwStates.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridvwStates.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        userControlDataGridvwStates.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' LoadDefault must run before the check below, because it is what sets parameterSeted.
        LoadDefault()

        If parameterSeted Then
            ' With a preset filter, data loads right away in pages; otherwise nothing is filled
            ' until a Refresh or FillAll command.
            userControlDataGridvwStates.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub

    Private Sub LoadDefault()
        ' The box is cleared first, so a load without a usable FillByRow searches with an empty
        ' name.
        Me.textstrName.Text = ""

        If Not m_FillByRow Is Nothing Then
            Dim textToShow As String = ""

            ' The column must exist and hold a non-null value; otherwise the filter box stays
            ' visible and empty.
            If m_FillByRow.Table.Columns.Contains("strName") AndAlso _
            Not m_FillByRow.Item("strName") Is DBNull.Value Then
                FormHelperClass.SetValue(textstrName, m_FillByRow.Item("strName").ToString, _
                m_FillByRow.Table.Columns.Item("strName").DataType)
                parameterSeted = True
                ' The input and its label are hidden because the caller has fixed the filter.
                Me.textstrName.Visible = False
                Me.label1strName.Visible = False
                ' Each value is appended as ",value ", and Substring(1) later drops the leading
                ' comma; for example, "Ohio" gives ",Ohio " and the caption ends in "Ohio ".
                textToShow = textToShow + "," + m_FillByRow.Item("strName").ToString + " "

            End If

            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Text = Deklarit.Resources.Resources.Select + "vwStates " + _
                    Deklarit.Resources.Resources.For + " " + textToShow.Substring(1)
                Else
                    Text = Deklarit.Resources.Resources.Workwith + "vwStates " + _
                    Deklarit.Resources.Resources.For + " " + textToShow.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' The current filter text becomes the grid control's parameter before filling, and paging
    ''' follows the grid's FillByPage flag. The filled DataSet is then assigned to the work item.
    ''' The cast needs the selection-list work item in Select mode and the work-with work item
    ''' otherwise.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData

        Try

            userControlDataGridvwStates.ParameterstrName = Me.textstrName.Text()
            userControlDataGridvwStates.Fill()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, WorkItems.xStatesSelectionListWorkItem).DataSet = _
                userControlDataGridvwStates.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.vwStatesWorkWithWorkItem).DataSet = _
                userControlDataGridvwStates.DataView.Table.DataSet

            End If

        Catch ex As Deklarit.Exception
            ' Only Deklarit exceptions are caught and shown as information boxes; any other
            ' exception propagates to the caller.
            ShowMessage(ex.Message())
        End Try

    End Sub


    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' The sender must be an UltraNumericEditor, or CType throws.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds an unattached row, using the parameter table schema, that holds the current filter
    ''' text.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim Row As DataRow
        Dim Table As DataTable = GetParameterDataTable()

        Row = Table.NewRow()
        Row("strName") = Me.textstrName.Text
        Return Row
    End Function

    ''' <summary>
    ''' The method is shared, so the parameter schema is available without an instance: a table
    ''' "Parameters" with one string column "strName".
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable

        Dim ColumnSearchParameter As DataColumn
        Dim ParameterTable As New DataTable("Parameters")

        ColumnSearchParameter = New DataColumn("strName", GetType(System.String))
        ParameterTable.Columns.Add(ColumnSearchParameter)
        GetParameterDataTable = ParameterTable
    End Function


    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub

    Private Sub DefaultAction()

    End Sub

    ''' <summary>
    ''' The first row is activated only when the grid has at least one row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridvwStates.DataGrid.Rows.Count > 0 AndAlso _
        Not Me.userControlDataGridvwStates.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridvwStates.DataGrid.Rows(0).Activate()

        End If

    End Sub


    ''' <summary>
    ''' Re-runs FillData with the current filter text.
    ''' </summary>
    Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' FillByPage is saved and restored so that one FillAll loads every row without
            ' changing the paging used by later refreshes.
            Dim PaginationState As Boolean = Me.userControlDataGridvwStates.DataGrid.FillByPage
            Me.userControlDataGridvwStates.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridvwStates.DataGrid.FillByPage = PaginationState
        End If

    End Sub

    <LocalCommandHandler("Refresh")> _
    Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If

    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The file is written and then opened by the shell's default program; cancelling the
            ' dialog does nothing.
            Using FileDialog As New SaveFileDialog()
            FileDialog.DefaultExt = "xls"
            FileDialog.Filter = "Excel file (*.xls)|*.xls"
            If FileDialog.ShowDialog() = DialogResult.OK Then
                Using objExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                objExporter.Export(Me.userControlDataGridvwStates.DataGrid, FileDialog.FileName)
                End Using
                System.Diagnostics.Process.Start(FileDialog.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The print document is attached on the first Print, even when the work item is inactive;
        ' the preview itself is shown only while the work item is active.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then

            Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)

        End If

    End Sub

    <LocalCommandHandler("Select")> _
    Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Stores the current row, which is Nothing when there is none, then sets the parent
            ' form's DialogResult to OK; this requires a parent form.
            m_RowSelected = Me.CurrentDataRow()
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub


    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then
        End If
    End Sub


    ''' <summary>
    ''' Returns True only when the work item is active and a current row exists.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return CBool(m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
    End Function


    ''' <summary>
    ''' A CurrentRowIndex of -1 means there is no current row; any other index is looked up in the
    ''' grid control's DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridvwStates.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridvwStates.DataView.Item(Me.userControlDataGridvwStates.DataGrid.CurrentRowIndex).Row
            End If
        End Get

    End Property

End Class
End Namespace
