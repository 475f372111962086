' A composite UI smart part that lists the rows of a parameterised query in an Infragistics grid,
' either for browsing or for picking one row. The host sets WorkWithMode, and optionally
' FillByRow, before the control loads. Load picks the double-click handler, locks the grid to
' read-only viewing, and runs LoadDefault, which copies any parameter values found in FillByRow
' into the three numeric editors and hides those editors. When at least one parameter came from
' that row, FillData runs at once: it parses the editors into the grid's parameters, fills the
' grid, and hands the grid's DataSet to the controller's work item. The command handlers act only
' while the work item is Active, and Select stores the current row in SelectedRow and sets the
' parent form's DialogResult to OK.
Option Explicit On 

Imports System.Windows.Forms
Imports Deklarit
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaGeneric.avwVariationSummaryGetIDDataSet

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Partial Class avwVariationSummaryGetIDUserControl
  Inherits System.Windows.Forms.UserControl
  Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

#Region " Controller "

  ''' <summary>
  ''' Its WorkItem is used for service registration, every status check and FillData's DataSet
  ''' handoff, so it must be assigned before any of those run.
  ''' </summary>
  Private m_Controller As NetAdvantage.Controllers.aVariationsSummaryController

    ''' <summary>
    ''' CreateNew makes ObjectBuilder build a new controller and assign it through this setter while
    ''' the control is built up.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aVariationsSummaryController
      Get
        Return m_Controller
      End Get
      Set(ByVal value As NetAdvantage.Controllers.aVariationsSummaryController)
        m_Controller = value
      End Set
    End Property
#End Region

#Region "Provider for the avwVariationSummaryGetID Selected Row "
    ''' <summary>
    ''' OnBuiltUp runs this after injection, so m_Controller is already set. It registers a provider
    ''' over the grid under the ISelectedRowsProviderService type, so other parts of the same work
    ''' item can read the grid's selected rows.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
  Public Sub AddSelectedRowProviderService()

    Dim selectedRowsService As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwVariationSummaryGetIDDataSet) = _
    New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwVariationSummaryGetIDDataSet)(Me.userControlDataGridavwVariationSummaryGetID.DataGrid)
    m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowsService)

  End Sub

#End Region

#Region " Properties & Private members "
  ''' <summary>
  ''' Read at Load to pick the double-click handler, and in FillData to pick which work item type
  ''' the DataSet goes to. Until it is set, it holds the enum's default value.
  ''' </summary>
  Dim m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
  Dim m_RowSelected As DataRow
  Dim m_FillByMethod As String = ""
  ''' <summary>
  ''' Lookup source for lngJobID, lngTypeID and lintVarNumber; a column is used only when it exists
  ''' and is not DBNull.
  ''' </summary>
  Dim m_FillByRow As System.Data.DataRow

  Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
    Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
      m_WorkWithMode = Value
      ' The title depends on the mode, so it is rebuilt each time the mode is assigned.
      SetSmartPartInfoInformation()
    End Set
  End Property


  Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
    Set(ByVal Value As String)
      m_FillByMethod = Value
    End Set
  End Property


  Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
    Set(ByVal Value As System.Data.DataRow)
      m_FillByRow = Value
      SetSmartPartInfoInformation()

    End Set
  End Property

  Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
    Get
      ' Stays Nothing until SelectHandler runs while the work item is Active, and even then it is
      ' Nothing if the grid has no current row.
      Return m_RowSelected
    End Get
  End Property

#End Region

#Region " Localizing "

  Private Sub Localize()

    Me.label1lngJobID.Text = StringResources.avwVariationSummaryGetIDlngJobIDParameter
    Me.label1lngTypeID.Text = StringResources.avwVariationSummaryGetIDlngTypeIDParameter
    Me.label1lintVarNumber.Text = StringResources.avwVariationSummaryGetIDlintVarNumberParameter

  End Sub
#End Region

  Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

  Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
    ' Answers from the provider built in the constructor, which holds only smartPartInfo1.
    Return infoProvider.GetSmartPartInfo(smartPartInfoType)
  End Function

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Initial title and description come from resources; SetSmartPartInfoInformation replaces both
    ' once WorkWithMode or FillByRow is assigned.
    Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
        Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwVariationSummaryGetIDDescription, _
        Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwVariationSummaryGetIDDescription)
    Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
    Me.infoProvider.Items.Add(Me.smartPartInfo1)

    'Agregar manejadores de eventos para la GRID del DataSet avwVariationSummaryGetID
    AddHandler userControlDataGridavwVariationSummaryGetID.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    'Localize the UserControl
    Localize()
  End Sub

  Private Sub SetSmartPartInfoInformation()

    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      ' For example, in Select mode the title becomes the Select resource text followed by "
      ' aVariationsSummary ".
      smartPartInfo1.Title = String.Format("{0} aVariationsSummary ", Deklarit.Resources.Resources.Select)
    Else
      smartPartInfo1.Title = String.Format("{0} aVariationsSummary ", Deklarit.Resources.Resources.Workwith)
    End If
    ' Copying the title here also sets the caption that ShowMessage uses for its message boxes.
    smartPartInfo1.Description = smartPartInfo1.Title

  End Sub

  Private Sub avwVariationSummaryGetIDUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    ' The double-click handler is chosen once, at Load, so WorkWithMode must be set before the
    ' control loads. In Select mode a double-click on a row selects the current row.
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      AddHandler Me.userControlDataGridavwVariationSummaryGetID.DataGrid.DoubleClickRow, AddressOf Select_Click
    Else
      AddHandler Me.userControlDataGridavwVariationSummaryGetID.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
    End If

    ' Rows can't be deleted, edited or added; users can still filter, group by dragging columns,
    ' and sort on several columns by clicking headers.
    userControlDataGridavwVariationSummaryGetID.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    userControlDataGridavwVariationSummaryGetID.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    userControlDataGridavwVariationSummaryGetID.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
    userControlDataGridavwVariationSummaryGetID.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    userControlDataGridavwVariationSummaryGetID.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
    userControlDataGridavwVariationSummaryGetID.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
    ' This must run before the check below, because LoadDefault is what sets parameterSeted.
    LoadDefault()

    If parameterSeted Then
      ' The first fill is paged; FillAll turns paging off only for its own fill.
      Me.userControlDataGridavwVariationSummaryGetID.DataGrid.FillByPage = True
      FillData()
    End If
  End Sub

  Private Sub LoadDefault()
    ' Each editor starts at 0, so any parameter missing from FillByRow is queried as zero and its
    ' editor stays visible for the user to change.
    Me.textlngJobID.Text = "0"
    Me.textlngTypeID.Text = "0"
    Me.textlintVarNumber.Text = "0"

    If Not m_FillByRow Is Nothing Then

      Dim ParametersString As String

      ParametersString = "" 
      If (m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso (Not m_FillByRow.Item("lngJobID") Is System.DBNull.Value)) Then
        FormHelperClass.SetValue(Me.textlngJobID, CType(m_FillByRow.Item("lngJobID").ToString, String), m_FillByRow.Table.Columns("lngJobID").DataType)
        ' One parameter taken from the row is enough to trigger the automatic fill at Load.
        parameterSeted = True

        'Invisible 
        Me.textlngJobID.Visible = False
        'Invisible 
        Me.label1lngJobID.Visible = False

        ' Each value is added with a leading comma and a trailing space. For example, lngJobID 12
        ' and lintVarNumber 3 give ",12 ,3 ", and Substring(1) below turns that into "12 ,3 ".
        ParametersString &= "," & CType(m_FillByRow.Item("lngJobID").ToString, String) & " "
      End If
      If (m_FillByRow.Table.Columns.Contains("lngTypeID") AndAlso (Not m_FillByRow.Item("lngTypeID") Is System.DBNull.Value)) Then
        FormHelperClass.SetValue(Me.textlngTypeID, CType(m_FillByRow.Item("lngTypeID").ToString, String), m_FillByRow.Table.Columns("lngTypeID").DataType)
        parameterSeted = True

        'Invisible 
        Me.textlngTypeID.Visible = False
        'Invisible 
        Me.label1lngTypeID.Visible = False

        ParametersString &= "," & CType(m_FillByRow.Item("lngTypeID").ToString, String) & " "
      End If
      If (m_FillByRow.Table.Columns.Contains("lintVarNumber") AndAlso (Not m_FillByRow.Item("lintVarNumber") Is System.DBNull.Value)) Then
        FormHelperClass.SetValue(Me.textlintVarNumber, CType(m_FillByRow.Item("lintVarNumber").ToString, String), m_FillByRow.Table.Columns("lintVarNumber").DataType)
        parameterSeted = True

        'Invisible 
        Me.textlintVarNumber.Visible = False
        'Invisible 
        Me.label1lintVarNumber.Visible = False

        ParametersString &= "," & CType(m_FillByRow.Item("lintVarNumber").ToString, String) & " "
      End If
      ' ParametersString is non-empty whenever parameterSeted is True here, so Substring(1) has at
      ' least the leading comma to drop.
      If parameterSeted = True Then
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
          Me.Text = Deklarit.Resources.Resources.Select & "avwVariationSummaryGetID " & Deklarit.Resources.Resources.For & " " & ParametersString.Substring(1)
        Else
          Me.Text = Deklarit.Resources.Resources.Workwith & "avwVariationSummaryGetID " & Deklarit.Resources.Resources.For & " " & ParametersString.Substring(1)
        End If
      End If
    End If

  End Sub

  ''' <summary>
  ''' Routes a double-click in Select mode through SelectHandler, so it goes through the same
  ''' Active-status check.
  ''' </summary>
  Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Me.SelectHandler(sender, e)
  End Sub


  Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

    Try

      ' Parsing uses the current culture. Only Deklarit.Exception is caught below, so a parse
      ' exception from any of these three lines reaches the caller.
      userControlDataGridavwVariationSummaryGetID.ParameterlngJobID = Long.Parse(Me.textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

      userControlDataGridavwVariationSummaryGetID.ParameterlngTypeID = Long.Parse(Me.textlngTypeID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

      userControlDataGridavwVariationSummaryGetID.ParameterlintVarNumber = Integer.Parse(Me.textlintVarNumber.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

      ' Fill reads the three parameters assigned just above, so they must be set first.
      userControlDataGridavwVariationSummaryGetID.Fill()

      ' The work item's concrete type depends on the mode. The cast throws InvalidCastException if
      ' the controller's work item is not the type that matches m_WorkWithMode.
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aVariationsSummarySelectionListWorkItem).DataSet = _
            Me.userControlDataGridavwVariationSummaryGetID.DataView.Table.DataSet
      Else
        CType(m_Controller.WorkItem, NetAdvantage.WorkItems.avwVariationSummaryGetIDWorkWithWorkItem).DataSet = _
            Me.userControlDataGridavwVariationSummaryGetID.DataView.Table.DataSet
      End If

    Catch ex As Deklarit.Exception
      ' Errors raised by Deklarit during the fill are shown to the user rather than rethrown.
      ShowMessage(ex.Message)
    End Try

  End Sub

  Private Sub ShowMessage(ByVal msg As String)
    System.Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub


#Region "Numerical fields"

  Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
    Dim txtEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    txtEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
    ' Selecting all text on entry means typed digits replace the current number instead of being
    ' added to it.
    txtEditor.SelectAll()
  End Sub

#End Region

#Region " Data Methods "

  ''' <summary>
  ''' Builds a row shaped like GetParameterDataTable from the editors, using the same
  ''' culture-sensitive parsing as FillData.
  ''' </summary>
  Private Function GetParameterRow() As DataRow
    Dim row As DataRow
    Dim dt As DataTable = GetParameterDataTable()

    row = dt.NewRow
    row("lngJobID") = Long.Parse(Me.textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
    row("lngTypeID") = Long.Parse(Me.textlngTypeID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
    row("lintVarNumber") = Integer.Parse(Me.textlintVarNumber.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
    Return row

  End Function

  ''' <summary>
  ''' Shared, so callers can build a parameter table without an instance. Its column names and types
  ''' match the columns LoadDefault looks for in FillByRow.
  ''' </summary>
  Public Shared Function GetParameterDataTable() As DataTable
    Dim col As DataColumn
    Dim dt As New DataTable("Parameters")

    col = New DataColumn("lngJobID", GetType(Long))
    dt.Columns.Add(col)

    col = New DataColumn("lngTypeID", GetType(Long))
    dt.Columns.Add(col)

    col = New DataColumn("lintVarNumber", GetType(Integer))
    dt.Columns.Add(col)

    Return dt
  End Function

#End Region

#Region " DataGrid Operations "
  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
  End Sub

  Private Sub DefaultAction()

  End Sub

  Private Sub DataGrid_SetFocus()
    ' Activates the first row only when the grid has at least one row.
    If (Me.userControlDataGridavwVariationSummaryGetID.DataGrid.Rows.Count > 0) AndAlso (Not Me.userControlDataGridavwVariationSummaryGetID.DataGrid.Rows(0) Is Nothing) Then
      Me.userControlDataGridavwVariationSummaryGetID.DataGrid.Rows(0).Activate()
    End If
  End Sub

#End Region


#Region " Commands Handlers "

  Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
    Me.FillData()
  End Sub

  ''' <summary>
  ''' Saves FillByPage, turns it off so FillData loads every row instead of one page, then restores
  ''' the saved value.
  ''' </summary>
  <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      Dim ActualValue As Boolean = userControlDataGridavwVariationSummaryGetID.DataGrid.FillByPage
      userControlDataGridavwVariationSummaryGetID.DataGrid.FillByPage = False
      FillData()
      userControlDataGridavwVariationSummaryGetID.DataGrid.FillByPage = ActualValue
    End If
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      Me.FillData()
    End If
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      ' The Using blocks dispose of the dialog and the exporter once the export is done.
      Using sdExcel As New SaveFileDialog
      sdExcel.DefaultExt = "xls"
      sdExcel.Filter = "Excel file (*.xls)|*.xls"
      If sdExcel.ShowDialog = DialogResult.OK Then
        Using ultraExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        ultraExcelExporter.Export(userControlDataGridavwVariationSummaryGetID.DataGrid, sdExcel.FileName)
        End Using
        ' Opens the exported file with the application the shell has associated with .xls, after
        ' the exporter has been disposed.
        System.Diagnostics.Process.Start(sdExcel.FileName)
      End If
      End Using
    End If
  End Sub

  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    ' The preview document is attached on first use and reused afterwards; this setup runs even
    ' when the work item is not Active.
    If IsNothing(ultraPrintPreviewDialog1.Document) Then
      ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
      ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
      ultraPrintPreviewDialog1.Document.DocumentName = ""
      ultraPrintPreviewDialog1.Text = ""
    End If
    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      ultraPrintPreviewDialog1.ShowDialog(Me)
    End If
  End Sub


  <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
      ' CurrentDataRow can be Nothing, so SelectedRow may stay Nothing while the parent form still
      ' closes with OK.
      m_RowSelected = Me.CurrentDataRow
      Me.ParentForm.DialogResult = DialogResult.OK
    End If
  End Sub

  Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
    If Me.CurrentDataRow Is Nothing Then Exit Sub
  End Sub

  Private Function InValidState() As Boolean
    Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
  End Function

  Private ReadOnly Property CurrentDataRow() As DataRow
    Get
      ' A CurrentRowIndex of -1 means the grid has no current row. Any other index is used as a
      ' position in the DataView.
      If Me.userControlDataGridavwVariationSummaryGetID.DataGrid.CurrentRowIndex = -1 Then
        Return Nothing
      Else
        Return Me.userControlDataGridavwVariationSummaryGetID.DataView(Me.userControlDataGridavwVariationSummaryGetID.DataGrid.CurrentRowIndex).Row
      End If
    End Get
  End Property

#End Region

  ''' <summary>
  ''' Only LoadDefault assigns this flag, and only to True; Load reads it to decide whether to fill
  ''' right away.
  ''' </summary>
  Private parameterSeted As Boolean

End Class
End Namespace
