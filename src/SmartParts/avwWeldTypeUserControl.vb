' Lists weld type rows in a grid filtered by one strType text value, acting as a selection list or
' a work-with view depending on WorkWithMode. The host must set WorkWithMode and FillByRow before
' avwWeldTypeUserControl_Load runs, because that method reads them to choose the double-click
' handler, lock the grid to read-only browsing and copy any strType value into the filter box. If
' such a value was found, the grid is filled right away; otherwise filling waits for the Refresh
' or FillAll commands. Each fill hands the loaded DataSet to the controller's work item, and
' Select stores the current row and closes the parent form with OK.
Imports NetAdvantage.WorkItems
Imports ValtatiaGeneric
Imports NetAdvantage.Controllers
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports DeKlaritUserControlDataGrid
Imports Microsoft.Practices.ObjectBuilder
Imports System.ComponentModel
Imports DeKlaritResources

Namespace SmartParts
''' <summary>
''' Registered as a composite UI smart part; its title and description reach the shell through
''' infoProvider, which holds smartPartInfo1.
''' </summary>
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class avwWeldTypeUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region "Private Variables"
    ''' <summary>
    ''' Decides the title text, which double-click handler load attaches, and which work item type
    ''' FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Optional source row; LoadDefault copies its strType value into the filter and hides that
    ''' filter from the user.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As aWeldTypesController
    ''' <summary>
    ''' Becomes True only in LoadDefault, when FillByRow carries a non-null strType. It is never
    ''' reset and makes load fill the grid at once.
    ''' </summary>
    Private parameterSeted As Boolean
#End Region

#Region "Overriden SmartPart Methods"
    ' Overriden from SmartPart, pass the SmartPartInfo through the InfoProvider
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        ' Answers from the provider built in the constructor, so it returns smartPartInfo1 for the
        ' matching info type.
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()

        ' InitializeComponent() must be called after all class member variables declaration.
        InitializeComponent()

        ' This initial title is replaced by SetSmartPartInfoInformation as soon as WorkWithMode or
        ' FillByRow is assigned.
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwWeldTypeDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwWeldTypeDescription)

        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

        'Items of the infoProvide here
        infoProvider.Items.Add(Me.smartPartInfo1)

        ' Wired after InitializeComponent, because the grid control must already exist.
        AddHandler Me.userControlDataGridavwWeldType.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub
    Private Sub Localize()
        Me.label1strType.Text = StringResources.avwWeldTypestrTypeParameter
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' ObjectBuilder creates and injects a fresh controller. AddSelectedRowProviderService and
    ''' every command handler rely on it being set.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As aWeldTypesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aWeldTypesController)
            m_Controller = Value
        End Set
    End Property
#End Region

#Region "OnBuildup"

    ' Build-up and tear-down
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' Add the component's services to the work item root collection
        Dim selectedRowProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwWeldTypeDataSet)(Me.userControlDataGridavwWeldType.DataGrid)
        ' Runs after build-up, when Controller is already injected. Other parts of the work item
        ' can then read the grid's selected rows through ISelectedRowsProviderService.
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowProviderService)
    End Sub
#End Region

#Region " Methods to implement the IWorkWithAView"

    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value

            ' Set the Title for this SmartPart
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
            ' The title depends only on the mode, so recomputing here just reapplies the current
            ' mode's text.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode the title is the Select resource followed by " aWeldTypes ". The
            ' Description copy below also serves as the caption of ShowMessage boxes.
            smartPartInfo1.Title = String.Format("{0} aWeldTypes ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aWeldTypes ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub
#End Region

#Region "Events"
    Private Sub avwWeldTypeUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The mode is read once here, so changing WorkWithMode after load does not swap the
        ' double-click handler.
        Dim SelectionMode As Boolean = Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select

        ' In Select mode a double click on a row selects the current row. Other modes
        ' attach the row double click handler.
        If SelectionMode Then
            AddHandler Me.userControlDataGridavwWeldType.DataGrid.DoubleClickRow, AddressOf Select_Click

        Else
            AddHandler Me.userControlDataGridavwWeldType.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Deleting, editing and adding rows are all turned off, while filtering, group-by and
        ' single-column header sorting stay on.
        Me.userControlDataGridavwWeldType.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWeldType.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWeldType.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwWeldType.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwWeldType.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwWeldType.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        LoadDefault()

        ' Only a filter that came from FillByRow triggers a fill at load, and it is a paged fill.
        If parameterSeted Then
            Me.userControlDataGridavwWeldType.DataGrid.FillByPage = True
            Me.FillData()
        End If
    End Sub

    Private Sub LoadDefault()

        ' Cleared first, so the filter is empty unless FillByRow supplies a value.
        Me.textstrType.Text = ""


        If (Not Me.m_FillByRow Is Nothing) Then
            Dim text As String = ""
            ' The column must exist and hold a non-null value. For example, strType = "Fillet"
            ' sets the box to "Fillet", hides the box and its label, and builds text ",Fillet ".
            If Me.m_FillByRow.Table.Columns.Contains("strType") AndAlso Not Me.m_FillByRow("strType") Is System.DBNull.Value Then
                Deklarit.Win.Helper.FormHelperClass.SetValue(Me.textstrType, Me.m_FillByRow("strType").ToString, Me.m_FillByRow.Table.Columns("strType").DataType)
                parameterSeted = True
                Me.textstrType.Visible = False
                Me.label1strType.Visible = False
                text += "," + Me.m_FillByRow("strType").ToString + " "
            End If

            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' Substring(1) drops the leading comma, so the example yields the Select and
                    ' For resources around "Fillet ".
                    Me.Text = Deklarit.Resources.Resources.Select & "avwWeldType " & Deklarit.Resources.Resources.For & " " & text.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwWeldType " & Deklarit.Resources.Resources.For & " " & text.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            ' The filter is always taken from the text box, so any value set by LoadDefault is
            ' used even while the box is hidden.
            Me.userControlDataGridavwWeldType.ParameterstrType = Me.textstrType.Text
            Me.userControlDataGridavwWeldType.Fill()
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' DirectCast throws InvalidCastException if the work item's type does not match
                ' the mode. Only Deklarit.Exception is caught below and shown as a message.
                DirectCast(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aWeldTypesSelectionListWorkItem).DataSet = Me.userControlDataGridavwWeldType.DataView.Table.DataSet
            Else
                DirectCast(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.avwWeldTypeWorkWithWorkItem).DataSet = Me.userControlDataGridavwWeldType.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' CType throws if the sender is not an UltraNumericEditor. Selecting all lets typing
        ' replace the whole number.
        Dim numericControl As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericControl.SelectAll()
    End Sub

    Private Function GetParameterRow() As DataRow
        Dim result As DataRow

        Dim parametersTable As DataTable = avwWeldTypeUserControl.GetParameterDataTable
        ' NewRow gives a row with the Parameters schema that is not added to the table. Only
        ' strType is set, from the text box.
        result = parametersTable.NewRow

        result("strType") = Me.textstrType.Text

        Return result
    End Function

    ''' <summary>
    ''' Shared, so callers can get the parameter schema without an instance. It holds a single
    ''' string column, strType.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim result As New DataTable("Parameters")
        Dim column As DataColumn

        column = New DataColumn("strType", GetType(String))
        result.Columns.Add(column)

        Return result
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub
    Private Sub DefaultAction()

    End Sub
    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has rows.
        If Me.userControlDataGridavwWeldType.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwWeldType.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwWeldType.DataGrid.Rows(0).Activate()
        End If
    End Sub
#End Region

#Region "Commands Handlers"

    ' Event Handlers for events triggered by children
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        ' Unlike the Refresh command, this refills without checking the work item status.
        FillData()
    End Sub

    ' Command Handlers
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim lastFillByPageValue As Boolean
            lastFillByPageValue = Me.userControlDataGridavwWeldType.DataGrid.FillByPage
            ' Paging is turned off so this fill loads every row, then the earlier paging setting
            ' is restored.
            Me.userControlDataGridavwWeldType.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwWeldType.DataGrid.FillByPage = lastFillByPageValue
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
        'Export to excel
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The dialog is disposed when the Using block ends. Export writes the grid as
            ' displayed, and the file is then opened with the shell's default program for .xls.
            Using oSaveDialog As New SaveFileDialog
            oSaveDialog.DefaultExt = "xls"
            oSaveDialog.Filter = "Excel file (*.xls)|*.xls"
            If oSaveDialog.ShowDialog = DialogResult.OK Then
                Using exporterProvider As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                exporterProvider.Export(Me.userControlDataGridavwWeldType.DataGrid, oSaveDialog.FileName)
                End Using

                System.Diagnostics.Process.Start(oSaveDialog.FileName)
            End If
            End Using

        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
      Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The grid print document is attached on first use, even when the preview is not shown
        ' because the work item is inactive.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The row comes from CurrentDataRow, so SelectedRow is Nothing when no row is current.
            ' Setting DialogResult on the parent form closes it if it is shown modally.
            Me.m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then
        End If
    End Sub

#End Region

#Region "Private functions"
    Private Function InValidState() As Boolean
        ' True only when the work item is active and a current row exists.
        Return (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) AndAlso (Not Me.CurrentDataRow Is Nothing)
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means no current row. Otherwise the grid's CurrentRowIndex is used as a position
            ' in the control's DataView, and the backing DataRow is returned.
            If Me.userControlDataGridavwWeldType.DataGrid.CurrentRowIndex <> -1 Then
                Return Me.userControlDataGridavwWeldType.DataView(Me.userControlDataGridavwWeldType.DataGrid.CurrentRowIndex).Row
            Else
                Return Nothing
            End If
        End Get
    End Property

#End Region

End Class
End Namespace
