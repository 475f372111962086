' A reusable grid view of order rows with three filter inputs (number, description, completion
' flag), used either to browse the rows or to pick one. The host sets WorkWithMode and FillByRow
' before the control loads. On load, the control wires the row double-click for the current mode,
' makes the grid read-only, copies any supplied filter values into the inputs and fills
' automatically when at least one was given. FillData passes the inputs to the grid control, fills
' it and hands the resulting DataSet to the controller's work item. Each command handler acts only
' while that work item is Active.
#Region " Option Statements "

Option Strict On
Option Explicit On

#End Region

#Region " Imports "
Imports System.Diagnostics
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
#End Region

Namespace SmartParts

<SmartPart()> _
Partial Public Class avwOrdersUserControl
  Inherits System.Windows.Forms.UserControl
  Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
  Implements IFilteredView

#Region " Constructors "

  Public Sub New()
    MyBase.New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    ' Title and description start as resource text plus the localized description;
    ' SetSmartPartInfoInformation overwrites both whenever WorkWithMode or FillByRow is set.
    smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & _
     StringResources.avwOrdersDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & _
     StringResources.avwOrdersDescription)
    infoProvider = New SmartPartInfoProvider()
    infoProvider.Items.Add(smartPartInfo1)

    AddHandler userControlDataGridavwOrders.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    Localize()
  End Sub

#End Region

  Private Sub Localize()
    label1strNumber.Text = StringResources.avwOrdersstrNumberParameter
    label1strDescription.Text = StringResources.avwOrdersstrDescriptionParameter
    label1blnComplete.Text = StringResources.avwOrdersblnCompleteParameter

  End Sub
  ''' <summary>
  ''' Delegates to infoProvider, which holds smartPartInfo1, so later title changes are what callers
  ''' receive.
  ''' </summary>
  Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
    Return infoProvider.GetSmartPartInfo(smartPartInfoType)
  End Function
#Region " Properties Region "

  'Controller
  Private m_Controller As NetAdvantage.Controllers.aOrdersController
  ''' <summary>
  ''' ObjectBuilder injects a new controller when the control is built; the command handlers,
  ''' FillData and AddSelectedRowProviderService dereference m_Controller without a null check.
  ''' </summary>
  <CreateNew()> _
  Public Property Controller() As NetAdvantage.Controllers.aOrdersController
    Get
      Return m_Controller
    End Get
    Set(ByVal Value As NetAdvantage.Controllers.aOrdersController)
      m_Controller = Value
    End Set
  End Property

#End Region

#Region " Builders "
  ''' <summary>
  ''' Runs after build-up, once m_Controller has been injected, and registers the grid's
  ''' selected-rows provider as the work item's ISelectedRowsProviderService.
  ''' </summary>
  <OnBuiltUpAttribute()> _
  Public Sub AddSelectedRowProviderService()
    Dim SelectedRowsProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwOrdersDataSet)(Me.userControlDataGridavwOrders.DataGrid)
    Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), SelectedRowsProvider)
  End Sub
#End Region

#Region " Private Variables Region "

  Private m_WorkWithMode As WorkWithMode
  Private m_RowSelected As DataRow
  Private m_FillByMethod As String = ""
  Private m_FillByRow As DataRow
#End Region

#Region " Implemented ISmartPartInfoProvider  And IWorkWith "
  Private smartPartInfo1 As SmartPartInfo
  Private infoProvider As SmartPartInfoProvider

  ''' <summary>
  ''' Set this before the control loads, because the load handler reads m_WorkWithMode to choose the
  ''' double-click handler, and FillData reads it to choose the work item type.
  ''' </summary>
  Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
    Set(ByVal Value As WorkWithMode)
      m_WorkWithMode = Value
      SetSmartPartInfoInformation()
    End Set
  End Property
  Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
    Set(ByVal Value As String)
      m_FillByMethod = Value
    End Set
  End Property


  ''' <summary>
  ''' LoadDefault reads this row at load time to fix the criteria, so it too must be set before the
  ''' control loads.
  ''' </summary>
  Public WriteOnly Property FillByRow() As System.Data.DataRow Implements IFilteredView.FillByRow
    Set(ByVal Value As System.Data.DataRow)
      m_FillByRow = Value
      SetSmartPartInfoInformation()
    End Set
  End Property

  Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements IFilteredView.SelectedRow
    Get
      Return m_RowSelected
    End Get
  End Property



  ''' <summary>
  ''' Select mode gets the Select prefix and every other mode gets Workwith; the description is kept
  ''' equal to the title, and ShowMessage uses it as its caption.
  ''' </summary>
  Private Sub SetSmartPartInfoInformation()
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      smartPartInfo1.Title = String.Format("{0} aOrders ", Deklarit.Resources.Resources.Select)
    Else
      smartPartInfo1.Title = String.Format("{0} aOrders ", Deklarit.Resources.Resources.Workwith)
    End If
    smartPartInfo1.Description = smartPartInfo1.Title
  End Sub
#End Region

#Region " Form Events "


  Private Sub avwOrdersUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' In Selection mode, a double-click on a row selects the current row and closes
    ' the parent form. Otherwise the row double-click handler does nothing.
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      AddHandler userControlDataGridavwOrders.DataGrid.DoubleClickRow, AddressOf Select_Click
    Else
      AddHandler userControlDataGridavwOrders.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
    End If

    ' The grid only displays data: deleting, editing and adding rows are off, while row filtering,
    ' group-by and multi-column header sorting stay available.
    Me.userControlDataGridavwOrders.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    Me.userControlDataGridavwOrders.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    Me.userControlDataGridavwOrders.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
    Me.userControlDataGridavwOrders.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    Me.userControlDataGridavwOrders.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    Me.userControlDataGridavwOrders.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

    ' LoadDefault must run first, since it is the only code that sets parameterSeted.
    LoadDefault()

    If parameterSeted Then
      ' Automatic fills use paging; FillAll switches paging off only for its own fill.
      userControlDataGridavwOrders.DataGrid.FillByPage = True
      FillData()
    End If
  End Sub
  ''' <summary>
  ''' Starts False and is only ever set to True, by LoadDefault, when FillByRow carries at least one
  ''' non-null strNumber, strDescription or blnComplete value.
  ''' </summary>
  Dim parameterSeted As Boolean
#End Region

#Region "LoadDefault"
  ''' <summary>
  ''' Clears both text boxes but not the checkbox. Each criterion present and non-null in FillByRow
  ''' is copied into its input using the column's type, its input and label are hidden so it cannot
  ''' be changed, and ",value " is added to criteriaValue. Example: strNumber "A1" and blnComplete
  ''' True give ",A1 ,True ", and Substring(1) drops the leading comma for the title.
  ''' </summary>
  Private Sub LoadDefault()
    Me.textstrNumber.Text = ""
    Me.textstrDescription.Text = ""
    If Not m_FillByRow Is Nothing Then
      Dim criteriaValue As String = ""
      If m_FillByRow.Table.Columns.Contains("strNumber") AndAlso Not m_FillByRow("strNumber") Is System.DBNull.Value Then
        FormHelperClass.SetValue(Me.textstrNumber, m_FillByRow("strNumber").ToString, m_FillByRow.Table.Columns("strNumber").DataType)
        parameterSeted = True
        Me.textstrNumber.Visible = False
        Me.label1strNumber.Visible = False
        criteriaValue += "," & m_FillByRow("strNumber").ToString() & " "
      End If
      If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not m_FillByRow("strDescription") Is System.DBNull.Value Then
        FormHelperClass.SetValue(Me.textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
        parameterSeted = True
        Me.textstrDescription.Visible = False
        Me.label1strDescription.Visible = False
        criteriaValue += "," & m_FillByRow("strDescription").ToString() & " "
      End If
      If m_FillByRow.Table.Columns.Contains("blnComplete") AndAlso Not m_FillByRow("blnComplete") Is System.DBNull.Value Then
        FormHelperClass.SetValue(Me.checkblnComplete, m_FillByRow("blnComplete").ToString, m_FillByRow.Table.Columns("blnComplete").DataType)
        parameterSeted = True
        Me.checkblnComplete.Visible = False
        Me.label1blnComplete.Visible = False
        criteriaValue += "," & m_FillByRow("blnComplete").ToString() & " "
      End If
      If parameterSeted Then
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
          Me.Text = Deklarit.Resources.Resources.Select & "avwOrders " & Deklarit.Resources.Resources.For & " " & criteriaValue.Substring(1)
        Else
          Me.Text = Deklarit.Resources.Resources.Workwith & "avwOrders " & Deklarit.Resources.Resources.For & " " & criteriaValue.Substring(1)
        End If
      End If
    End If
  End Sub

  Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    SelectHandler(sender, e)
  End Sub

#End Region

#Region " Data Management "
  ''' <summary>
  ''' Inputs are pushed before Fill so the query uses them. The work item is cast to the
  ''' selection-list type in Select mode and to the work-with type otherwise; a mismatched work item
  ''' raises InvalidCastException, which is not caught here.
  ''' </summary>
  Public Overridable Sub FillData() Implements IFilteredView.FillData
    Try
      userControlDataGridavwOrders.ParameterstrNumber = textstrNumber.Text
      userControlDataGridavwOrders.ParameterstrDescription = textstrDescription.Text
      userControlDataGridavwOrders.ParameterblnComplete = checkblnComplete.Checked


      userControlDataGridavwOrders.Fill()
      If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        CType(m_Controller.WorkItem, WorkItems.aOrdersSelectionListWorkItem).DataSet = userControlDataGridavwOrders.DataView.Table.DataSet
      Else
        CType(m_Controller.WorkItem, WorkItems.avwOrdersWorkWithWorkItem).DataSet = userControlDataGridavwOrders.DataView.Table.DataSet
      End If


    Catch ex As Deklarit.Exception
      ' Only Deklarit.Exception is turned into a message box; any other exception propagates to
      ' the caller.
      ShowMessage(ex.Message)
    End Try

  End Sub
  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

  ''' <summary>
  ''' Selects the editor's whole content on entry, so typing replaces the value.
  ''' </summary>
  Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim numeric As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    numeric = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
    numeric.SelectAll()
  End Sub
  ''' <summary>
  ''' Returns a row that is created but not added to its table, holding the current input values
  ''' under the same column names that LoadDefault looks for.
  ''' </summary>
  Private Function GetParameterRow() As DataRow
    Dim dt As DataTable = GetParameterDataTable()
    Dim row As DataRow = dt.NewRow
    row("strNumber") = textstrNumber.Text
    row("strDescription") = textstrDescription.Text
    row("blnComplete") = checkblnComplete.Checked
    Return row
  End Function

  ''' <summary>
  ''' Builds a new, unshared table on each call, with two String columns and one Boolean column.
  ''' </summary>
  Public Shared Function GetParameterDataTable() As DataTable
    Dim Parameters_Table As DataTable = New DataTable("Parameters")
    Dim Parameters_Column As DataColumn

    'Columns: strNumber
    Parameters_Column = New System.Data.DataColumn("strNumber", GetType(System.String))
    Parameters_Table.Columns.Add(Parameters_Column)

    'Columns: strDescription
    Parameters_Column = New System.Data.DataColumn("strDescription", GetType(System.String))
    Parameters_Table.Columns.Add(Parameters_Column)

    'Columns: blnComplete
    Parameters_Column = New System.Data.DataColumn("blnComplete", GetType(System.Boolean))
    Parameters_Table.Columns.Add(Parameters_Column)

    Return Parameters_Table
  End Function


#End Region

#Region "Form Methods"
  Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
  End Sub

  Private Sub DefaultAction()
  End Sub

  ''' <summary>
  ''' Activates the first row only when the grid has at least one row.
  ''' </summary>
  Private Sub DataGrid_SetFocus()
    If Me.userControlDataGridavwOrders.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwOrders.DataGrid.Rows(0) Is Nothing Then
      Me.userControlDataGridavwOrders.DataGrid.Rows(0).Activate()
    End If
  End Sub
#End Region

#Region " Command Handlers "
  ''' <summary>
  ''' Refills without the Active status check that the Refresh command applies.
  ''' </summary>
  Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
    Me.FillData()
  End Sub

  ''' <summary>
  ''' Paging is turned off so that every row is loaded, then the previous FillByPage value is
  ''' restored. FillData handles Deklarit.Exception itself, so the restore still runs in that case.
  ''' </summary>
  <LocalCommandHandler("FillAll")> _
 Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      Dim originalPage As Boolean = userControlDataGridavwOrders.DataGrid.FillByPage
      userControlDataGridavwOrders.DataGrid.FillByPage = False
      Me.FillData()
      userControlDataGridavwOrders.DataGrid.FillByPage = originalPage
    End If
  End Sub

  <LocalCommandHandler("Refresh")> _
 Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      Me.FillData()
    End If
  End Sub

  ''' <summary>
  ''' Nothing happens if the save dialog is cancelled; otherwise the grid is exported to the chosen
  ''' file, which is then opened through the shell's file association.
  ''' </summary>
  <LocalCommandHandler("ExportExcel")> _
 Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      Using dlg As New SaveFileDialog()
      dlg.DefaultExt = "xls"
      dlg.Filter = "Excel file (*.xls)|*.xls"
      If (dlg.ShowDialog() = DialogResult.OK) Then
        Using ultraExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        ultraExcelExporter.Export(userControlDataGridavwOrders.DataGrid, dlg.FileName)
        End Using
        Diagnostics.Process.Start(dlg.FileName)
      End If
      End Using
    End If
  End Sub

  ''' <summary>
  ''' The print document is attached on the first call regardless of status; only showing the
  ''' preview requires the work item to be Active.
  ''' </summary>
  <LocalCommandHandler("Print")> _
 Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
      Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
      Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
      Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
      Me.ultraPrintPreviewDialog1.Text = ""
    End If
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      Me.ultraPrintPreviewDialog1.ShowDialog(Me)
    End If

  End Sub

  ''' <summary>
  ''' Stores the current row, which is Nothing when no row is current, so that SelectedRow returns
  ''' it after the parent form's DialogResult becomes OK.
  ''' </summary>
  <LocalCommandHandler("Select")> _
 Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      m_RowSelected = CurrentDataRow
      Me.ParentForm.DialogResult = DialogResult.OK
    End If
  End Sub

#End Region

  Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
    If CurrentDataRow Is Nothing Then Exit Sub

  End Sub

#Region " Private Properties / Methods "

  ''' <summary>
  ''' True only when the work item is Active and a current row exists.
  ''' </summary>
  Private Function InValidState() As Boolean
    Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
  End Function
  ''' <summary>
  ''' A CurrentRowIndex of -1 means no current row. Any other value indexes the DataView, so the row
  ''' returned follows the view's order rather than the underlying table's.
  ''' </summary>
  Private ReadOnly Property CurrentDataRow() As DataRow
    Get
      If Me.userControlDataGridavwOrders.DataGrid.CurrentRowIndex = -1 Then
        Return Nothing
      Else
        Return Me.userControlDataGridavwOrders.DataView(Me.userControlDataGridavwOrders.DataGrid.CurrentRowIndex).Row
      End If
    End Get
  End Property


#End Region

End Class
End Namespace
