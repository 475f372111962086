' A Composite UI smart part that shows a read-only, filterable grid of rows fetched with two text
' parameters. It runs in either a selection mode or a work-with mode. The host sets WorkWithMode
' and FillByRow through IFilteredView before the control loads. The load routine wires
' double-click by mode, locks the grid and calls LoadDefault, which copies any values from
' FillByRow into hidden filter boxes. FillData pushes the box texts into the grid control, fills
' it, and hands the resulting DataSet to the controller's WorkItem. The command handlers act only
' while that WorkItem is active, and Select closes the parent dialog with OK.
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.Services
Imports NetAdvantage.WorkItems
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports System.Drawing.Printing
Imports ValtatiaGeneric

Namespace SmartParts
<SmartPart()> _
Public Class avwTestsUserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The first title and description are built from shared resource prefixes.
        ' SetSmartPartInfoInformation overwrites both as soon as the mode or FillByRow is
        ' assigned.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwTestsDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwTestsDescription)
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(Me.smartPartInfo1)
        AddHandler userControlDataGridavwTests.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub
    ''' <summary>
    ''' Runs after InitializeComponent, because the labels must already exist.
    ''' </summary>
    Private Sub Localize()
        Me.label1strDescription.Text = StringResources.avwTestsstrDescriptionParameter
        Me.label1strType.Text = StringResources.avwTestsstrTypeParameter
    End Sub

#End Region

#Region " Variable Inicialization "

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    ''' <summary>
    ''' Holds the enum's default value until the host assigns it. It decides the title wording,
    ''' which double-click handler is attached, and which WorkItem type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Stays Nothing until SelectHandler runs while the WorkItem is active.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Optional row whose strDescription and strType columns, when present and non-null, fix the
    ''' filter values.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider

#End Region

#Region " Interface "

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' ObjectBuilder creates this because of CreateNew. Every command handler and FillData read its
    ''' WorkItem, so none of them can run before injection.
    ''' </summary>
    Private m_Controller As Controllers.aTestsController
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As Controllers.aTestsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aTestsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here. Other parts of the same
    ''' WorkItem can then get the grid's selected rows through ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowsProvider As New UltraGridSelectedRowsProviderService(Of avwTestsDataSet)(Me.userControlDataGridavwTests.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProvider)
    End Sub

    ''' <summary>
    ''' Besides storing the mode, this refreshes the smart part title. The double-click wiring,
    ''' however, reads the mode only at load.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            Me.m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning the row also refreshes the title. Its values are applied only when LoadDefault
    ''' runs during load.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' The title becomes the Select or Workwith resource followed by " aTests ". The description
    ''' copies it, so message boxes from ShowMessage carry the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aTests ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aTests ", Deklarit.Resources.Resources.Workwith)
        End If
        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' The mode is read once here, so it must be set before load. In Select mode a double-click
    ''' behaves like the Select command; otherwise the attached handler is empty.
    ''' </summary>
    Private Sub avwTestsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwTests.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridavwTests.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' These settings make the grid view-only and keep filtering, the group-by area and
        ' single-column sorting.
        Me.userControlDataGridavwTests.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridavwTests.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridavwTests.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwTests.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridavwTests.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwTests.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        LoadDefault()

        ' The grid fills automatically only when FillByRow supplied at least one non-null
        ' parameter. Otherwise it stays empty until the Refresh or FillAll command runs.
        If Me.parameterSeted Then
            Me.userControlDataGridavwTests.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub
    Private parameterSeted As Boolean

    ''' <summary>
    ''' Both boxes are cleared first, so a column that is absent or null from FillByRow leaves its
    ''' filter empty.
    ''' </summary>
    Private Sub LoadDefault()
        Me.textstrDescription.Text = ""

        Me.textstrType.Text = ""
        If Not Me.m_FillByRow Is Nothing Then
            Dim s As String = ""
            If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not (m_FillByRow("strDescription") Is DBNull.Value) Then
                ' FormHelperClass.SetValue receives the column's DataType along with the string,
                ' so the value is converted for the text box. The box and label are then hidden so
                ' the user cannot change a fixed parameter.
                FormHelperClass.SetValue(Me.textstrDescription, Me.m_FillByRow("strDescription").ToString(), Me.m_FillByRow.Table.Columns("strDescription").DataType)
                Me.parameterSeted = True
                Me.textstrDescription.Visible = False
                Me.label1strDescription.Visible = False
                ' Each accepted value adds ",value " to s. For example, strDescription "Blood" and
                ' strType "A" give ",Blood ,A ".
                s &= "," & Me.m_FillByRow("strDescription").ToString & " "
            End If
            If m_FillByRow.Table.Columns.Contains("strType") AndAlso Not (m_FillByRow("strType") Is DBNull.Value) Then
                FormHelperClass.SetValue(Me.textstrType, Me.m_FillByRow("strType").ToString(), Me.m_FillByRow.Table.Columns("strType").DataType)
                Me.parameterSeted = True
                Me.textstrType.Visible = False
                Me.label1strType.Visible = False
                s &= "," & Me.m_FillByRow("strType").ToString & " "
            End If

            ' parameterSeted is true only after at least one append, so s has a leading comma for
            ' Substring(1) to drop. In the example above the caption ends with "Blood ,A ".
            If Me.parameterSeted Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "vwaTests " & Deklarit.Resources.Resources.For & " " & s.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "vwaTests " & Deklarit.Resources.Resources.For & " " & s.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' The parameters come from the text boxes rather than m_FillByRow, and hidden boxes still hold
    ''' their values. Only Deklarit.Exception is caught and shown; other exceptions propagate to the
    ''' caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            userControlDataGridavwTests.ParameterstrDescription = Me.textstrDescription.Text
            userControlDataGridavwTests.ParameterstrType = Me.textstrType.Text
            userControlDataGridavwTests.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The WorkItem must match the mode: aTestsSelectionListWorkItem in Select mode,
                ' avwTestsWorkWithWorkItem otherwise. Any other type makes CType throw an
                ' exception that is not caught here.
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aTestsSelectionListWorkItem).DataSet = Me.userControlDataGridavwTests.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.avwTestsWorkWithWorkItem).DataSet = Me.userControlDataGridavwTests.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a row in the schema from GetParameterDataTable, filled with the current box texts.
    ''' NewRow does not add the row to the table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim parameterTable As DataTable = GetParameterDataTable()
        Dim parameterRow As DataRow = parameterTable.NewRow()
        parameterRow("strDescription") = Me.textstrDescription.Text
        parameterRow("strType") = Me.textstrType.Text
        Return parameterRow
    End Function

    ''' <summary>
    ''' Shared, so callers can get the schema without an instance. The column names are the same
    ''' ones LoadDefault looks for in FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dt As New DataTable("Parameters")
        Dim dc As DataColumn
        dc = New DataColumn("strDescription", GetType(String))
        dt.Columns.Add(dc)
        dc = New DataColumn("strType", GetType(String))
        dt.Columns.Add(dc)
        Return dt
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()

    End Sub

    Private Sub DataGrid_SetFocus()
        ' Stops when the grid has no rows, so Rows(0) is never read from an empty collection.
        If Not Me.userControlDataGridavwTests.DataGrid.Rows.Count > 0 OrElse Me.userControlDataGridavwTests.DataGrid.Rows(0) Is Nothing Then
            Exit Sub
        End If
        Me.userControlDataGridavwTests.DataGrid.Rows(0).Activate()

    End Sub

#End Region

#Region " Handlers "

    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    ''' <summary>
    ''' FillByPage is switched off for a single fill so that every row loads, then set back to its
    ''' earlier value. If FillData throws an exception it does not catch, the old value is not
    ''' restored.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean
            fillByPage = Me.userControlDataGridavwTests.DataGrid.FillByPage
            Me.userControlDataGridavwTests.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwTests.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Asks for an .xls path and writes the grid there. Process.Start then opens the file
            ' with whatever program the shell associates with it.
            Using xlsFile As New SaveFileDialog
            xlsFile.DefaultExt = "xls"
            xlsFile.Filter = "Excel file (*.xls)|*.xls"

            If xlsFile.ShowDialog() = DialogResult.OK Then
                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                exporter.Export(userControlDataGridavwTests.DataGrid, xlsFile.FileName)
                End Using
                System.Diagnostics.Process.Start(xlsFile.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview dialog is tied to the grid print document the first time this runs, even if
        ' the WorkItem is inactive. The dialog is shown only while the WorkItem is active.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The caller reads the chosen row back through SelectedRow. Setting DialogResult on a
            ' modal parent form closes it, and ParentForm must not be Nothing.
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then
        End If
    End Sub
#End Region

#Region " Properties "
    ''' <summary>
    ''' True only when the WorkItem is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no current row. Any other index is looked up at the
            ' same position in the DataView, and that view entry's underlying DataRow is returned.
            If Me.userControlDataGridavwTests.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwTests.DataView.Item(Me.userControlDataGridavwTests.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

End Class
End Namespace
