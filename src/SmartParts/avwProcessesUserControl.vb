' Shows avwProcesses rows in an Infragistics grid, filtered by one strDescription value, either
' for browsing (work-with) or for picking a row (Select). The host sets WorkWithMode and FillByRow
' before the control loads. The load routine then wires the grid's double-click according to the
' mode, makes the grid read-only, and copies strDescription from FillByRow into a hidden filter
' box. It fills the grid on its own only when that value was supplied. FillData passes the filter
' to the grid control, fills it, and hands the resulting DataSet to the controller's work item,
' whose expected type depends on the mode; the command handlers act only while that work item is
' active.
#Region "Namespaces"
Imports System.ComponentModel

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.ComponentModel
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services



Imports ValtatiaGeneric
Imports Deklarit.Resources
Imports Deklarit.Win.Helper
Imports DeKlarit.Library
Imports DeKlarit.Library.Common

Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

#End Region

Namespace SmartParts
<SmartPart()>
Public Class avwProcessesUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView

#Region "Attributes and Propierties"
    ''' <summary>
    ''' Holds the one SmartPartInfo built in the constructor, and GetSmartPartInfo answers every
    ''' request through it; smartPartInfo1 is the same object that SetSmartPartInfoInformation later
    ''' retitles.
    ''' </summary>
    Private infoProvider As SmartPartInfoProvider
    ''' <summary>
    ''' Injected controller whose WorkItem supplies the Active status checked by the commands and
    ''' receives the filled DataSet, so it must be set before any command or fill runs.
    ''' </summary>
    Private m_Controller As aProcessesController
    ''' <summary>
    ''' True only when LoadDefault found a non-null strDescription in FillByRow; the load routine
    ''' then fills the grid without waiting for a command.
    ''' </summary>
    Private parameterSeted As Boolean
    Public Sub New()
        MyBase.New()
        'Llamada necesaria para el diseñador.
        Me.InitializeComponent()
        ' Initial caption only; assigning WorkWithMode or FillByRow replaces it through
        ' SetSmartPartInfoInformation.
        smartPartInfo1 = New SmartPartInfo(Resources.Providerfor + " " + StringResources.avwProcessesDescription, Resources.WorkWithTitle + " " + StringResources.avwProcessesDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        AddHandler userControlDataGridavwProcesses.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
        Localize()
    End Sub
#End Region

#Region "Localizable Properties"

    Private Sub Localize()
        label1strDescription.Text = StringResources.avwProcessesstrDescriptionParameter
    End Sub
#End Region

#Region "ISmartPartInfoProvider"
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region

#Region "Dependency Properties"
    ''' <summary>
    ''' CreateNew makes ObjectBuilder build a fresh controller and assign it through this setter
    ''' while the control is being built up.
    ''' </summary>
    <CreateNew()> _
     Public Property Controller() As aProcessesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Controller As aProcessesController)
            m_Controller = Controller
        End Set
    End Property
#End Region

#Region "IFilteredView Members"
    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here; registering the grid as
    ''' the work item's ISelectedRowsProviderService lets other parts of the work item read the
    ''' grid's selected rows.
    ''' </summary>
    <OnBuiltUp()> _
      Public Sub AddSelectedRowProviderService()
        Dim selectedRowsProvider As New UltraGridSelectedRowsProviderService(Of avwProcessesDataSet)(userControlDataGridavwProcesses.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProvider)
    End Sub

    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Mode must be assigned before the control loads, because the load routine, LoadDefault and
    ''' FillData all branch on it; each assignment also rewrites the smart part title.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Private m_RowSelected As DataRow

    Private m_FillByMethod As String = ""

    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' The row supplies the filter value: a strDescription column holding a non-null value becomes
    ''' the grid parameter and hides the filter box.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until SelectHandler runs while the work item is active, and even then it is
    ''' Nothing when the grid has no current row.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region

#Region "Initialization And Load"
    ''' <summary>
    ''' The title is the Select or Workwith resource string followed by " aProcesses "; the
    ''' description copies it so ShowMessage can use it as the message box caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aProcesses ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aProcesses ", Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub
    ''' <summary>
    ''' The handler is chosen by the mode at load time, so a mode change after load does not rewire
    ''' the double-click.
    ''' </summary>
    Private Sub avwProcessesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' In Select mode, a double-click on a row selects the current row. Other modes
        ' hook DoubleClickRow instead.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            'Evento agregado a la Grilla
            AddHandler userControlDataGridavwProcesses.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridavwProcesses.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        'Desabilitamos los cambios en la grilla

        userControlDataGridavwProcesses.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        ' Editing, deleting and adding rows are disabled, so the grid is only for viewing,
        ' filtering, grouping and sorting.
        userControlDataGridavwProcesses.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwProcesses.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridavwProcesses.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridavwProcesses.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridavwProcesses.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' LoadDefault must run first so the filter box already holds the FillByRow value when
        ' FillData reads it.
        LoadDefault()
        If parameterSeted Then
            ' Paged filling is switched on for the automatic fill; FillAll turns it off for one
            ' fill and then restores this setting.
            userControlDataGridavwProcesses.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub
    Private Sub LoadDefault()

        ' Clearing first means a missing or null FillByRow value leaves an empty filter rather
        ' than an old one.
        Me.textstrDescription.Text = ""

        If Not m_FillByRow Is Nothing Then
            Dim title As String = String.Empty

            ' Both the column check and the DBNull check are needed; a row without the column, or
            ' holding DBNull there, leaves parameterSeted False and the filter controls visible.
            If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso m_FillByRow("strDescription") IsNot System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrDescription, m_FillByRow("strDescription").ToString(), m_FillByRow.Table.Columns("strDescription").DataType)
                parameterSeted = True
                Me.textstrDescription.Visible = False
                Me.label1strDescription.Visible = False
                ' Each value is added with a leading comma, for example "Payroll" gives ",Payroll
                ' ", and Substring(1) below strips that comma to leave "Payroll ".
                title += "," + m_FillByRow("strDescription").ToString() + " "
            End If

            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' Runs only when a value was added, so title is never empty here and
                    ' Substring(1) cannot fail.
                    Me.Text = Resources.Select + "avwProcesses " + Resources.For + " " + title.Substring(1)
                Else
                    Me.Text = Resources.Workwith + "avwProcesses " + Resources.For + " " + title.Substring(1)
                End If
            End If
        End If

    End Sub
#End Region

#Region "Select Methods"

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'Evento agregado al click de la grilla
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' The filter box text goes to the grid control before Fill, so a fill always uses whatever the
    ''' box holds at that moment.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            userControlDataGridavwProcesses.ParameterstrDescription = textstrDescription.Text

            userControlDataGridavwProcesses.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item must be an aProcessesSelectionListWorkItem in Select mode and an
                ' avwProcessesWorkWithWorkItem otherwise, or this cast throws.
                CType(m_Controller.WorkItem, aProcessesSelectionListWorkItem).DataSet = userControlDataGridavwProcesses.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, avwProcessesWorkWithWorkItem).DataSet = userControlDataGridavwProcesses.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try


    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selecting all the text on entry means typing replaces the whole number instead of inserting
    ''' into it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim c As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        c.SelectAll()
    End Sub

    ''' <summary>
    ''' Returns a detached row shaped by GetParameterDataTable and filled from the filter box; the
    ''' row is never added to its table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim parameterTable As DataTable = GetParameterDataTable()
        Dim parameterRow As DataRow = parameterTable.NewRow
        parameterRow("strDescription") = Me.textstrDescription.Text
        Return parameterRow
    End Function

    ''' <summary>
    ''' Shared, so callers can get the parameter schema without an instance; its single string
    ''' column, strDescription, is the same name LoadDefault reads from FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim parameterTable As DataTable
        parameterTable = New DataTable("Parameters")
        Dim strDescriptionColumn As DataColumn

        strDescriptionColumn = New DataColumn("strDescription", GetType(String))
        parameterTable.Columns.Add(strDescriptionColumn)

        Return parameterTable
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has at least one row; an empty grid is left
        ' unchanged.
        If userControlDataGridavwProcesses.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwProcesses.DataGrid.Rows.Item(0) Is Nothing Then
            userControlDataGridavwProcesses.DataGrid.Rows.Item(0).Activate()
        End If
    End Sub

#End Region

#Region "Command Handlers"

    ''' <summary>
    ''' Refills the grid with the current filter, using the component event handler signature.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
     Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Saves FillByPage, turns it off so this fill is not paged, then restores the saved value,
        ' so later refreshes page as before.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fill As Boolean = userControlDataGridavwProcesses.DataGrid.FillByPage
            userControlDataGridavwProcesses.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwProcesses.DataGrid.FillByPage = fill
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
   Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ' Cancelling the dialog exports nothing; on OK the grid is exported to the chosen
            ' file, and Process.Start opens it with the program the shell associates with .xls.
            Using sf As New SaveFileDialog
            sf.DefaultExt = "xls"
            sf.Filter = "Excel file (*.xls)|*.xls"

            If sf.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using excelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExporter.Export(userControlDataGridavwProcesses.DataGrid, sf.FileName)
                End Using

                Process.Start(sf.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
   Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The preview document is set up on the first print request only; it happens before the
        ' status check, so it is also set up while the work item is inactive.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    <LocalCommandHandler("Select")> _
  Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting DialogResult to OK closes the parent form when it is shown modally, and the
        ' caller then reads SelectedRow; the control needs a parent form for this.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

#Region "Events and properties"

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If CurrentDataRow Is Nothing Then Exit Sub
    End Sub

    ''' <summary>
    ''' True only when the work item is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

    ''' <summary>
    ''' Treats the grid's CurrentRowIndex as a position in the control's DataView; -1 means no
    ''' current row and gives Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridavwProcesses.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridavwProcesses.DataView.Item(userControlDataGridavwProcesses.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region


End Class
End Namespace
