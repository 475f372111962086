' Shows vwDefaults rows in a read-only grid filtered by a strKey parameter, either for browsing or
' for picking one row. The hosting framework sets WorkWithMode and FillByRow through IFilteredView
' and injects the controller via CreateNew, and AddSelectedRowProviderService then runs after
' build-up. vwDefaultsUserControl_Load locks the grid, and LoadDefault copies strKey from
' FillByRow into a hidden text box. FillData runs only when LoadDefault found a key: it pushes the
' key into the grid control, fills it, and publishes the resulting DataSet on the work item type
' that matches the mode. Refresh, export, print and select commands act only while the work item
' is active.
Option Explicit On
Imports DeKlarit.Win.Helper
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.Events
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.SmartParts
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems

Imports System.Drawing.Printing
Imports System.IO
Namespace SmartParts
<SmartPart()> Public Class vwDefaultsUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView
    Private smartPartInfo1 As SmartPartInfo
#Region " FormWindows Designer"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' This first title and description are later overwritten by SetSmartPartInfoInformation
        ' whenever WorkWithMode or FillByRow is assigned.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.vwDefaultsDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.vwDefaultsDescription)
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)
        AddHandler Me.userControlDataGridvwDefaults.DataGrid.AfterRowActivate, New EventHandler(AddressOf DataGrid_AfterRowActivate)
        Localize()
    End Sub


    Private Sub Localize()
        Me.label1strKey.Text = StringResources.vwDefaultsstrKeyParameter
    End Sub
#End Region

    ''' <summary>
    ''' Delegates to infoProvider, which holds smartPartInfo1, so the workspace sees whatever title
    ''' the current mode produced.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#Region "Variables"

    Private m_WorkWithMode As WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As xDefaultsController
    ''' <summary>
    ''' Set to True only by LoadDefault when FillByRow carries a non-null strKey, and never reset in
    ''' this class; it decides whether the load routine fills the grid automatically.
    ''' </summary>
    Private parameterSeted As Boolean

    ''' <summary>
    ''' Gets or sets the Controller for this specific view.
    ''' </summary>
    ''' <remarks>
    ''' The CreateNew attribute makes the ObjectBuilder of the
    ''' CompositeUIApplicationBlock create a new instance of the Controller
    ''' class that manages the logic for this View.
    ''' </remarks>
    <CreateNew()> _
    Public Property Controller() As xDefaultsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As xDefaultsController)
            m_Controller = Value
        End Set
    End Property
    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here; the provider wraps the
    ''' grid so other components in the same work item can ask for its selected rows through
    ''' ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim UltraRowsProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwDefaultsDataSet)(Me.userControlDataGridvwDefaults.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), UltraRowsProvider)
    End Sub


    ''' <summary>
    ''' Write-only; each assignment recomputes the smart part title because the title text depends
    ''' on the mode.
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
    ''' Only stored here; LoadDefault reads it later to decide whether a key parameter was supplied.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()

        End Set
    End Property



    ''' <summary>
    ''' Stays Nothing until SelectHandler runs while the work item is active.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow

        Get

            Return m_RowSelected

        End Get

    End Property



    ''' <summary>
    ''' Select mode yields the Select resource followed by " xDefaults "; every other mode uses
    ''' Workwith. Description is copied from Title, so ShowMessage uses the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        ' Set information about this SmartPart

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xDefaults ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xDefaults ", Deklarit.Resources.Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title


    End Sub


    ''' <summary>
    ''' The double-click handler is chosen once from the mode current at this point: in Select mode
    ''' a double-click goes through SelectHandler and closes the dialog. Delete, update and add-new
    ''' are turned off, while row filtering, group-by and single-column sorting are allowed.
    ''' </summary>
    Private Sub vwDefaultsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridvwDefaults.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridvwDefaults.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        Me.userControlDataGridvwDefaults.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridvwDefaults.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridvwDefaults.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridvwDefaults.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridvwDefaults.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridvwDefaults.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' LoadDefault must run before the parameterSeted test, because it is what sets the flag.
        LoadDefault()
        If parameterSeted Then
            Me.userControlDataGridvwDefaults.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub

    ''' <summary>
    ''' Clears the key box first, so with no FillByRow or a null strKey the parameter stays an empty
    ''' string and no automatic fill happens.
    ''' </summary>
    Private Sub LoadDefault()
        Me.textstrKey.Text = ""


        If Not (Me.m_FillByRow Is Nothing) Then

            Dim filter As String = ""
            ' The column must exist and hold a non-DBNull value; the box and label are then hidden
            ' because the value comes from the caller rather than the user.
            If (Me.m_FillByRow.Table.Columns.Contains("strKey") AndAlso Not (Me.m_FillByRow.Item("strKey") Is DBNull.Value)) Then
                FormHelperClass.SetValue(Me.textstrKey, Me.m_FillByRow.Item("strKey").ToString, Me.m_FillByRow.Table.Columns("strKey").DataType)
                parameterSeted = True
                Me.textstrKey.Visible = False
                Me.label1strKey.Visible = False
                ' Each key is appended as a comma, the value and a space, and Substring(1) later
                ' drops the leading comma: a key ABC gives ",ABC " and then "ABC ".
                filter = filter & "," & Me.m_FillByRow.Item("strKey").ToString & " "
            End If

            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Text = Deklarit.Resources.Resources.Select & "vwDefaults " & Deklarit.Resources.Resources.For & " " & filter.Substring(1)
                Else
                    Text = Deklarit.Resources.Resources.Workwith & "vwDefaults " & Deklarit.Resources.Resources.For & " " & filter.Substring(1)
                End If

            End If

        End If
    End Sub


    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub


    ''' <summary>
    ''' Only Deklarit.Exception is caught and shown; any other exception, including an
    ''' InvalidCastException from the DirectCast when the work item is not of the expected type,
    ''' reaches the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            userControlDataGridvwDefaults.ParameterstrKey = Me.textstrKey.Text
            Me.userControlDataGridvwDefaults.Fill()
            ''If the component is inside a WorkItem that registers  ValtatiaGeneric.vwDefaultsDataSet in its services collection then set it in case another component request it (Loose Coupling)
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The mode picks the cast target: Select mode expects the selection-list work
                ' item, and any other mode expects the work-with work item.
                DirectCast(m_Controller.WorkItem, xDefaultsSelectionListWorkItem).DataSet = Me.userControlDataGridvwDefaults.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, vwDefaultsWorkWithWorkItem).DataSet = Me.userControlDataGridvwDefaults.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub




    ''' <summary>
    ''' The caption is the Description set by SetSmartPartInfoInformation.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)

        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Selects the whole content on entry, so typing replaces the value instead of inserting into
    ''' it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim numericEdit As Infragistics.Win.UltraWinEditors.UltraNumericEditor

        numericEdit = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)

        numericEdit.SelectAll()

    End Sub

    ''' <summary>
    ''' Builds a detached row from the Parameters schema carrying the current key text; the row is
    ''' never added to the table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim drV As DataRow
        Dim dt As DataTable = GetParameterDataTable()

        drV = dt.NewRow
        drV("strKey") = Me.textstrKey.Text

        Return drV
    End Function

    ''' <summary>
    ''' Shared, and builds a new one-column table on every call.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dtV As DataTable = New DataTable("Parameters")
        Dim dc As DataColumn
        dc = New DataColumn("strKey", GetType(System.String))
        dtV.Columns.Add(dc)

        Return dtV
    End Function
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub
    Private Sub DefaultAction()

    End Sub
    ''' <summary>
    ''' Activates the first row only when the grid has at least one row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridvwDefaults.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwDefaults.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridvwDefaults.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Its signature fits an event carrying ComponentEventArgs; it simply refills using the current
    ''' key text.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#End Region



    ''' <summary>
    ''' Paging is switched off only for this fill so every row loads, and the earlier FillByPage
    ''' value is put back once FillData returns.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim oldvalue As Boolean = userControlDataGridvwDefaults.DataGrid.FillByPage
            Me.userControlDataGridvwDefaults.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridvwDefaults.DataGrid.FillByPage = oldvalue
        End If
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' After a successful export the file is opened through the shell association of its
            ' .xls extension.
            Using fileD As New SaveFileDialog
            fileD.DefaultExt = "xls"
            fileD.Filter = "Excel file (*.xls)|*.xls"

            If fileD.ShowDialog() = DialogResult.OK Then
                Using objEx As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                objEx.Export(userControlDataGridvwDefaults.DataGrid, fileD.FileName)
                End Using
                Process.Start(fileD.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)


        ' The print document is attached on the first call only and reused afterwards; this setup
        ' runs even when the work item is not active, but the preview only opens when it is.
        If (IsNothing(ultraPrintPreviewDialog1.Document)) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            CType(ultraPrintPreviewDialog1, Form).ShowDialog(Me)
        End If

    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Setting the parent form's DialogResult closes it when it is shown modally, and the
        ' caller then reads SelectedRow.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If CurrentDataRow IsNot Nothing Then
        End If
    End Sub
    ''' <summary>
    ''' True only when the work item is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

    ''' <summary>
    ''' A CurrentRowIndex of -1 means no current row. Any other index is applied to the DataView
    ''' rather than the underlying table, so index 2 returns the row shown third in the view's
    ''' order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridvwDefaults.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridvwDefaults.DataView(userControlDataGridvwDefaults.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
End Class
End Namespace
