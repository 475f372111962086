' A Windows Forms smart part that shows a read-only, filterable grid of order/supplier rows,
' narrowed by an order id and a supplier id. It serves either for browsing or for picking one row.
' The host pushes the mode, the fill method and a filter row through IFilteredView before the
' control loads. On load, LoadDefault copies any non-null filter values into hidden editors, and
' if it found any, FillData fills the grid page by page. FillData parses the two editors into grid
' parameters, fills the grid and hands the resulting DataSet to the controller's work item, whose
' type depends on the mode. The command handlers act only while that work item is active, and
' Select stores the current row and closes the parent dialog with OK.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Globalization
Imports System.Security
Imports System.Security.Permissions
Imports System.Drawing
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports NetAdvantage.Controllers

Namespace SmartParts
''' <summary>
''' The class exposes its title through the smart part info provider and implements IFilteredView,
''' so the host can set the mode and filter row and later read back the chosen row.
''' </summary>
<SmartPart()> _
Public Class avwOrderSuppliersUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

    ''' <summary>
    ''' The mode decides the title text, what a double-click does, and which work item type FillData
    ''' casts the controller's work item to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Only SelectHandler assigns this, so it stays Nothing until the user selects a row.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' LoadDefault reads filter values from this row, using only columns named lngOrderID or
    ''' lngSupplierID whose values are not DBNull.
    ''' </summary>
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' The provider holds the single smartPartInfo1 item that GetSmartPartInfo delegates to.
    ''' </summary>
    Private infoProvider As SmartPartInfoProvider

#Region " Helper property for smart part information"

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' SetSmartPartInfoInformation rewrites its title and description, and ShowMessage uses the
    ''' description as the message box caption.
    ''' </summary>
    Private smartPartInfo1 As SmartPartInfo
#End Region

#Region "Controller Instance and Other Services"

    ''' <summary>
    ''' The builder creates and injects a new controller, so m_Controller must be set before the
    ''' OnBuiltUp method and the command handlers run, because they all dereference its WorkItem.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aOrderSuppliersController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aOrderSuppliersController)
            m_Controller = Value
        End Set
    End Property

    Private m_Controller As aOrderSuppliersController

#End Region

#Region "Services configuration"

    '<( Start of the code that is going to be replaced next time the code is generated ) yqgVeISaEyS/pq4og4eV/wKUQ7BI17FA+8Uu5/60lrw=
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' The wrapper lets code in the work item resolve the grid's selected rows through
        ' ISelectedRowsProviderService, typed to the avwOrderSuppliersDataSet.
        Dim selectedRowProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwOrderSuppliersDataSet)(userControlDataGridavwOrderSuppliers.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowProvider)
    End Sub
    '<( End of the code that is going to be replaced next time the code is generated ) yqgVeISaEyS/pq4og4eV/wKUQ7BI17FA+8Uu5/60lrw=

#End Region

#Region "IFilteredView properties"

    ''' <summary>
    ''' Setting the mode rewrites the title at once, so the host can set it after construction.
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
    ''' Setting the filter row also refreshes the title, but the row's values are only read later by
    ''' LoadDefault during load.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow

        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set

    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' This is the initial title and description, which are replaced as soon as the mode or
        ' filter row is set.
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwOrderSuppliersDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwOrderSuppliersDescription)

        Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()

        Me.infoProvider.Items.Add(smartPartInfo1)

        ' Add any initialization after the InitializeComponent() call.
        AddHandler userControlDataGridavwOrderSuppliers.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub

    Private Sub Localize()


        label1lngOrderID.Text = StringResources.avwOrderSupplierslngOrderIDParameter
        label1lngSupplierID.Text = StringResources.avwOrderSupplierslngSupplierIDParameter
    End Sub


#Region "Initialization"

    ''' <summary>
    ''' The title is the localized Select or Workwith text followed by " aOrderSuppliers ", and the
    ''' description is copied from the title.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            smartPartInfo1.Title = String.Format("{0} aOrderSuppliers ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aOrderSuppliers ", Deklarit.Resources.Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwOrderSuppliersUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' In Select mode a double-click selects the row and closes the dialog. In any other mode
        ' it goes to DataGrid_DoubleClickRow, whose body is empty.
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            ' In Selection mode a double-click on a row selects the current row and
            ' closes the dialog.
            AddHandler userControlDataGridavwOrderSuppliers.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwOrderSuppliers.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is read-only but still allows row filtering, Outlook-style group-by and sorting
        ' on a single column at a time.
        userControlDataGridavwOrderSuppliers.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridavwOrderSuppliers.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridavwOrderSuppliers.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridavwOrderSuppliers.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridavwOrderSuppliers.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        userControlDataGridavwOrderSuppliers.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' LoadDefault must run first because it is what sets parameterSeted. Without any filter
        ' value the grid stays empty until Refresh or FillAll runs.
        LoadDefault()
        If (parameterSeted) Then
            Me.userControlDataGridavwOrderSuppliers.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()

        ' Both editors default to "0", so FillData parses 0 for any parameter the filter row did
        ' not supply.
        Me.textlngOrderID.Text = "0"
        Me.textlngSupplierID.Text = "0"

        Dim filterValues As String
        ' Each value found is appended as "," plus the value plus a space. For example, order 5
        ' and supplier 7 give ",5 ,7 ", which Substring(1) turns into "5 ,7 " in the caption.
        If (m_FillByRow IsNot Nothing) Then

            filterValues = ""
            If m_FillByRow.Table.Columns.Contains("lngOrderID") Then
                If (Not m_FillByRow("lngOrderID") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textlngOrderID, m_FillByRow("lngOrderID").ToString, m_FillByRow.Table.Columns("lngOrderID").DataType)
                    ' A value supplied by the caller is fixed, so its editor and label are hidden
                    ' and the user cannot change it.
                    parameterSeted = True
                    Me.textlngOrderID.Visible = False
                    Me.label1lngOrderID.Visible = False
                    filterValues = filterValues & "," & m_FillByRow("lngOrderID").ToString & " "
                End If
            End If
            If m_FillByRow.Table.Columns.Contains("lngSupplierID") Then
                If (Not m_FillByRow("lngSupplierID") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textlngSupplierID, m_FillByRow("lngSupplierID").ToString, m_FillByRow.Table.Columns("lngSupplierID").DataType)
                    parameterSeted = True
                    Me.textlngSupplierID.Visible = False
                    Me.label1lngSupplierID.Visible = False
                    filterValues = filterValues & "," & m_FillByRow("lngSupplierID").ToString & " "
                End If
            End If

            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwOrderSuppliers " & Deklarit.Resources.Resources.For & " " & filterValues.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwOrderSuppliers " & Deklarit.Resources.Resources.For & " " & filterValues.Substring(1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This adapts the DoubleClickRow event to SelectHandler, which ignores the sender and
    ''' arguments.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub
#End Region

    ''' <summary>
    ''' LoadDefault sets this once it has copied at least one filter value, and it is never reset
    ''' here. It gates the first fill on load.
    ''' </summary>
    Private parameterSeted As Boolean

    ''' <summary>
    ''' Both editors are parsed with the current culture before the fill. Only Deklarit.Exception is
    ''' caught and shown to the user, so any other exception, such as a parse failure, reaches the
    ''' caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            userControlDataGridavwOrderSuppliers.ParameterlngOrderID = Long.Parse(Me.textlngOrderID.Value.ToString(), CultureInfo.CurrentCulture)
            userControlDataGridavwOrderSuppliers.ParameterlngSupplierID = Long.Parse(Me.textlngSupplierID.Value.ToString(), CultureInfo.CurrentCulture)
            userControlDataGridavwOrderSuppliers.Fill()
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                ' The work item must be of the type that matches the mode, or the CType cast
                ' fails.
                CType(Me.m_Controller.WorkItem, WorkItems.aOrderSuppliersSelectionListWorkItem).DataSet = userControlDataGridavwOrderSuppliers.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, WorkItems.avwOrderSuppliersWorkWithWorkItem).DataSet = userControlDataGridavwOrderSuppliers.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selecting the whole text on entry means typing replaces the old number instead of adding to
    ''' it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub

    ''' <summary>
    ''' This builds a row with NewRow but never adds it to its table. It takes the same two editor
    ''' values FillData uses, laid out in the GetParameterDataTable schema.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dt As DataTable
        Dim r As DataRow
        dt = GetParameterDataTable()
        r = dt.NewRow
        ' insert here code for assign data to a row
        r("lngOrderID") = Long.Parse(Me.textlngOrderID.Value.ToString(), CultureInfo.CurrentCulture)
        r("lngSupplierID") = Long.Parse(Me.textlngSupplierID.Value.ToString(), CultureInfo.CurrentCulture)

        Return r
    End Function

    ''' <summary>
    ''' The two Long columns have the names LoadDefault looks for, so a row of this table can be
    ''' passed in as FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dt As DataTable
        Dim c As DataColumn
        dt = New DataTable("Parameters")

        c = New DataColumn("lngOrderID", GetType(Long))
        dt.Columns.Add(c)

        c = New DataColumn("lngSupplierID", GetType(Long))
        dt.Columns.Add(c)

        Return dt
    End Function

#Region "Default Action Handler"

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub
#End Region

    ''' <summary>
    ''' This activates the first row when the grid has any rows, and does nothing when the grid is
    ''' empty.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridavwOrderSuppliers.DataGrid.Rows.Count > 0 AndAlso userControlDataGridavwOrderSuppliers.DataGrid.Rows(0) IsNot Nothing Then
            userControlDataGridavwOrderSuppliers.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' This has an event-handler signature so it can be wired to a component event, and it simply
    ''' refills the grid.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#Region "Global Command handlers methods"

    '<( Start of the code that is going to be replaced next time the code is generated ) yqgVeISaEyS/pq4og4eV/wKUQ7BI17FA+8Uu5/60lrw=

    <LocalCommandHandler("FillAll")> _
     Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Paging is turned off so this one fill loads every row, and then the previous paging
        ' setting is put back.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean = Me.userControlDataGridavwOrderSuppliers.DataGrid.FillByPage
            Me.userControlDataGridavwOrderSuppliers.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwOrderSuppliers.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The grid is exported to the chosen .xls file, which Process.Start then opens with
            ' the program the shell associates with it.
            Using sfd As New SaveFileDialog()
            sfd.DefaultExt = "xls"
            sfd.Filter = "Excel file (*.xls)|*.xls"

            If (sfd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Using exp As New UltraGridExcelExporter()
                exp.Export(Me.userControlDataGridavwOrderSuppliers.DataGrid, sfd.FileName)
                End Using
                System.Diagnostics.Process.Start(sfd.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)


        ' The preview dialog gets its document the first time only, and later calls reuse it.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        ' The document is set up even when the work item is inactive, but the preview is shown
        ' only while it is active.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CurrentDataRow may be Nothing when no row is current. Setting DialogResult on the parent
        ' form closes it when it was shown modally, and it needs a parent form.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
    '<( End of the code that is going to be replaced next time the code is generated ) yqgVeISaEyS/pq4og4eV/wKUQ7BI17FA+8Uu5/60lrw=
#End Region

#Region "Handle Grid Events"

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub
#End Region

#Region "Helper methods and properties"

    ''' <summary>
    ''' This returns True only when the work item is active and a row is current.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing)
    End Function

    ''' <summary>
    ''' The grid's current index is mapped into the DataView, so the row follows the view's order,
    ''' and an index of -1 means there is no current row.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridavwOrderSuppliers.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return userControlDataGridavwOrderSuppliers.DataView(userControlDataGridavwOrderSuppliers.DataGrid.CurrentRowIndex).Row
        End Get
    End Property
#End Region

End Class
End Namespace
