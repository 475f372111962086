' A Windows Forms smart part that shows a read-only grid of quote materials, filtered by one long
' parameter, lngJobSectionID. The host sets WorkWithMode and FillByRow before the load routine
' runs. That routine wires double-click either to selection or to an empty handler, locks the grid
' against edits, and, if FillByRow supplied the parameter, fills the grid page by page. FillData
' parses the parameter, fills the grid and passes the resulting DataSet to the controller's work
' item, which is cast to a type that depends on the mode. The command handlers act only while that
' work item is active; SelectHandler records the current row for SelectedRow and closes the parent
' form with OK.
#Region "Imports"
Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Resources
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.IO
#End Region

Namespace SmartParts
<SmartPart()> _
Public Class avwQuoteMaterialsUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

#Region " Designer Generated Codes "

#Region "Custom Designer Genereted Codes"
    ''' <summary>
    ''' Builds one SmartPartInfo and registers it with the provider. The provider holds that same
    ''' object, so later title changes from SetSmartPartInfoInformation are what GetSmartPartInfo
    ''' returns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.smartPartInfo1 = New SmartPartInfo(Resources.Providerfor + " " + StringResources.avwQuoteMaterialsDescription, Resources.WorkWithTitle + " " + StringResources.avwQuoteMaterialsDescription)
        Me.infoProvider = New SmartPartInfoProvider()
        Me.infoProvider.Items.Add(Me.smartPartInfo1)
        AddHandler Me.userControlDataGridavwQuoteMaterials.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
        Me.Localize()
    End Sub
    Private Sub Localize()
        Me.label1lngJobSectionID.Text = StringResources.avwQuoteMaterialslngJobSectionIDParameter
    End Sub

#End Region

    ''' <summary>
    ''' Delegates to infoProvider, which was filled in the constructor.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    ''' <summary>
    ''' The object builder injects a new controller when the smart part is built. Until then
    ''' m_Controller is Nothing, and every command handler dereferences its WorkItem.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aQuoteMaterialsController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As aQuoteMaterialsController)
            Me.m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after build-up, so m_Controller is already injected. It exposes the grid's selected
    ''' rows to the work item's services under ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim SelectedRowProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwQuoteMaterialsDataSet)(Me.userControlDataGridavwQuoteMaterials.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), SelectedRowProviderService)
    End Sub

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Stays Nothing until SelectHandler runs; SelectedRow returns this field.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow
    WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            Me.m_WorkWithMode = Value
            Me.SetSmartPartInfoInformation()
        End Set
    End Property
    WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' LoadDefault reads this row, so it must be set before the load routine to take effect.
    ''' </summary>
    WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            Me.SetSmartPartInfoInformation()
        End Set
    End Property
    ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return Me.m_RowSelected
        End Get
    End Property
    ''' <summary>
    ''' Titles the part by mode: in Select mode it is Resources.Select followed by " aQuoteMaterials
    ''' ", otherwise Resources.Workwith followed by the same text. The description is copied from
    ''' the title, so message boxes use it as their caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aQuoteMaterials ", Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aQuoteMaterials ", Resources.Workwith)
        End If
        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

    Private Sub avwQuoteMaterialsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' WorkWithMode is read only here, so it must be assigned before the control loads. In
        ' Selection mode a double-click on a row selects the current row.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridavwQuoteMaterials.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler Me.userControlDataGridavwQuoteMaterials.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        ' Makes the grid view-only: no delete, edit or add. Row filtering, Outlook-style group-by
        ' and single-column header sorting stay available.
        Me.userControlDataGridavwQuoteMaterials.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwQuoteMaterials.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwQuoteMaterials.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwQuoteMaterials.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwQuoteMaterials.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwQuoteMaterials.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        LoadDefault()

        ' The grid fills automatically only when FillByRow supplied the parameter. Otherwise it
        ' stays empty until a Refresh or FillAll command calls FillData.
        If parameterSeted Then
            Me.userControlDataGridavwQuoteMaterials.DataGrid.FillByPage = True
            Me.FillData()
        End If

    End Sub

    ''' <summary>
    ''' Set only by LoadDefault and never cleared.
    ''' </summary>
    Private parameterSeted As Boolean

    Private m_Controller As aQuoteMaterialsController

    ''' <summary>
    ''' Defaults the parameter editor to "0". When FillByRow carries a non-null lngJobSectionID, it
    ''' copies that value, hides the editor and its label, and builds the window text. Example: a
    ''' value of 42 gives filterParameter ",42 ", and Substring(1) drops the leading comma to give
    ''' "42 ". In Select mode the text then becomes Resources.Select + "avwQuoteMaterials " +
    ''' Resources.For + " 42 ".
    ''' </summary>
    Private Sub LoadDefault()
        Me.textlngJobSectionID.Text = "0"
        If Not Me.m_FillByRow Is Nothing Then
            Dim filterParameter As String = ""
            If Me.m_FillByRow.Table.Columns.Contains("lngJobSectionID") AndAlso Not Me.m_FillByRow("lngJobSectionID") Is DBNull.Value Then
                FormHelperClass.SetValue(Me.textlngJobSectionID, Me.m_FillByRow("lngJobSectionID").ToString, Me.m_FillByRow.Table.Columns("lngJobSectionID").DataType)
                Me.parameterSeted = True
                Me.textlngJobSectionID.Visible = False
                Me.label1lngJobSectionID.Visible = False
                filterParameter += "," + Me.m_FillByRow("lngJobSectionID").ToString + " "
            End If
            If Me.parameterSeted Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select + "avwQuoteMaterials " + Resources.For + " " + filterParameter.Substring(1)
                Else
                    Me.Text = Resources.Workwith + "avwQuoteMaterials " + Resources.For + " " + filterParameter.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Parses the editor value as Long using the current culture, then fills the grid. Only
    ''' Deklarit.Exception is turned into a message box; other exceptions, such as a parse failure,
    ''' reach the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            Me.userControlDataGridavwQuoteMaterials.ParameterlngJobSectionID = Long.Parse(Me.textlngJobSectionID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
            Me.userControlDataGridavwQuoteMaterials.Fill()
            ' The work item must be the type that matches the mode, or the CType cast throws
            ' InvalidCastException.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, aQuoteMaterialsSelectionListWorkItem).DataSet = userControlDataGridavwQuoteMaterials.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, avwQuoteMaterialsWorkWithWorkItem).DataSet = userControlDataGridavwQuoteMaterials.DataView.Table.DataSet
            End If

        Catch myException As Deklarit.Exception
            Me.ShowMessage(myException.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, Me.smartPartInfo1.Description, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Selects the whole editor content so that typing replaces it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub
    ''' <summary>
    ''' Returns a detached row: NewRow is never added to the table. It holds the parsed parameter in
    ''' the schema from GetParameterDataTable.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim parameterTable As DataTable = GetParameterDataTable()
        Dim currentRow As DataRow

        currentRow = parameterTable.NewRow
        currentRow.Item("lngJobSectionID") = Long.Parse(Me.textlngJobSectionID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

        Return currentRow
    End Function

    ''' <summary>
    ''' The shared parameter schema is a table named "Parameters" with a single Long column,
    ''' lngJobSectionID.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim parameterTable As New DataTable("Parameters")
        Dim parameterColumn As DataColumn

        parameterColumn = New DataColumn("lngJobSectionID", GetType(Long))
        parameterTable.Columns.Add(parameterColumn)


        Return parameterTable
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub
    Private Sub DefaultAction()
    End Sub
    ''' <summary>
    ''' Activates the first grid row, if there is one.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridavwQuoteMaterials.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwQuoteMaterials.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwQuoteMaterials.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Has the shape of a component event handler and re-runs the fill with the current parameter.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub
    ''' <summary>
    ''' Turns paging off for one fill so the whole result loads, then restores the previous
    ''' FillByPage value for later refreshes.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            Dim fillByPage As Boolean = Me.userControlDataGridavwQuoteMaterials.DataGrid.FillByPage
            Me.userControlDataGridavwQuoteMaterials.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridavwQuoteMaterials.DataGrid.FillByPage = fillByPage

        End If
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub
    ''' <summary>
    ''' The user chooses a target file, with .xls as the default extension. The grid is exported
    ''' there, then Process.Start opens the file with the shell's default program. Cancelling the
    ''' dialog does nothing.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            Using flShowDialog As New SaveFileDialog
            flShowDialog.DefaultExt = "xls"
            flShowDialog.Filter = "Excel file (*.xls)|*.xls"

            If flShowDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Using excelE As New UltraGridExcelExporter

                excelE.Export(userControlDataGridavwQuoteMaterials.DataGrid, flShowDialog.FileName)
                End Using
                System.Diagnostics.Process.Start(flShowDialog.FileName)
            End If
            End Using
        End If
    End Sub
    ''' <summary>
    ''' On the first call the preview dialog gets the grid print document and its names are blanked.
    ''' That setup runs even when the work item is inactive; the preview itself is shown only while
    ''' it is active.
    ''' </summary>
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Also reached by double-click in Select mode through Select_Click. It records the current
    ''' row, which may be Nothing when no row is current. Setting the parent form's DialogResult to
    ''' OK closes it when it is shown modally.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then
        End If
    End Sub
    ''' <summary>
    ''' True only when the work item is active and a current row exists.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function
    ''' <summary>
    ''' Maps the grid's CurrentRowIndex into the DataView, so the row returned follows the view's
    ''' order. An index of -1 means no current row and yields Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridavwQuoteMaterials.DataGrid.CurrentRowIndex <> -1 Then
                Return userControlDataGridavwQuoteMaterials.DataView(userControlDataGridavwQuoteMaterials.DataGrid.CurrentRowIndex).Row
            End If
            Return Nothing
        End Get
    End Property

    Private infoProvider As SmartPartInfoProvider

End Class
End Namespace
