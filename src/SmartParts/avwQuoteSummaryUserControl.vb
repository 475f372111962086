' Shows a read-only grid of quote summary rows filtered by a single job id, either for browsing or
' for picking one row. The host sets WorkWithMode and FillByRow, and each setter retitles the
' smart part. avwQuoteSummaryUserControl_Load locks the grid against edits and calls LoadDefault,
' which copies the job id from FillByRow into a hidden editor. The grid is filled only when such a
' job id was found. FillData parses that editor into the grid's parameter, fills the grid and
' hands the resulting DataSet to the controller's work item. Toolbar commands act only while the
' work item is active, and Select records the current row for SelectedRow and closes the parent
' form with OK.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.Commanding
Imports Infragistics.Win.UltraWinGrid.ExcelExport


Namespace SmartParts
<SmartPart()> _
Partial Public Class avwQuoteSummaryUserControl
  Inherits UserControl
  Implements ISmartPartInfoProvider, IFilteredView

  '##############################################################################################################################################
  '##############################################################################################################################################
  ' Definicion de miembros
  '##############################################################################################################################################

#Region "Miembros"


  ' Member for work with mode 
  Private m_WorkWithMode As WorkWithMode
  ''' <summary>
  ''' Written only by SelectHandler and read through SelectedRow; it stays Nothing until a row has
  ''' been chosen.
  ''' </summary>
  Private m_RowSelected As DataRow
  Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
    Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
      m_WorkWithMode = Value
      ' Retitles at once, so the title always reflects the latest mode.
      SetSmartPartInfoInformation()
    End Set
  End Property


  Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
    Set(ByVal Value As String)
      m_FillByMethod = Value
    End Set
  End Property
  Private m_FillByMethod As String = ""

  ' Member for fill by row
  Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
    Set(ByVal Value As DataRow)
      m_FillByRow = Value
      SetSmartPartInfoInformation()
    End Set
  End Property
  Private m_FillByRow As DataRow


  ''' <summary>
  ''' Holds smartPartInfo1, which the constructor creates, so that GetSmartPartInfo can answer for
  ''' this view.
  ''' </summary>
  Private infoProvider As SmartPartInfoProvider

  Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
    Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
  End Function


  Private m_Controller As Controllers.aQuoteSummaryController
  ' Reference to the controller
  <CreateNew()> _
  Public Property Controller() As Controllers.aQuoteSummaryController
    Get
      Return m_Controller
    End Get
    Set(ByVal value As Controllers.aQuoteSummaryController)
      m_Controller = value
    End Set
  End Property

  ''' <summary>
  ''' Runs after the builder has built the control, when the CreateNew Controller is already
  ''' injected; it registers a selected-rows provider for this grid in the controller's work item,
  ''' so other components can read the grid selection.
  ''' </summary>
  <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
  Public Sub AddSelectedRowProviderService()
    Dim serviceProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwQuoteSummaryDataSet)(Me.userControlDataGridavwQuoteSummary.DataGrid)
    Me.Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), serviceProvider)
  End Sub

#End Region


  '##############################################################################################################################################
  '##############################################################################################################################################
  ' Fin de definicion de miembros
  '##############################################################################################################################################

  ' Constructor
  Public Sub New()
    InitializeComponent()

    ' Initial caption and description from resources; SetSmartPartInfoInformation replaces the
    ' title and description whenever the mode or fill row is set.
    Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwQuoteSummaryDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwQuoteSummaryDescription)
    Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
    Me.infoProvider.Items.Add(Me.smartPartInfo1)

    AddHandler Me.userControlDataGridavwQuoteSummary.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    Localize()
  End Sub


  Private Sub Localize()
    Me.label1lngJobID.Text = StringResources.avwQuoteSummarylngJobIDParameter
  End Sub

#Region "Propiedades"

  Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
    Get
      Return m_RowSelected
    End Get
  End Property

  Private Sub SetSmartPartInfoInformation()
    ' In Select mode the title is the resource Select text followed by " aQuoteSummary ";
    ' otherwise it uses the Workwith text. The description copies the title, and ShowMessage uses
    ' it as the message box caption.
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      Me.smartPartInfo1.Title = "" & Deklarit.Resources.Resources.Select & " " & "aQuoteSummary "
    Else
      Me.smartPartInfo1.Title = "" & Deklarit.Resources.Resources.Workwith & " " & "aQuoteSummary "
    End If
    Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
  End Sub

#End Region

  Private Sub avwQuoteSummaryUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    ' WorkWithMode must be set before Load, because the double-click wiring is chosen only here.
    ' In Selection mode, a double-click on a row selects the current row.
    If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      AddHandler Me.userControlDataGridavwQuoteSummary.DataGrid.DoubleClickRow, AddressOf Select_Click
    Else
      AddHandler Me.userControlDataGridavwQuoteSummary.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
    End If

    ' The grid is browse-only: delete, update and add-new are switched off, while row filtering,
    ' Outlook-style grouping and single-column header sorting stay available.
    Me.userControlDataGridavwQuoteSummary.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    Me.userControlDataGridavwQuoteSummary.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    Me.userControlDataGridavwQuoteSummary.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
    Me.userControlDataGridavwQuoteSummary.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    Me.userControlDataGridavwQuoteSummary.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
    Me.userControlDataGridavwQuoteSummary.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
    ' Must come before the parameterSeted check, because LoadDefault is the only place that sets
    ' that flag.
    LoadDefault()

    If Me.parameterSeted Then
      ' Paged filling is used for the automatic first load; FillAll turns it off temporarily.
      Me.userControlDataGridavwQuoteSummary.DataGrid.FillByPage = True
      FillData()
    End If

  End Sub

  Private Sub LoadDefault()

    ' Default job id when no usable FillByRow is supplied; in that case parameterSeted stays False
    ' and no automatic fill happens.
    Me.textlngJobID.Text = "0"

    Dim parameterText As String

    If m_FillByRow IsNot Nothing Then
      parameterText = ""
      ' The job id is taken only when the row has a lngJobID column and its value is not DBNull;
      ' otherwise the editor keeps "0" and stays visible.
      If (m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso m_FillByRow("lngJobID") IsNot DBNull.Value) Then
        FormHelperClass.SetValue(Me.textlngJobID, m_FillByRow("lngJobID").ToString, m_FillByRow.Table.Columns("lngJobID").DataType)
        Me.parameterSeted = True
        ' Hides the editor and its label, because the job id comes from the caller rather than the
        ' user.
        Me.textlngJobID.Visible = False
        Me.label1lngJobID.Visible = False
        ' Each value is prefixed with a comma so that Substring(1) can drop the first one; job 42
        ' gives ",42 ", which becomes "42 " in the caption.
        parameterText = parameterText + "," + m_FillByRow("lngJobID").ToString + " "
      End If
      If Me.parameterSeted Then
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
          Me.Text = Deklarit.Resources.Resources.Select + "avwQuoteSummary " + Deklarit.Resources.Resources.For + " " + parameterText.Substring(1)
        Else
          Me.Text = Deklarit.Resources.Resources.Workwith + "avwQuoteSummary " + Deklarit.Resources.Resources.For + " " + parameterText.Substring(1)
        End If
      End If
    End If


  End Sub

  ''' <summary>
  ''' Set True only by LoadDefault when FillByRow carries a job id; nothing resets it.
  ''' </summary>
  Private parameterSeted As Boolean

  'Handler the grid double click event
  Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
    ' Lets a double-click in Select mode behave exactly like the Select toolbar command.
    Me.SelectHandler(sender, e)
  End Sub

  Public Overridable Sub FillData() Implements IFilteredView.FillData

    Try
      ' Parsed with the current culture. Only Deklarit.Exception is caught below, so other
      ' exceptions, such as a parse failure, leave the method.
      Me.userControlDataGridavwQuoteSummary.ParameterlngJobID = Long.Parse(Me.textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

      Me.userControlDataGridavwQuoteSummary.Fill()

      If (Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
        ' The work item is expected to be the selection-list type in Select mode and the work-with
        ' type otherwise; CType throws InvalidCastException when it is not.
        CType(Me.Controller.WorkItem, WorkItems.aQuoteSummarySelectionListWorkItem).DataSet = Me.userControlDataGridavwQuoteSummary.DataView.Table.DataSet
      Else
        CType(Me.Controller.WorkItem, WorkItems.avwQuoteSummaryWorkWithWorkItem).DataSet = Me.userControlDataGridavwQuoteSummary.DataView.Table.DataSet
      End If

    Catch ex As Deklarit.Exception
      Me.ShowMessage(ex.Message)
    End Try

  End Sub

  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

  Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Selecting all text on entry means that typing replaces the whole number instead of inserting
    ' into it.
    Dim editor As UltraNumericEditor = DirectCast(sender, UltraNumericEditor)
    editor.SelectAll()
  End Sub

  Private Function GetParameterRow() As DataRow
    Dim parameterRow As DataRow
    Dim parametersDatatable As DataTable = GetParameterDataTable()
    ' The new row takes the parameter table's schema but is not added to that table; only lngJobID
    ' is filled in.
    parameterRow = parametersDatatable.NewRow
    parameterRow("lngJobID") = Long.Parse(Me.textlngJobID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
    Return parameterRow
  End Function

  Public Shared Function GetParameterDataTable() As DataTable
    ' The schema has a single Int64 column named lngJobID, which is the same column name
    ' LoadDefault looks for in FillByRow.
    Dim dataTable As DataTable = New DataTable("Parameters")
    '' lngJobID
    Dim lngJobIDColumn As DataColumn = New DataColumn("lngJobID", GetType(System.Int64))
    dataTable.Columns.Add(lngJobIDColumn)
    Return dataTable
  End Function


  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    ' Desactivamos esta funcionalidad porque es un work with
    ' Si necesitamos efectuar alguna accion con un doble click enganchar ese evento a este handler
  End Sub

  Private Sub DefaultAction()

  End Sub

  Private Sub DataGrid_SetFocus()
    ' Activates the first row only when the grid has at least one row.
    If Me.userControlDataGridavwQuoteSummary.DataGrid.Rows.Count > 0 AndAlso _
      Me.userControlDataGridavwQuoteSummary.DataGrid.Rows(0) IsNot Nothing Then
      Me.userControlDataGridavwQuoteSummary.DataGrid.Rows(0).Activate()
    End If
  End Sub

#Region "Refresco en la grid"

  ''' <summary>
  ''' Its signature fits a ComponentEventArgs event, so it can be subscribed to reload the grid with
  ''' the current job id.
  ''' </summary>
  Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
    Me.FillData()
  End Sub

#End Region

#Region "Manejadores de Botones de Toolbar"

  <LocalCommandHandler("FillAll")> _
  Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
    If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
      ' Saves the paging setting, fills every row with paging off, and then puts the saved setting
      ' back.
      Dim fillByPage As Boolean = Me.userControlDataGridavwQuoteSummary.DataGrid.FillByPage
      Me.userControlDataGridavwQuoteSummary.DataGrid.FillByPage = False
      Me.FillData()
      Me.userControlDataGridavwQuoteSummary.DataGrid.FillByPage = fillByPage
    End If
  End Sub

  <LocalCommandHandler("Refresh")> _
  Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
    If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
      Me.FillData()
    End If
  End Sub

  <LocalCommandHandler("ExportExcel")> _
  Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
    If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
      ' Both the dialog and the exporter are disposed by Using blocks, even when the user cancels.
      Using saveFile As New SaveFileDialog
      saveFile.DefaultExt = "xls"
      saveFile.Filter = "Excel file (*.xls)|*.xls"

      If saveFile.ShowDialog() = DialogResult.OK Then
        Using exp As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        exp.Export(Me.userControlDataGridavwQuoteSummary.DataGrid, saveFile.FileName)
        End Using
        ' Opens the exported file with whatever program the shell associates with .xls.
        Process.Start(saveFile.FileName)
      End If
      End Using
    End If
  End Sub

  <LocalCommandHandler("Print")> _
  Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
    ' The preview document is attached lazily on the first Print, and its names are blanked. This
    ' setup runs even when the work item is not active; only showing the preview is gated.
    If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
      Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
      Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
      Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
      Me.ultraPrintPreviewDialog1.Text = ""
    End If
    If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
      Me.ultraPrintPreviewDialog1.ShowDialog(Me)
    End If
  End Sub

  <LocalCommandHandler("Select")> _
  Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
    If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
      m_RowSelected = CurrentDataRow
      ' Setting DialogResult on a form shown modally closes it, which lets the caller read
      ' SelectedRow afterwards.
      ParentForm.DialogResult = DialogResult.OK
    End If
  End Sub
#End Region

#Region "Manejadores de grid"

  Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
    ' The check has no body, so activating a row currently has no effect.
    If Me.CurrentDataRow IsNot Nothing Then
    End If
  End Sub
#End Region

#Region "Estado valido"

  Private Function InValidState() As Boolean
    ' True only when the work item is active and the grid has a current row.
    Return (Me.Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
     Me.CurrentDataRow IsNot Nothing)
  End Function

#End Region

#Region "Propiedades"

  Private ReadOnly Property CurrentDataRow() As DataRow
    Get
      ' An index of -1 means there is no current row. Any other index is used directly on the
      ' DataView, which assumes that the grid and DataView orders match.
      If Me.userControlDataGridavwQuoteSummary.DataGrid.CurrentRowIndex = -1 Then
        Return Nothing
      End If
      Return Me.userControlDataGridavwQuoteSummary.DataView(Me.userControlDataGridavwQuoteSummary.DataGrid.CurrentRowIndex).Row
    End Get
  End Property

#End Region
End Class
End Namespace
