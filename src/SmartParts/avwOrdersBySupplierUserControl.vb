' Shows a grid of orders filtered by a supplier ID and a completion flag, and serves either to
' browse them or to pick one row. The host sets WorkWithMode and FillByRow before the control
' loads. The load handler locks the grid against edits and copies any parameter values from
' FillByRow into hidden editors; if it finds any, it fills the grid page by page. FillData pushes
' the editor values into the grid's parameters, fills the grid and hands the resulting DataSet to
' the controller's work item, cast by mode. Local commands act only while that work item is
' Active, and Select stores the current row and closes the parent form with OK.
Imports System
Imports System.Data
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports DeKlarit.Win.Helper
Imports DeKlaritLibrary
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports DeKlarit.Exception
Imports System.Data.SqlClient
Imports DeKlarit.Practices.CompositeUI.NetAdvantage.Services
Imports NetAdvantage.WorkItems

Namespace SmartParts
''' <summary>
''' Implements IFilteredView so a host can pass filter values in through FillByRow and read the
''' chosen row back through SelectedRow.
''' </summary>
<SmartPart()> Public Class avwOrdersBySupplierUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IFilteredView
    Implements ISmartPartInfoProvider

#Region " Members "
    ''' <summary>
    ''' Injected through the CreateNew Controller property; its WorkItem supplies the services
    ''' collection, the Active status check and the DataSet target.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aOrdersController
#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Provisional title and description; SetSmartPartInfoInformation overwrites both whenever
        ' WorkWithMode or FillByRow is assigned.
        Me.smartPartInfo1 = _
            New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwOrdersBySupplierDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwOrdersBySupplierDescription)

        ' Wraps smartPartInfo1 so GetSmartPartInfo can answer the host's requests by type.
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridavwOrdersBySupplier.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()


    End Sub

    Private Sub Localize()
        label1lngSupplierID.Text = StringResources.avwOrdersBySupplierlngSupplierIDParameter
        label1blnComplete.Text = StringResources.avwOrdersBySupplierblnCompleteParameter
    End Sub

#End Region

#Region " SmartPart SmartPartInfo "
    ' this is a convenience class for people that don't know how to implement an 
    ' ISmartPartInfoProvider, it also makes the WorkItem Extension XML much cleaner when all you are 
    ' going to do is create a SmartPartInfo anyway
    Private infoProvider As SmartPartInfoProvider

    ''' <summary>
    ''' Delegates to infoProvider, which returns smartPartInfo1 when the requested type matches.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo _
        Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region

#Region " Setting Controller & ServiceAdders "

    'Reference to Parent Controller
    <CreateNew()> Public Property Controller() As NetAdvantage.Controllers.aOrdersController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aOrdersController)
            Me.m_Controller = Value
        End Set
    End Property


    ''' <summary>
    ''' Runs after ObjectBuilder finishes build-up, so Controller is already injected here. It
    ''' registers a grid-backed ISelectedRowsProviderService in the work item, letting other parts
    ''' read this grid's selected rows.
    ''' </summary>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()

        Dim selectProvider As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwOrdersBySupplierDataSet)
        selectProvider = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwOrdersBySupplierDataSet) _
            (Me.userControlDataGridavwOrdersBySupplier.DataGrid)
        Me.Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectProvider)

    End Sub

#End Region

#Region " Parameters "

    Private m_WorkWithMode As WorkWithMode
    Private m_RowSelected As DataRow

    ''' <summary>
    ''' Must be set before load: the mode picks the double-click handler, the title and the work
    ''' item type that FillData casts to.
    ''' </summary>
    WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Private m_FillByMethod As String = ""
    WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Private m_FillByRow As DataRow
    ''' <summary>
    ''' Only the columns lngSupplierID and blnComplete are read, and only when present and not
    ''' DBNull; each one found becomes a fixed filter.
    ''' </summary>
    WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The title reads "&lt;Select&gt; aOrders " or "&lt;Workwith&gt; aOrders " from resources; the
    ''' description copies it and also becomes the caption of ShowMessage boxes.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

            smartPartInfo1.Title = String.Format("{0} aOrders ", Deklarit.Resources.Resources.Select)

        Else

            smartPartInfo1.Title = String.Format("{0} aOrders ", Deklarit.Resources.Resources.Workwith)

        End If

        smartPartInfo1.Description = Me.smartPartInfo1.Title

    End Sub

    Private Sub avwOrdersBySupplierUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode a double-click on a row selects the current row. In other
            ' modes DoubleClickRow is wired to a handler that does nothing.
            AddHandler userControlDataGridavwOrdersBySupplier.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwOrdersBySupplier.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

    ' The grid is read-only: no delete, update or add-new, but row filtering, group-by and
    ' single-column header sorting stay enabled.
    Me.userControlDataGridavwOrdersBySupplier.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
    Me.userControlDataGridavwOrdersBySupplier.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
    Me.userControlDataGridavwOrdersBySupplier.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
    Me.userControlDataGridavwOrdersBySupplier.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    Me.userControlDataGridavwOrdersBySupplier.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    Me.userControlDataGridavwOrdersBySupplier.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle


    ' LoadDefault has to run before the check below, because it is the only place that sets
    ' parameterSeted.
    LoadDefault()

        If parameterSeted Then

            ' Paged loading is used for automatic fills; FillAll turns it off temporarily to load
            ' every row.
            Me.userControlDataGridavwOrdersBySupplier.DataGrid.FillByPage = True

            FillData()

        End If

    End Sub

    ''' <summary>
    ''' Becomes True when LoadDefault applies at least one parameter from FillByRow; nothing resets
    ''' it.
    ''' </summary>
    Private parameterSeted As Boolean

    Private Sub LoadDefault()

        ' set the value to zero before set
        textlngSupplierID.Text = "0"

        If Not m_FillByRow Is Nothing Then

            Dim message As String = ""

            ' A column that is missing or DBNull leaves its editor visible and at its default. A
            ' found value is written into the editor, and the editor and its label are then hidden
            ' so the user cannot change a filter the caller fixed.
            If m_FillByRow.Table.Columns.Contains("lngSupplierID") AndAlso _
                Not (m_FillByRow("lngSupplierID") Is DBNull.Value) Then

                FormHelperClass.SetValue(Me.textlngSupplierID, m_FillByRow("lngSupplierID").ToString, m_FillByRow.Table.Columns("lngSupplierID").DataType)

                parameterSeted = True

                Me.textlngSupplierID.Visible = False
                Me.label1lngSupplierID.Visible = False

                ' Each value found is appended as ",value ". For example, supplier 42 and complete
                ' True give ",42 ,True ", and Substring(1) later drops the leading comma to give
                ' "42 ,True ".
                message += ("," + m_FillByRow("lngSupplierID").ToString + " ")

            End If

            If m_FillByRow.Table.Columns.Contains("blnComplete") AndAlso _
                Not (m_FillByRow("blnComplete") Is DBNull.Value) Then

                FormHelperClass.SetValue(Me.checkblnComplete, m_FillByRow("blnComplete").ToString, m_FillByRow.Table.Columns("blnComplete").DataType)

                parameterSeted = True

                Me.checkblnComplete.Visible = False
                Me.label1blnComplete.Visible = False

                message += ("," + m_FillByRow("blnComplete").ToString + " ")

            End If


            If parameterSeted Then

                ' The Substring(1) below is reached only when parameterSeted is True, so message
                ' holds at least one ",value " piece.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "avwOrdersBySupplier " + Deklarit.Resources.Resources.For + " " + message.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "avwOrdersBySupplier " + Deklarit.Resources.Resources.For + " " + message.Substring(1)
                End If

            End If

        End If

    End Sub

#End Region

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' The supplier ID is parsed from the editor with the current culture, and both values become
    ''' grid parameters before Fill. Only Deklarit.Exception is caught and shown; any other
    ''' exception, such as a parse failure, propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData

        Try
            'Hacer el Fill cuando un padre lo requiera.
            ' Aquí debemos llenar el Grid. 

                Me.userControlDataGridavwOrdersBySupplier.ParameterlngSupplierID = Long.Parse(Me.textlngSupplierID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
            Me.userControlDataGridavwOrdersBySupplier.ParameterblnComplete = Me.checkblnComplete.Checked


            Me.userControlDataGridavwOrdersBySupplier.Fill()

            ' The cast must match the work item type that hosts this view in each mode. In Select
            ' mode that is aOrdersSelectionListWorkItem; otherwise it is
            ' avwOrdersBySupplierWorkWithWorkItem.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.Controller.WorkItem, aOrdersSelectionListWorkItem).DataSet = _
                Me.userControlDataGridavwOrdersBySupplier.DataView.Table.DataSet
            Else
                CType(Me.Controller.WorkItem, avwOrdersBySupplierWorkWithWorkItem).DataSet = _
                Me.userControlDataGridavwOrdersBySupplier.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        ' Modify as needed
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selects the whole numeric text on entry so typing replaces the value rather than appending
    ''' to it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a row shaped by GetParameterDataTable from the current editor values, matching the
    ''' columns that LoadDefault looks for in FillByRow.
    ''' </summary>
    Private Function GetParameterRow() As DataRow

        Dim row As DataRow
        Dim dt As DataTable = GetParameterDataTable()

        row = dt.NewRow

        row("lngSupplierID") = Long.Parse(Me.textlngSupplierID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
        row("blnComplete") = Me.checkblnComplete.Checked

        Return row

    End Function

    ''' <summary>
    ''' Shared, so callers can build a parameter row schema without an instance. The column names
    ''' and types (Long, Boolean) match what LoadDefault and FillData expect.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable

        Dim dt As New DataTable("Parameters")
        Dim col As DataColumn

        col = New DataColumn("lngSupplierID", GetType(Long))
        dt.Columns.Add(col)
        col = New DataColumn("blnComplete", GetType(Boolean))
        dt.Columns.Add(col)


        Return dt

    End Function

#Region " Default Action "

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' It's ok to add additional code here
    End Sub

    Private Sub DefaultAction()

    End Sub

    ''' <summary>
    ''' Activates the first grid row only when at least one exists.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If userControlDataGridavwOrdersBySupplier.DataGrid.Rows.Count > 0 AndAlso _
            Not userControlDataGridavwOrdersBySupplier.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwOrdersBySupplier.DataGrid.Rows(0).Activate()
        End If

    End Sub

    ''' <summary>
    ''' Uses an event-handler signature so it can be subscribed directly to component events; it
    ''' simply refills.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#End Region

#Region " Local Commands Methods "

    ''' <summary>
    ''' Saves FillByPage, clears it so the fill loads every row, then restores it so later refreshes
    ''' stay paged.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)

        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then

            Dim fillbypage As Boolean

            fillbypage = Me.userControlDataGridavwOrdersBySupplier.DataGrid.FillByPage

            Me.userControlDataGridavwOrdersBySupplier.DataGrid.FillByPage = False

            FillData()

            Me.userControlDataGridavwOrdersBySupplier.DataGrid.FillByPage = fillbypage

        End If

    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' The grid is exported to the chosen .xls path, and Process.Start then opens that file with
    ''' its associated application. Both dialog and exporter are disposed by Using.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then

            Using excel As New SaveFileDialog
            excel.DefaultExt = "xls"
            excel.Filter = "Excel file (*.xls)|*.xls"

            If excel.ShowDialog() = DialogResult.OK Then

                Using ue As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter

                ue.Export(userControlDataGridavwOrdersBySupplier.DataGrid, excel.FileName)
                End Using

                System.Diagnostics.Process.Start(excel.FileName)
            End If
            End Using

        End If

    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The preview dialog is wired to the grid print document on first use only; later calls
        ' find Document already set.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    ''' <summary>
    ''' Stores the current row (Nothing when no row is current) for SelectedRow. Setting
    ''' DialogResult on a modally shown parent form closes it with OK.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then

            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK

        End If

    End Sub

    ''' <summary>
    ''' Returns early when the active row has no data row, such as a group-by band row.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)

        If CurrentDataRow Is Nothing Then
            Return ' banding row
        End If

    End Sub

    ''' <summary>
    ''' True only when the work item is Active and a data row is current.
    ''' </summary>
    Private Function InValidState() As Boolean

        Return (Me.Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
            Not CurrentDataRow Is Nothing)

    End Function

    ''' <summary>
    ''' A CurrentRowIndex of -1 means no current row; otherwise the index selects the row in the
    ''' grid's DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridavwOrdersBySupplier.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return userControlDataGridavwOrdersBySupplier.DataView(userControlDataGridavwOrdersBySupplier.DataGrid.CurrentRowIndex).Row
        End Get
    End Property
#End Region

End Class
End Namespace
