' Work-with view that lists xLicenseServer rows and routes local menu commands (refresh, fill all,
' insert, update, delete, view, copy, export, print, select) to an injected controller. Every
' command checks that the controller's work item is Active before acting, except the code that
' sets up the print document. The builder first creates the controller, then OnBuiltUp registers a
' selected-rows service in the controller's work item. Load then wires the double-click behavior
' for the mode, makes the grid read-only and fills it, and FillData hands the resulting DataSet to
' the work item. In Select mode, choosing a row stores it in SelectedRow and closes the parent
' dialog with OK.
Option Strict Off
Option Explicit On

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports System.ComponentModel
Imports DeKlarit.Windows.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.WorkItems

Imports NetAdvantage.Controls
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems


Namespace SmartParts

<SmartPart()> Partial Public Class xLicenseServerWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView


    ''' <summary>
    ''' The same formatted text is used for title and description at first.
    ''' SetSmartPartInfoInformation replaces both once WorkWithMode or FillByRow is set. The
    ''' AfterRowActivate subscription keeps the controller's CurrentRow in step with the grid.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xLicenseServerDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xLicenseServerDescription))
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridxLicenseServer.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    End Sub

    ''' <summary>
    ''' The provider holds only smartPartInfo1, so any lookup that succeeds returns that object.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#Region "Ciclo de Vida"

#Region "Builder Gets"

    ''' <summary>
    ''' ObjectBuilder creates a fresh controller while the view is built. Many members dereference
    ''' m_Controller without checking for Nothing, so the view has to be created through the
    ''' builder.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As xLicenseServerWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As xLicenseServerWorkWithController)
            m_Controller = Value
        End Set
    End Property


    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here. Other components
    ''' resolve the grid's selected rows through the ISelectedRowsProviderService key in the
    ''' controller's work item.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowsProviderService As New UltraGridSelectedRowsProviderService(Of xLicenseServerDataSet)(Me.userControlDataGridxLicenseServer.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProviderService)
    End Sub

#End Region


#Region "Page Events"

    ''' <summary>
    ''' The double-click wiring depends on m_WorkWithMode, so WorkWithMode must be set before Load.
    ''' Changing the mode afterwards does not rewire the event.
    ''' </summary>
    Private Sub xLicenseServerWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)

        ' In a selection list a double-click on a row selects and closes the dialog. Otherwise a
        ' double-click on a row opens the current record for update.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridxLicenseServer.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridxLicenseServer.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        ' The grid is locked against in-place edits, inserts and deletes, because record changes
        ' go through the controller commands instead. Row filtering and single-column header
        ' sorting stay available.
        Me.userControlDataGridxLicenseServer.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridxLicenseServer.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridxLicenseServer.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridxLicenseServer.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridxLicenseServer.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        FillData()

    End Sub

    ''' <summary>
    ''' Adapts the DoubleClickRow event to SelectHandler, which applies its own Active check.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' FillData always fills with the "Fill" method, then publishes the grid's DataSet on the work
    ''' item. The cast depends on the mode: the work item must be an
    ''' xLicenseServerSelectionListWorkItem in Select mode and an xLicenseServerWorkWithWorkItem
    ''' otherwise, or an InvalidCastException is raised. Only Deklarit.Exception is caught and shown
    ''' to the user; other exceptions propagate to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            Dim fillMethodSaved As String = m_FillByMethod

            Me.userControlDataGridxLicenseServer.FillMethod = "Fill"
            Me.userControlDataGridxLicenseServer.Fill()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

                CType(m_Controller.WorkItem, xLicenseServerSelectionListWorkItem).DataSet = Me.userControlDataGridxLicenseServer.DataView.Table.DataSet

            Else

                CType(m_Controller.WorkItem, xLicenseServerWorkWithWorkItem).DataSet = Me.userControlDataGridxLicenseServer.DataView.Table.DataSet

            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Reads a value from the filter row, preferring the column named fieldSuperTypeName when the
    ''' row's table has it and otherwise using fieldName. m_FillByRow must already be set.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return Me.m_FillByRow(fieldSuperTypeName)
        Else
            Return Me.m_FillByRow(fieldName)
        End If

    End Function

    ''' <summary>
    ''' The caption is the description, which SetSmartPartInfoInformation keeps equal to the title.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Double-clicks are ignored while the grid is still loading. A double-click needs both an
    ''' active row and an active cell before the record opens.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Me.userControlDataGridxLicenseServer.DataGrid.GridLoading Then Exit Sub
        If Not Me.userControlDataGridxLicenseServer.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridxLicenseServer.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' Opens the current row for update, the same as the Update command, under the same
    ''' Active-and-row guard.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row if the grid has any rows, which also updates the controller's
        ' CurrentRow through AfterRowActivate.
        If Me.userControlDataGridxLicenseServer.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridxLicenseServer.DataGrid.Rows(0) Is Nothing Then Me.userControlDataGridxLicenseServer.DataGrid.Rows(0).Activate()
    End Sub


#End Region

#Region " Menu Items Handlers "

    ''' <summary>
    ''' Refills whenever an xLicenseServer component is published as updated. The delivery runs on
    ''' the UI thread because FillData touches controls. Unlike the Refresh command, this handler
    ''' does not check the work item status.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xLicenseServer", Thread:=ThreadOption.UserInterface)> Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    ''' <summary>
    ''' Turns paging off so a single fill loads every row, then puts back the previous FillByPage
    ''' value.
    ''' </summary>
    <LocalCommandHandler("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            Dim previousFillByPageValue As Boolean = Me.userControlDataGridxLicenseServer.DataGrid.FillByPage

            Me.userControlDataGridxLicenseServer.DataGrid.FillByPage = False

            FillData()

            Me.userControlDataGridxLicenseServer.DataGrid.FillByPage = previousFillByPageValue

        End If

    End Sub

    <LocalCommandHandler("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then FillData()
    End Sub

    ''' <summary>
    ''' Passes the filter row to the controller's Insert; it is Nothing when FillByRow was never
    ''' set.
    ''' </summary>
    <LocalCommandHandler("Insert")> Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    ''' <summary>
    ''' Update, Delete, View and Copy all act on CurrentDataRow, and only when InValidState confirms
    ''' an Active work item and a current row.
    ''' </summary>
    <LocalCommandHandler("Update")> Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            Me.m_Controller.Copy(CurrentDataRow)
        End If

    End Sub

    ''' <summary>
    ''' Exports the grid as displayed to the file chosen in the dialog. The file is then opened
    ''' through its shell association. Cancelling the dialog does nothing.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            Using excelSaveDialog As New SaveFileDialog
            excelSaveDialog.DefaultExt = "xls"
            excelSaveDialog.Filter = "Excel file (*.xls)|*.xls"

            If excelSaveDialog.ShowDialog = DialogResult.OK Then

                Using excelExporter As New UltraGridExcelExporter

                excelExporter.Export(Me.userControlDataGridxLicenseServer.DataGrid, excelSaveDialog.FileName)
                End Using

                Process.Start(excelSaveDialog.FileName)

            End If
            End Using

        End If

    End Sub


    <LocalCommandHandler("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The grid print document is attached once, on the first call, even when the work item is
        ' not Active. Later calls reuse it.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then 'IF PrintDocument isn't initialized, initialize it

            'Set the document to print

            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1

            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"

            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""

        End If


        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ' The preview opens as a modal dialog owned by this control.
            ultraPrintPreviewDialog1.ShowDialog(Me)

        End If

    End Sub

    ''' <summary>
    ''' Stores the current row, which may be Nothing if no row is current, and sets the parent
    ''' form's DialogResult to OK. On a modal dialog this closes it, and the caller then reads
    ''' SelectedRow. ParentForm must not be Nothing here.
    ''' </summary>
    <LocalCommandHandler("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' When the grid has no current row, the controller keeps whatever row it had before.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If Me.CurrentDataRow IsNot Nothing Then
            Me.m_Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub


#End Region

#Region "Auxiliar Events"

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

#End Region

#Region " Private Members "


    Private m_Controller As xLicenseServerWorkWithController

    ''' <summary>
    ''' Returns True only when the work item is Active and the grid has a current row. Every
    ''' row-based command uses this as its guard.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A row index of -1 means no current row. Otherwise the index is looked up in the grid
            ' control's DataView.
            If Me.userControlDataGridxLicenseServer.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridxLicenseServer.DataView.Item(Me.userControlDataGridxLicenseServer.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


#End Region

#End Region

#Region "Properties"

#Region "FillBy"

    Private m_WorkWithMode As WorkWithMode

    ''' <summary>
    ''' Setting the mode also rewrites the title. The mode must be set before Load and FillData,
    ''' because both branch on it.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            Me.m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property


#End Region

#Region "Selection Item"

    Private m_RowSelected As DataRow

#End Region

#Region "Smart Part"

    Private smartPartInfo1 As SmartPartInfo

#End Region

#Region "FillBy"

    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' The filter row is passed to Insert and read by GetValueFromRow.
    ''' </summary>
    Private m_FillByRow As DataRow


    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting the filter row also rewrites the title, although the title text itself depends only
    ''' on the mode.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

#Region "FillyBy Auxiliar Members"

    ''' <summary>
    ''' In Select mode the title becomes the Select resource text followed by " xLicenseServer "
    ''' with a trailing space; otherwise the Workwith resource text is used the same way. The
    ''' description is then set to the same text, replacing the values from the constructor.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} xLicenseServer ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} xLicenseServer ", Deklarit.Resources.Resources.Workwith)
        End If

        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title

    End Sub

#End Region

#End Region


    ''' <summary>
    ''' Stays Nothing until SelectHandler runs, and can still be Nothing if no row was current at
    ''' that moment.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property


#End Region

End Class


End Namespace
