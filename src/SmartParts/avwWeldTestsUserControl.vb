' Shows weld test rows in a read-only grid, filtered by a weld id and a test id, either as a
' work-with list or as a selection list depending on WorkWithMode. The host sets WorkWithMode and
' FillByRow before the load routine runs. LoadDefault copies any non-null filter values into
' hidden editors, and only then is the grid filled. FillData parses both editors as Long, fills
' the grid and hands the resulting DataSet to the controller's work item, whose concrete type
' depends on the mode. Controller commands act only while that work item is Active, and Select
' stores the current row and closes the parent dialog with OK.
Imports System.Globalization
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports ValtatiaGeneric
Imports Infragistics.Win

Namespace SmartParts
<SmartPart()> _
Partial Public Class avwWeldTestsUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements IFilteredView

    ''' <summary>
    ''' Registers a single SmartPartInfo with the provider so GetSmartPartInfo can answer for it.
    ''' Its initial title and description come from resources and are later replaced by
    ''' SetSmartPartInfoInformation whenever WorkWithMode or FillByRow is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        ' smart part information
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwWeldTestsDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwWeldTestsDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        ' The subscribed handler only checks CurrentDataRow and has an empty body, so row
        ' activation has no visible effect here.
        AddHandler Me.userControlDataGridavwWeldTests.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        'inserimento delle risorse localizzate
        Localize()
    End Sub

    ''' <summary>
    ''' Replaces the designer label texts with localized resource strings for the two filter
    ''' parameters.
    ''' </summary>
    Private Sub Localize()
        Me.label1lngWeldID.Text = StringResources.avwWeldTestslngWeldIDParameter
        Me.label1lngTestID.Text = StringResources.avwWeldTestslngTestIDParameter
    End Sub

#Region "ISmartPartInfoProvider Members"

    ''' <summary>
    ''' Delegates to the provider that holds the info object built in the constructor.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region "Controller Property and Private Variables"

    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Row chosen by SelectHandler and exposed through SelectedRow; stays Nothing until a selection
    ''' is made.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Row supplying fixed filter values; may be Nothing, in which case LoadDefault leaves both
    ''' editors at "0" and visible.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private smartPartInfo1 As SmartPartInfo
    Private infoProvider As SmartPartInfoProvider

    ''' <summary>
    ''' CreateNew makes ObjectBuilder inject a new controller when the control is built, so
    ''' Controller and its WorkItem are available to the OnBuiltUp method and to command handlers.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aWeldTestsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aWeldTestsController)
            m_Controller = Value
        End Set
    End Property
    Private m_Controller As aWeldTestsController


#End Region

#Region "Selected Row Provider For FilterBy"

    ''' <summary>
    ''' Aggiunge il Service alla collection Services degli Items del WorkItem
    ''' </summary>
    ''' <remarks></remarks>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' Wraps the grid so other parts of the work item can read its selected rows as
        ' avwWeldTestsDataSet rows. This relies on m_Controller already being injected, which
        ' build-up order guarantees for OnBuiltUp.
        Dim rowProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of avwWeldTestsDataSet)(Me.userControlDataGridavwWeldTests.DataGrid)
        ' Registered under the interface type, so consumers look it up by
        ' ISelectedRowsProviderService rather than by the concrete class.
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), rowProviderService)
    End Sub

#End Region

#Region "Public Set Property For Controller"

    ''' <summary>
    ''' Must be set before the load routine, because the double-click handler is chosen from this
    ''' value only once, at load time.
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

    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Nothing until a Select command runs while the work item is Active.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' In Select mode the title becomes the Select resource followed by " aWeldTests "; otherwise
    ''' it uses the Workwith resource. The description is copied from the title, which makes it the
    ''' caption of ShowMessage boxes.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aWeldTests ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aWeldTests ", Deklarit.Resources.Resources.Workwith)
        End If
        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

#End Region

#Region "Form Behavior"

    ''' <summary>
    ''' In Select mode a double-click on a row acts as the Select command; otherwise it goes to the
    ''' empty DataGrid_DoubleClickRow. The grid is made read-only, while row filtering and group-by
    ''' stay allowed.
    ''' </summary>
    Private Sub avwWeldTestsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'gestione delle proprietà della griglia
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwWeldTests.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridavwWeldTests.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        Me.userControlDataGridavwWeldTests.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWeldTests.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWeldTests.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwWeldTests.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwWeldTests.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        'Disabilitare anche l'ordinamento : impostato per tutte le colonne di tipo datetime (per le altre la gestione è integrata nel componente XDev)
        Me.userControlDataGridavwWeldTests.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        'Caricamento di default della form
        LoadDefault()

        ' Without any filter value taken from FillByRow, the grid is left empty until a Refresh or
        ' FillAll command.
        If parameterSeted Then
            'Caricamento della griglia
            Me.userControlDataGridavwWeldTests.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    'carica i parametri di default specificati nell'XDev
    Private Sub LoadDefault()
        ' Defaults of "0" keep Long.Parse in FillData and GetParameterRow from failing when no
        ' filter row was supplied.
        Me.textlngWeldID.Text = "0"
        Me.textlngTestID.Text = "0"
        If Not m_FillByRow Is Nothing Then
            Dim FilterInfo As String = ""
            ' A value is used only if the column exists and is not DBNull; it is written with the
            ' column's own data type. The editor and label are then hidden, since the caller fixed
            ' that value.
            If m_FillByRow.Table.Columns.Contains("lngWeldID") AndAlso Not m_FillByRow.Item("lngWeldID") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textlngWeldID, m_FillByRow.Item("lngWeldID").ToString, m_FillByRow.Table.Columns("lngWeldID").DataType)
                parameterSeted = True
                Me.textlngWeldID.Visible = False
                Me.label1lngWeldID.Visible = False
                ' Each accepted value is appended as ",value ", and Substring(1) later drops the
                ' leading comma. For weld 12 and test 5 this gives ",12 ,5 ", shown as "12 ,5 ".
                FilterInfo += "," + m_FillByRow.Item("lngWeldID").ToString + " "
            End If
            If m_FillByRow.Table.Columns.Contains("lngTestID") AndAlso Not m_FillByRow.Item("lngTestID") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textlngTestID, m_FillByRow.Item("lngTestID").ToString, m_FillByRow.Table.Columns("lngTestID").DataType)
                parameterSeted = True
                Me.textlngTestID.Visible = False
                Me.label1lngTestID.Visible = False
                FilterInfo += "," + m_FillByRow.Item("lngTestID").ToString + " "
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "avwWeldTests " + Deklarit.Resources.Resources.For + " " + FilterInfo.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "avwWeldTests " + Deklarit.Resources.Resources.For + " " + FilterInfo.Substring(1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Used only as the double-click handler in Select mode, so a double-click behaves like the
    ''' Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#End Region

#Region "Private User Action Method"
    ''' <summary>
    ''' The parameters come from the editor texts parsed with the current culture. Only
    ''' Deklarit.Exception is caught and shown in a message box, so a parse failure from Long.Parse
    ''' propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData

        Try
            ' datagrid
            Me.userControlDataGridavwWeldTests.ParameterlngWeldID = Long.Parse(Me.textlngWeldID.Value.ToString, CultureInfo.CurrentCulture)
            Me.userControlDataGridavwWeldTests.ParameterlngTestID = Long.Parse(Me.textlngTestID.Value.ToString, CultureInfo.CurrentCulture)

            Me.userControlDataGridavwWeldTests.Fill()

            ' controller
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The cast must match the mode: Select mode expects a selection-list work item and
                ' the other modes a work-with work item; a mismatch raises an
                ' InvalidCastException.
                CType(Me.Controller.WorkItem, aWeldTestsSelectionListWorkItem).DataSet = Me.userControlDataGridavwWeldTests.DataView.Table.DataSet
            Else
                CType(Me.Controller.WorkItem, avwWeldTestsWorkWithWorkItem).DataSet = Me.userControlDataGridavwWeldTests.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Numeric Editor GotFocus Handler: select value content"

    ''' <summary>
    ''' Selecting the whole content on entry makes typing replace the number instead of inserting
    ''' into it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numEditor.SelectAll()
    End Sub

#End Region

#Region "Parameters for filltype Method Generator"

    ''' <summary>
    ''' Builds a detached row shaped like GetParameterDataTable from the current editor values,
    ''' parsed exactly as FillData parses them.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dataTableParameter As DataTable = GetParameterDataTable()
        Dim newDr As DataRow = dataTableParameter.NewRow()
        newDr("lngWeldID") = Long.Parse(Me.textlngWeldID.Value.ToString, CultureInfo.CurrentCulture)
        newDr("lngTestID") = Long.Parse(Me.textlngTestID.Value.ToString, CultureInfo.CurrentCulture)
        Return newDr
    End Function

    ''' <summary>
    ''' Set to True by LoadDefault as soon as one filter value is taken from FillByRow; the load
    ''' routine reads it to decide whether to fill.
    ''' </summary>
    Private parameterSeted As Boolean

    ''' <summary>
    ''' Returns a fresh table each call, with two Int64 columns named like the filter columns that
    ''' LoadDefault looks for in FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dtParameter As New DataTable("Parameters")
        Dim dcParameter As DataColumn
        dcParameter = New DataColumn("lngWeldID", GetType(System.Int64))
        dtParameter.Columns.Add(dcParameter)
        dcParameter = New DataColumn("lngTestID", GetType(System.Int64))
        dtParameter.Columns.Add(dcParameter)
        Return dtParameter
    End Function

#End Region

#Region "DataGrid DoubleClickRow DefaultAction Behavior - Attento agli UC dentro UC"

    ' gestione del doppio clic nella riga della cella
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    ' metodo per lanciare l'evento di default
    Private Sub DefaultAction()
    End Sub

#End Region


#Region "Grid Tasks: DataGrid SetFocus"

    ''' <summary>
    ''' Activates the first grid row only when at least one row exists.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridavwWeldTests.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwWeldTests.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwWeldTests.DataGrid.Rows(0).Activate()
        End If
    End Sub

#End Region

#Region "Manage Controller Events: Refresh, Report, DefaultAction"

    ''' <summary>
    ''' Event-handler signature so it can be subscribed to component events; it simply refills with
    ''' the current parameters.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    'Gestione del CommandHandler per l'evento FillAll del controller
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' The previous FillByPage value is saved, paging is turned off so FillData loads all rows,
        ' and then the saved value is put back.
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim oldFill As Boolean = Me.userControlDataGridavwWeldTests.DataGrid.FillByPage
            Me.userControlDataGridavwWeldTests.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwWeldTests.DataGrid.FillByPage = oldFill
        End If
    End Sub

    'Gestione del CommandHandler per l'evento Refresh del controller
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    'Gestione del CommandHandler per l'evento ExportExcel del controller 
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Exports the grid as currently displayed to the chosen .xls file, then opens that file
        ' with its associated application through Process.Start. Cancelling the dialog does
        ' nothing.
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using sf As New SaveFileDialog
            sf.DefaultExt = "xls"
            sf.Filter = "Excel file (*.xls)|*.xls"
            If (sf.ShowDialog = DialogResult.OK) Then
                Using excelExporter As New UltraGridExcelExporter()
                excelExporter.Export(Me.userControlDataGridavwWeldTests.DataGrid, sf.FileName)
                End Using
                System.Diagnostics.Process.Start(sf.FileName)
            End If
            End Using
        End If
    End Sub

    'Gestione del CommandHandler per l'evento Print del controller
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview dialog is bound to the grid print document on first use, and later calls
        ' reuse it. This setup runs even when the work item is not Active; only showing the
        ' preview is gated.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    'Gestione del CommandHandler per l'evento Select del controller
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' CurrentDataRow may be Nothing if no row is current. Setting DialogResult on the parent
        ' form closes it when shown modally, which lets the caller read SelectedRow.
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow()
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

#Region "DataGrid Events"

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub

#End Region

#Region "ControlStrip ToolBar Shared State indicator"

    ''' <summary>
    ''' True only when the work item is Active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function

    ''' <summary>
    ''' CurrentRowIndex -1 means no current row and yields Nothing. Any other index is used directly
    ''' into DataView, so it must follow the view's order; for example, index 3 returns
    ''' DataView(3).Row.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            Dim retval As DataRow
            If Me.userControlDataGridavwWeldTests.DataGrid.CurrentRowIndex = -1 Then
                retval = Nothing
            Else
                retval = Me.userControlDataGridavwWeldTests.DataView(Me.userControlDataGridavwWeldTests.DataGrid.CurrentRowIndex).Row
            End If
            Return retval
        End Get
    End Property

#End Region

End Class
End Namespace
