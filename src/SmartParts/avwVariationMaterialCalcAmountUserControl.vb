' Shows a read-only, filterable grid of rows queried by one Int64 parameter, either for browsing
' or for picking a row in a selection dialog. The host sets WorkWithMode and FillByRow, and then
' the load routine chooses the double-click behaviour, locks the grid against edits, and reads the
' parameter from FillByRow. The grid is filled automatically only when that row supplies the
' parameter. FillData pushes the parameter into the grid control, fills it, and hands the
' resulting DataSet to a work item whose type depends on the mode. The command handlers act only
' while the controller's work item is Active, so the controller must be injected before any of
' them run.
Imports Microsoft.Practices.CompositeUI
Imports DeKlarit.Win.Helper
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.Printing

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Microsoft.Practices.CompositeUI.Services
Imports ValtatiaGeneric
Imports Microsoft.Practices.CompositeUI.WorkItems
Imports DeKlarit.Resources
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.Windows.Forms

Namespace SmartParts
<SmartPart()> Public Class avwVariationMaterialCalcAmountUserControl
  Inherits System.Windows.Forms.UserControl
  Implements ISmartPartInfoProvider, IFilteredView

#Region " Constructor "
  Public Sub New()
    MyBase.New()
    'This call is required by the Windows Form Designer.
    InitializeComponent()
    ' The initial title and description come from resources, and SetSmartPartInfoInformation
    ' replaces both as soon as the mode or the fill row is assigned.
    smartPartInfo1 = New SmartPartInfo _
      (Resources.Providerfor & " " & StringResources.avwVariationMaterialCalcAmountDescription, _
      Resources.WorkWithTitle & " " & StringResources.avwVariationMaterialCalcAmountDescription _
      )
    infoProvider = New SmartPartInfoProvider
    infoProvider.Items.Add(smartPartInfo1)
    ' This handler is wired here rather than on load, so it is active even before the grid is
    ' filled.
    AddHandler Me.userControlDataGridavwVariationMaterialCalcAmount.DataGrid.AfterRowActivate, New EventHandler(AddressOf DataGrid_AfterRowActivate)
    Me.Localize()
  End Sub

  Private Sub Localize()
    label1intID.Text = StringResources.avwVariationMaterialCalcAmountintIDParameter
  End Sub

#End Region

#Region " ISmartPartInfoProvider Implementation "
  Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
    ' The lookup is delegated to the provider, whose only item is smartPartInfo1, so callers
    ' always see the current title and description.
    Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
  End Function
#End Region

#Region " Public Properties "
  Private m_Controller As Controllers.aVariationMaterialsController
  ''' <summary>
  ''' ObjectBuilder injects a new controller when the control is built up; every command handler and
  ''' FillData dereference m_Controller.WorkItem, so they fail if this is still Nothing.
  ''' </summary>
  <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aVariationMaterialsController
    Get
      Return m_Controller
    End Get
    Set(ByVal Value As NetAdvantage.Controllers.aVariationMaterialsController)
      m_Controller = Value
    End Set
  End Property
#End Region

#Region " Add Selected Row Provider Service "
  ' Pluggs in a context SelecteRowsProviderService, this service 
  ' is used by CommandsExtenderProviderService
  <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
    ' This runs after build-up, so the controller and its WorkItem already exist when the service
    ' is registered against this control's grid.
    Dim service As New UltraGridSelectedRowsProviderService(Of avwVariationMaterialCalcAmountDataSet) _
      (userControlDataGridavwVariationMaterialCalcAmount.DataGrid)
    m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
  End Sub
#End Region

#Region " IFilteredView Implementation "
  Public WriteOnly Property WorkWithMode() As DeKlarit.Practices.CompositeUI.WorkWithMode Implements DeKlarit.Practices.CompositeUI.IFilteredView.WorkWithMode
    Set(ByVal Value As DeKlarit.Practices.CompositeUI.WorkWithMode)
      m_WorkWithMode = Value
      ' The title has to be recomputed because it reads Select versus Work With from the mode.
      SetSmartPartInfoInformation()
    End Set
  End Property
  Public WriteOnly Property FillMethod() As String Implements DeKlarit.Practices.CompositeUI.IFilteredView.FillMethod
    Set(ByVal Value As String)
      m_FillByMethod = Value
    End Set
  End Property

  Public WriteOnly Property FillByRow() As System.Data.DataRow Implements DeKlarit.Practices.CompositeUI.IFilteredView.FillByRow
    Set(ByVal Value As System.Data.DataRow)
      m_FillByRow = Value
      SetSmartPartInfoInformation()
    End Set
  End Property

  ''' <summary>
  ''' This stays Nothing until SelectHandler captures a row.
  ''' </summary>
  Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements DeKlarit.Practices.CompositeUI.IFilteredView.SelectedRow
    Get
      Return m_RowSelected
    End Get
  End Property
  ''' <summary>
  ''' For example, Select mode yields the resource Select text followed by " aVariationMaterials "
  ''' (note the trailing space), and the description is then set to the same string.
  ''' </summary>
  Private Sub SetSmartPartInfoInformation()

    If m_WorkWithMode = DeKlarit.Practices.CompositeUI.WorkWithMode.Select Then
      smartPartInfo1.Title = String.Format("{0} aVariationMaterials ", Resources.Select)
    Else
      smartPartInfo1.Title = String.Format("{0} aVariationMaterials ", Resources.Workwith)
    End If
    smartPartInfo1.Description = smartPartInfo1.Title
  End Sub
#End Region

#Region " Load User Control "

  Private Sub avwVariationMaterialCalcAmountUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    'If in Select or read only do not allow adds , updates , deletes
    If m_WorkWithMode = DeKlarit.Practices.CompositeUI.WorkWithMode.Select Then
      ' In Select mode a double-click on a row selects the current row. Other modes
      ' hook the row double-click instead.
      AddHandler userControlDataGridavwVariationMaterialCalcAmount.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
    Else
      AddHandler userControlDataGridavwVariationMaterialCalcAmount.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
    End If

    ' Deletes, updates and adds are disabled in every mode, not only in Select mode.
    Me.userControlDataGridavwVariationMaterialCalcAmount.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
    Me.userControlDataGridavwVariationMaterialCalcAmount.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
    Me.userControlDataGridavwVariationMaterialCalcAmount.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

    Me.userControlDataGridavwVariationMaterialCalcAmount.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
    Me.userControlDataGridavwVariationMaterialCalcAmount.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    Me.userControlDataGridavwVariationMaterialCalcAmount.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

    ' LoadDefault must run first because it is the only place that sets parameterSeted; without a
    ' supplied parameter the grid stays empty until a refresh command.
    LoadDefault()
    If parameterSeted Then
      userControlDataGridavwVariationMaterialCalcAmount.DataGrid.FillByPage = True
      FillData()
    End If
  End Sub

  Private Sub LoadDefault()
    ' This default makes a later parse yield 0 when no fill row supplies the parameter.
    textintID.Text = "0"

    If Not m_FillByRow Is Nothing Then
      Dim valueParameter As String
      valueParameter = ""
      ' The parameter is taken only when the row has an intID column holding a non-null value;
      ' otherwise the text box keeps "0" and stays visible.
      If m_FillByRow.Table.Columns.Contains("intID") AndAlso _
        Not m_FillByRow("intID") Is System.DBNull.Value Then
        FormHelperClass.SetValue(textintID, _
          m_FillByRow("intID").ToString, _
          m_FillByRow.Table.Columns("intID").DataType)
        parameterSeted = True
        ' The input is hidden because the caller has fixed the value.
        Me.textintID.Visible = False
        Me.label1intID.Visible = False
        ' Each value is prefixed with a comma so Substring(1) below strips the leading one, for
        ' example intID 42 gives ",42 " and then "42 ".
        valueParameter &= "," & m_FillByRow("intID").ToString & " "
      End If
      If parameterSeted Then
        If m_WorkWithMode = DeKlarit.Practices.CompositeUI.WorkWithMode.Select Then
          Me.Text = Resources.Select & "avwVariationMaterialCalcAmount " & Resources.For & " " & valueParameter.Substring(1)
        Else
          Me.Text = Resources.Workwith & "avwVariationMaterialCalcAmount " & Resources.For & " " & valueParameter.Substring(1)
        End If
      End If
    End If
  End Sub
  Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    SelectHandler(sender, e)
  End Sub

#End Region

#Region "Fill Data using DataGrid FillMethods"

  Public Overridable Sub FillData() Implements IFilteredView.FillData
    Try
      ' The text is parsed with the current culture; only DeKlarit.Exception is caught below, so
      ' other exceptions, such as a parse failure, propagate to the caller.
      userControlDataGridavwVariationMaterialCalcAmount.ParameterintID = Int64.Parse(textintID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
      'Fill dataGrid using linkedCommandItem assigned Fill Method 
      userControlDataGridavwVariationMaterialCalcAmount.Fill()
      If m_WorkWithMode = DeKlarit.Practices.CompositeUI.WorkWithMode.Select Then
        ' The work item is cast to a different type per mode, and the cast throws if the
        ' controller's work item is not of the type that mode expects.
        CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aVariationMaterialsSelectionListWorkItem).DataSet = userControlDataGridavwVariationMaterialCalcAmount.DataView.Table.DataSet
      Else
        CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.avwVariationMaterialCalcAmountWorkWithWorkItem).DataSet = userControlDataGridavwVariationMaterialCalcAmount.DataView.Table.DataSet
      End If
    Catch ex As DeKlarit.Exception
      ShowMessage(ex.Message)

    End Try
  End Sub
  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub
  ''' <summary>
  ''' Selecting all on entry lets typed input replace the whole number.
  ''' </summary>
  Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim myNumericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    myNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
    myNumericEditor.SelectAll()
  End Sub

  ''' <summary>
  ''' The row follows the Parameters schema and carries the current intID, but it is not added to
  ''' its table.
  ''' </summary>
  Private Function GetParameterRow() As DataRow
    Dim parameterDataTable As DataTable
    Dim newRow As DataRow
    parameterDataTable = GetParameterDataTable()
    newRow = parameterDataTable.NewRow
    newRow("intID") = Int64.Parse(textintID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
    Return newRow
  End Function


  ''' <summary>
  ''' Each call returns a new, empty table with a single Int64 column named intID.
  ''' </summary>
  Public Shared Function GetParameterDataTable() As DataTable
    Dim parameterDataTable As DataTable
    Dim parameterColumn As DataColumn
    parameterDataTable = New DataTable("Parameters")

    parameterColumn = New DataColumn("intID", GetType(Int64))
    parameterDataTable.Columns.Add(parameterColumn)

    Return parameterDataTable
  End Function

#End Region

#Region " Events related to grids "
  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
  End Sub
  Private Sub DefaultAction()
  End Sub

  ''' <summary>
  ''' The Count check guards against an empty grid before the first row is activated.
  ''' </summary>
  Private Sub DataGrid_SetFocus()
    If userControlDataGridavwVariationMaterialCalcAmount.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwVariationMaterialCalcAmount.DataGrid.Rows(0) Is Nothing Then
      userControlDataGridavwVariationMaterialCalcAmount.DataGrid.Rows(0).Activate()
    End If
  End Sub
#End Region

#Region " Event Handlers "
  ''' <summary>
  ''' This signature matches a component event, so it can be subscribed directly and reloads with
  ''' the current parameter.
  ''' </summary>
  Public Sub RefreshGrid(ByVal sender As Object, _
  ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
    FillData()
  End Sub

  <LocalCommandHandler("FillAll")> _
  Public Sub FillAll(ByVal sender As System.Object, _
  ByVal e As System.EventArgs)
    If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      ' Paging is switched off so one fill loads every row, and the previous setting is then
      ' restored.
      Dim old As Boolean = userControlDataGridavwVariationMaterialCalcAmount.DataGrid.FillByPage
      userControlDataGridavwVariationMaterialCalcAmount.DataGrid.FillByPage = False
      FillData()
      userControlDataGridavwVariationMaterialCalcAmount.DataGrid.FillByPage = old
    End If
  End Sub

  <LocalCommandHandler("Refresh")> _
  Public Sub RefreshHandler(ByVal sender As Object, _
  ByVal e As System.EventArgs)
    If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      FillData()
    End If
  End Sub

  <LocalCommandHandler("ExportExcel")> _
  Public Sub ExportExcelHandler(ByVal sender As Object, _
  ByVal e As System.EventArgs)
    If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      ' A cancelled dialog does nothing; otherwise the grid is written to the chosen file, which
      ' is then opened through the shell's file association.
      Using oFileDialog As New SaveFileDialog
      oFileDialog.DefaultExt = "xls"
      oFileDialog.Filter = "Excel file (*.xls)|*.xls"
      If oFileDialog.ShowDialog() = DialogResult.OK Then
        Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        excelExporter.Export(userControlDataGridavwVariationMaterialCalcAmount.DataGrid, oFileDialog.FileName)
        End Using
        System.Diagnostics.Process.Start(oFileDialog.FileName)
      End If
      End Using
    End If
  End Sub
  <LocalCommandHandler("Print")> _
  Public Sub PrintHandler(ByVal sender As Object, _
  ByVal e As System.EventArgs)
    ' The preview document is attached lazily on the first print and kept for later calls; this
    ' setup runs even when the work item is not active.
    If IsNothing(ultraPrintPreviewDialog1.Document) Then
      ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
      ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
      ultraPrintPreviewDialog1.Document.DocumentName = ""
      ultraPrintPreviewDialog1.Text = ""
    End If
    If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      ultraPrintPreviewDialog1.ShowDialog(Me)
    End If
  End Sub

  <LocalCommandHandler("Select")> _
  Public Sub SelectHandler(ByVal sender As Object, _
    ByVal e As System.EventArgs)
    If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      ' The captured row may be Nothing if no grid row is current; setting the parent form's
      ' DialogResult closes a modal host with OK, so ParentForm must exist.
      m_RowSelected = Me.CurrentDataRow
      Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
    End If

  End Sub

  Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
    If Not Me.CurrentDataRow Is Nothing Then
    End If
  End Sub

  Private Function InValidState() As Boolean
    ' This returns True only when the work item is active and a row is current.
    Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
  End Function

  Private ReadOnly Property CurrentDataRow() As DataRow
    Get
      ' A CurrentRowIndex of -1 means no row is current; otherwise the index is mapped into the
      ' bound DataView to reach the underlying DataRow.
      If userControlDataGridavwVariationMaterialCalcAmount.DataGrid.CurrentRowIndex = -1 Then Return Nothing
      Return userControlDataGridavwVariationMaterialCalcAmount.DataView(userControlDataGridavwVariationMaterialCalcAmount.DataGrid.CurrentRowIndex).Row
    End Get
  End Property

#End Region

  Private m_WorkWithMode As DeKlarit.Practices.CompositeUI.WorkWithMode

  Private m_RowSelected As DataRow

  ''' <summary>
  ''' This holds the value set through FillMethod.
  ''' </summary>
  Private m_FillByMethod As String = ""

  ''' <summary>
  ''' The row supplied by the host; it is read only in LoadDefault, to take the intID parameter.
  ''' </summary>
  Private m_FillByRow As DataRow

  Private infoProvider As SmartPartInfoProvider
  ''' <summary>
  ''' This is set only by LoadDefault, when the fill row supplies intID, and it decides whether
  ''' loading fills the grid.
  ''' </summary>
  Private parameterSeted As Boolean

  Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

End Class
End Namespace
