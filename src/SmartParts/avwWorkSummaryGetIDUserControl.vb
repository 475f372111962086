' Shows the avwWorkSummaryGetID results in an UltraGrid filtered by two Long parameters, lngJobID
' and lngTypeID, and acts as either a selection list or a work-with view depending on
' WorkWithMode. The host sets WorkWithMode and FillByRow before the control loads. The Load
' handler then runs LoadDefault, which copies any non-null parameter values from FillByRow into
' hidden editors, and fills the grid at once if any value was found. FillData parses the editor
' values, fills the grid and hands the resulting DataSet to the controller's work item, cast to
' the selection or work-with type for the current mode. The command handlers act only while that
' work item is Active.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.BuilderStrategies


Namespace SmartParts


  <SmartPart()> _
     Partial Public Class avwWorkSummaryGetIDUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    Private smartPartInfo1 As SmartPartInfo
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
      ''' <summary>
      ''' Row chosen by SelectHandler and exposed through SelectedRow; it stays Nothing until a
      ''' select runs while the work item is Active.
      ''' </summary>
      Private m_RowSelected As DataRow
    Private m_FillByMethod As String
    ''' <summary>
    ''' Parameter row supplied by the host; LoadDefault reads only its lngJobID and lngTypeID
    ''' columns, and only when they exist and are not DBNull.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.aWorkSummaryController
    ''' <summary>
    ''' Set True by LoadDefault when at least one parameter came from FillByRow; the Load handler
    ''' uses it to decide whether to fill the grid without user input.
    ''' </summary>
    Private parameterSeted As Boolean

    ''' <summary>
    ''' Builds the smart part info from resource strings, registers it with the provider that
    ''' GetSmartPartInfo delegates to, hooks row activation and localizes the parameter labels.
    ''' </summary>
    Public Sub New()
      MyBase.New()
      components = Nothing

      m_FillByMethod = ""
      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call
      smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwWorkSummaryGetIDDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwWorkSummaryGetIDDescription)
      infoProvider = New SmartPartInfoProvider()
      infoProvider.Items.Add(smartPartInfo1)
      AddHandler userControlDataGridavwWorkSummaryGetID.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
     Localize()
   End Sub

   Private Sub Localize()
      Me.label1lngJobID.Text = StringResources.avwWorkSummaryGetIDlngJobIDParameter
      Me.label1lngTypeID.Text = StringResources.avwWorkSummaryGetIDlngTypeIDParameter
   End Sub

   ''' <summary>
   ''' Delegates to infoProvider, which holds smartPartInfo1, so title changes made later by
   ''' SetSmartPartInfoInformation are what the workspace sees.
   ''' </summary>
   Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
      Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
   End Function

    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aWorkSummaryController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aWorkSummaryController)
            Me.m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after ObjectBuilder has built the control, so Controller has already been injected
    ''' through CreateNew; it registers a selected-rows provider over the grid in the controller's
    ''' work item services.
    ''' </summary>
    <OnBuiltUp()> _
Public Sub AddSelectedRowProviderService()
        ' Add ISelectedRowsProvider for UltraGrid
        Dim service As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwWorkSummaryGetIDDataSet)(Me.userControlDataGridavwWorkSummaryGetID.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
    End Sub

    ''' <summary>
    ''' Setting the mode also retitles the smart part, and the Load handler reads it to pick the
    ''' double-click handler, so it must be set before the control loads.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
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
            SetSmartPartInfoInformation()
         End Set
      End Property

      Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
         Get
            Return m_RowSelected
         End Get
      End Property

      ''' <summary>
      ''' Produces the resource word for Select or Workwith followed by "aWorkSummary "; the
      ''' description copies the title, and ShowMessage uses it as its caption.
      ''' </summary>
      Private Sub SetSmartPartInfoInformation()
         If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aWorkSummary ", Deklarit.Resources.Resources.Select)
         Else
            smartPartInfo1.Title = String.Format("{0} aWorkSummary ", Deklarit.Resources.Resources.Workwith)
         End If
         smartPartInfo1.Description = smartPartInfo1.Title
      End Sub

    Private Sub avwWorkSummaryGetIDUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
      ' In Select mode a double-clicked row is selected exactly as the Select command would select
      ' it; other modes route double-clicks to DataGrid_DoubleClickRow.
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        AddHandler userControlDataGridavwWorkSummaryGetID.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
      Else
        ' Double Click Row Handler
        AddHandler userControlDataGridavwWorkSummaryGetID.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
      End If
      ' The grid is read-only (no delete, update or add-new), but the user can still filter rows,
      ' group by columns and sort on several columns from the headers.
      userControlDataGridavwWorkSummaryGetID.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False

      userControlDataGridavwWorkSummaryGetID.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False

      userControlDataGridavwWorkSummaryGetID.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

      userControlDataGridavwWorkSummaryGetID.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

      userControlDataGridavwWorkSummaryGetID.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

      userControlDataGridavwWorkSummaryGetID.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
      ' LoadDefault must run first because it sets parameterSeted; without caller-supplied
      ' parameters the grid stays empty until a fill command runs.
      LoadDefault()

      If Me.parameterSeted Then
        userControlDataGridavwWorkSummaryGetID.DataGrid.FillByPage = True
        FillData()
      End If

    End Sub

    Private Sub LoadDefault()
      ' Editors start at "0" so Long.Parse in FillData and GetParameterRow always has a numeric
      ' value, even when no FillByRow was given.
      textlngJobID.Text = "0"
      textlngTypeID.Text = "0"
      If Not m_FillByRow Is Nothing Then
        Dim parameters As String = ""
        ' The value is written with the column's own data type, and the editor and label are
        ' hidden because the caller has fixed this parameter.
        If m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso Not m_FillByRow("lngJobID") Is DBNull.Value Then
          FormHelperClass.SetValue(textlngJobID, m_FillByRow("lngJobID").ToString, m_FillByRow.Table.Columns("lngJobID").DataType)
          parameterSeted = True
          textlngJobID.Visible = False
          label1lngJobID.Visible = False
          ' Each value is appended as comma, value, space; for lngJobID 5 and lngTypeID 7 the
          ' string becomes ",5 ,7 " and Substring(1) later yields "5 ,7 ".
          parameters = parameters + "," + m_FillByRow("lngJobID").ToString + " "
        End If
        If m_FillByRow.Table.Columns.Contains("lngTypeID") AndAlso Not m_FillByRow("lngTypeID") Is DBNull.Value Then
          FormHelperClass.SetValue(textlngTypeID, m_FillByRow("lngTypeID").ToString, m_FillByRow.Table.Columns("lngTypeID").DataType)
          parameterSeted = True
          textlngTypeID.Visible = False
          label1lngTypeID.Visible = False
          parameters = parameters + "," + m_FillByRow("lngTypeID").ToString + " "
        End If
        ' Within a single load parameterSeted is True only after at least one append, so
        ' parameters is non-empty and Substring(1) cannot fail.
        If parameterSeted Then
          If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.Text = Deklarit.Resources.Resources.Select + _
                      "avwWorkSummaryGetID " + Deklarit.Resources.Resources.For + " " + parameters.Substring(1)
          Else
            Me.Text = Deklarit.Resources.Resources.Workwith + _
                      "avwWorkSummaryGetID " + Deklarit.Resources.Resources.For + " " + parameters.Substring(1)
          End If
        End If
      End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      SelectHandler(sender, e)
    End Sub


    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
      Try
        ' Values are parsed with the current culture; only Deklarit.Exception is caught and shown,
        ' so other exceptions, such as a FormatException from Long.Parse, propagate to the caller.
        userControlDataGridavwWorkSummaryGetID.ParameterlngJobID = Long.Parse(textlngJobID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
        userControlDataGridavwWorkSummaryGetID.ParameterlngTypeID = Long.Parse(textlngTypeID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)

        userControlDataGridavwWorkSummaryGetID.Fill()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
          ' The controller's work item must be of the type that matches the mode, or the cast
          ' throws InvalidCastException.
          CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aWorkSummarySelectionListWorkItem).DataSet = Me.userControlDataGridavwWorkSummaryGetID.DataView.Table.DataSet
        Else
          CType(m_Controller.WorkItem, NetAdvantage.WorkItems.avwWorkSummaryGetIDWorkWithWorkItem).DataSet = Me.userControlDataGridavwWorkSummaryGetID.DataView.Table.DataSet
        End If
      Catch ex As Deklarit.Exception
        ShowMessage(ex.Message)
      End Try
    End Sub
    Private Sub ShowMessage(ByVal msg As String)
      MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selects the whole editor text on entry so typing replaces the value; the sender must be an
    ''' UltraNumericEditor.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
      Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
      editor.SelectAll()
    End Sub

    ' Get the parameter row filled with controls values
    Private Function GetParameterRow() As DataRow
      ' The row comes from a fresh table built by GetParameterDataTable and is created with NewRow
      ' but never added to it, so it is detached.
      Dim dt As DataTable = GetParameterDataTable()
      Dim dr As DataRow = dt.NewRow
      dr("lngJobID") = Long.Parse(textlngJobID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
      dr("lngTypeID") = Long.Parse(textlngTypeID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
      Return dr
    End Function

    ' Get the parameter data table structure 
    Public Shared Function GetParameterDataTable() As DataTable
      Dim dataTable As New DataTable("Parameters")
      Dim dataColumn As DataColumn
      dataColumn = New DataColumn("lngJobID", GetType(Int64))
      dataTable.Columns.Add(dataColumn)
      dataColumn = New DataColumn("lngTypeID", GetType(Int64))
      dataTable.Columns.Add(dataColumn)
      Return dataTable
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub

    Private Sub DefaultAction()

    End Sub

    'Set the focus on the first row
    Private Sub DataGrid_SetFocus()
      ' Activates the first row only when the grid has at least one row.
      If userControlDataGridavwWorkSummaryGetID.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwWorkSummaryGetID.DataGrid.Rows(0) Is Nothing Then
        userControlDataGridavwWorkSummaryGetID.DataGrid.Rows(0).Activate()
      End If
    End Sub

    ''' <summary>
    ''' Event-signature wrapper so a component event can trigger a refill.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
      FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
  Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
      If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
        ' Paging is switched off so FillData loads the whole result, then the previous FillByPage
        ' value is put back.
        Dim bFillByPage As Boolean = userControlDataGridavwWorkSummaryGetID.DataGrid.FillByPage
        userControlDataGridavwWorkSummaryGetID.DataGrid.FillByPage = False
        FillData()
        userControlDataGridavwWorkSummaryGetID.DataGrid.FillByPage = bFillByPage
      End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
      If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
        FillData()
      End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
     Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
      If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
         ' The grid is exported to the chosen .xls file, and Process.Start opens it with the
         ' shell's default program for that extension.
         Using dlg As New SaveFileDialog
         dlg.DefaultExt = "xls"
         dlg.Filter = "Excel file (*.xls)|*.xls"
         If dlg.ShowDialog() = DialogResult.OK Then
            Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            exporter.Export(userControlDataGridavwWorkSummaryGetID.DataGrid, dlg.FileName)
            End Using
            System.Diagnostics.Process.Start(dlg.FileName)
         End If
         End Using
      End If
    End Sub

    <LocalCommandHandler("Print")> _
     Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
         ' The preview dialog is wired to the grid print document on first use; this setup runs
         ' even when the work item is not Active, but the dialog is shown only when it is.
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

      <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
         If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' CurrentDataRow may be Nothing when no row is current; setting DialogResult on the
            ' parent form closes it when shown modally, and the control must be hosted in a form.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
         End If
      End Sub

      Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
         If CurrentDataRow IsNot Nothing Then
         End If
      End Sub

      ''' <summary>
      ''' True only when the work item is Active and the grid has a current row.
      ''' </summary>
      Private Function InValidState() As Boolean
         Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
      End Function

      Private ReadOnly Property CurrentDataRow() As DataRow
         Get
            ' A CurrentRowIndex of -1 means no current row; otherwise the index is used to look up
            ' the row in the bound DataView.
            If userControlDataGridavwWorkSummaryGetID.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return userControlDataGridavwWorkSummaryGetID.DataView(userControlDataGridavwWorkSummaryGetID.DataGrid.CurrentRowIndex).Row
         End Get
      End Property

   End Class


End Namespace
