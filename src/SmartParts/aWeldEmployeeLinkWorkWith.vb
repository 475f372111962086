' Shows aWeldEmployeeLink rows in a read-only grid that works either as a browse-and-edit list or
' as a selection list, depending on the WorkWithMode set before it loads. The host configures it
' through the IFilteredView properties (mode, fill method name, filter row). The load handler then
' wires the double-click action and calls FillData, which picks the grid's fill method, loads the
' rows and hands the resulting DataSet to the controller's work item. Command handlers pass the
' grid's current row, or the filter row, to the controller, and these calls happen only while the
' work item is Active. In select mode, choosing a row stores it for SelectedRow and closes the
' parent form with OK.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports ValtatiaGeneric
Imports Steel.BusinessFramework
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports DeKlaritLibrary.Net.Controls
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports DeKlaritLibrary
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Resources
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.IO
Imports System.Media
Namespace SmartParts

    <SmartPart()> _
    Partial Public Class aWeldEmployeeLinkWorkWith
        Inherits UserControl
        Implements ISmartPartInfoProvider, IFilteredView

        ''' <summary>
        ''' Set by the host through WorkWithMode and read when setting the title, wiring
        ''' double-click at load, and deciding which work item type receives the filled DataSet.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Filled only by SelectHandler, so it stays Nothing until a selection is made; the host
        ''' reads it back through SelectedRow.
        ''' </summary>
        Private m_RowSelected As DataRow
        ''' <summary>
        ''' The empty default, and any name other than "FillByWeldID", makes FillData use the
        ''' unfiltered "Fill" method.
        ''' </summary>
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Parent row supplying filter values; it must be set before a "FillByWeldID" fill, because
        ''' GetValueFromRow reads its Table and items.
        ''' </summary>
        Private m_FillByRow As DataRow


#Region "SmartPartInfoProvider"

        ''' <summary>
        ''' Holds smartPartInfo1, so title changes made on smartPartInfo1 are what GetSmartPartInfo
        ''' reports.
        ''' </summary>
        Private infoProvider As SmartPartInfoProvider
        Private smartPartInfo1 As SmartPartInfo

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region

#Region "Constructors"

        Public Sub New()
            MyBase.New()

            InitializeComponent()

            ' Title and description start out identical and are replaced by
            ' SetSmartPartInfoInformation once the mode or filter row is set.
            smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.aWeldEmployeeLinkDescription), String.Format(Resources.WorkWithTitle, StringResources.aWeldEmployeeLinkDescription))
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)


            ' User Parameters
            AddHandler userControlDataGridaWeldEmployeeLink.DataGrid.AfterRowActivate, _
            AddressOf DataGrid_AfterRowActivate
        End Sub


        ''' <summary>
        ''' ObjectBuilder injects a newly created controller when the part is built, before the
        ''' OnBuiltUp method runs.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aWeldEmployeeLinkWorkWithController
            Get
                Return m_Controller
            End Get

            Set(ByVal Value As aWeldEmployeeLinkWorkWithController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after injection, so m_Controller is already set; it registers a provider over the
        ''' grid's selected rows in the controller's work item under ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim service As New UltraGridSelectedRowsProviderService(Of aWeldEmployeeLinkDataSet)(userControlDataGridaWeldEmployeeLink.DataGrid)

            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
        End Sub

#End Region

#Region "Properties"

        Private m_Controller As aWeldEmployeeLinkWorkWithController

        ''' <summary>
        ''' Write-only and read at load time, so the mode must be set before the control loads for
        ''' the matching double-click handler to be attached.
        ''' </summary>
        WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Also refreshes the title, although the title text depends only on the mode.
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
        ''' Produces, for example, the Select resource text followed by " aWeldEmployeeLink "; the
        ''' description copies the title so message-box captions match it.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aWeldEmployeeLink ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aWeldEmployeeLink ", Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

#End Region

#Region "Event Handlers"

        '------------------------------------------------
        'Form Levels handlers
        '------------------------------------------------
        Private Sub aWeldEmployeeLinkWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' The handler is chosen once; changing the mode after load does not rewire
            ' double-click.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridaWeldEmployeeLink.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler Me.userControlDataGridaWeldEmployeeLink.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' Deleting, editing and adding in the grid are disabled, so all changes go through the
            ' controller commands, while row filtering and single-column header sorting stay
            ' available.
            With userControlDataGridaWeldEmployeeLink.DataGrid
                .DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
                .DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
                .DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
                .DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            End With
            FillData()
        End Sub

        Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

#End Region

#Region " Private methods "

        ''' <summary>
        ''' Only Deklarit.Exception is caught and shown; any other exception, including a failed
        ''' cast of the work item to the type expected for the current mode, propagates to the
        ''' caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Select Case m_FillByMethod
                    Case "FillByWeldID"
                        FillFillByWeldID()
                    Case Else
                        userControlDataGridaWeldEmployeeLink.FillMethod = "Fill"
                End Select

                ' Runs with whichever FillMethod and filter parameters the Select Case just set.
                userControlDataGridaWeldEmployeeLink.Fill()

                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    ' In select mode the work item must be an
                    ' aWeldEmployeeLinkSelectionListWorkItem; otherwise it must be an
                    ' aWeldEmployeeLinkWorkWithWorkItem.
                    CType(m_Controller.WorkItem, aWeldEmployeeLinkSelectionListWorkItem).DataSet = userControlDataGridaWeldEmployeeLink.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, aWeldEmployeeLinkWorkWithWorkItem).DataSet = userControlDataGridaWeldEmployeeLink.DataView.Table.DataSet
                End If
            Catch Ex As Deklarit.Exception
                ShowMessage(Ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Builds the description with a leading comma that Substring(1) removes. For WeldID 42 the
        ''' string is ",42 ", so the text becomes the Select or Workwith text, then
        ''' "aWeldEmployeeLink ", then the For text, then " 42 ". The text is replaced only when the
        ''' filter row has no description of its own.
        ''' </summary>
        Private Sub FillFillByWeldID()
            Dim strFillByDescription As String = ""

            userControlDataGridaWeldEmployeeLink.FillMethod = "FillByWeldID"
            ' CLng throws if the row holds DBNull or a value that cannot convert to Long.
            userControlDataGridaWeldEmployeeLink.FillByWeldIDWeldID = CLng(GetValueFromRow("WeldID", "WeldID"))
            strFillByDescription = strFillByDescription & "," & userControlDataGridaWeldEmployeeLink.FillByWeldIDWeldID.ToString() & " "

            If (FormHelperClass.GetDescription(m_FillByRow).Length = 0) Then
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    Me.Text = Resources.Select & "aWeldEmployeeLink " & Resources.For & " " & strFillByDescription.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "aWeldEmployeeLink " & Resources.For & " " & strFillByDescription.Substring(1)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Prefers the supertype column if the filter row's table has it, otherwise uses the plain
        ''' field name; a column missing under both names makes DataRow.Item throw
        ''' ArgumentException.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If (m_FillByRow.Table.Columns.Contains(fieldSuperTypeName)) Then
                Return m_FillByRow.Item(fieldSuperTypeName)
            Else
                Return m_FillByRow.Item(fieldName)
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Does nothing while the grid is still loading, or when the double-click leaves no active
        ''' row or no active cell.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            If (userControlDataGridaWeldEmployeeLink.DataGrid.GridLoading = True) Then Exit Sub
            If (Not (userControlDataGridaWeldEmployeeLink.DataGrid.ActiveRow Is Nothing) AndAlso (Not userControlDataGridaWeldEmployeeLink.DataGrid.ActiveCell Is Nothing)) Then DefaultAction()
        End Sub
        ''' <summary>
        ''' Same action as the Update command, so double-clicking in work-with mode opens the
        ''' current row for update.
        ''' </summary>
        Private Sub DefaultAction()
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        Private Sub DataGrid_SetFocus()
            If (userControlDataGridaWeldEmployeeLink.DataGrid.Rows.Count > 0) Then
                If (Not userControlDataGridaWeldEmployeeLink.DataGrid.Rows(0) Is Nothing) Then
                    userControlDataGridaWeldEmployeeLink.DataGrid.Rows(0).Activate()
                End If
            End If
        End Sub

        ''' <summary>
        ''' The event broker delivers this on the UI thread because FillData touches grid controls;
        ''' unlike the command handlers, it refills without checking the work item status.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aWeldEmployeeLink", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

#End Region

#Region "User Parameters Handlers"

        ''' <summary>
        ''' Turns paging off so FillData loads every row, then restores the previous FillByPage
        ''' setting.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim intFilllByPage As Boolean = userControlDataGridaWeldEmployeeLink.DataGrid.FillByPage
                userControlDataGridaWeldEmployeeLink.DataGrid.FillByPage = False
                FillData()
                userControlDataGridaWeldEmployeeLink.DataGrid.FillByPage = intFilllByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If

        End Sub

        ''' <summary>
        ''' Passes the filter row rather than the grid's current row; this is Nothing when the list
        ''' was not opened with a filter row.
        ''' </summary>
        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.Delete(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.View(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)

            If InValidState() Then
                m_Controller.Copy(CurrentDataRow)
            End If

        End Sub

        ''' <summary>
        ''' After a successful export, Process.Start opens the saved .xls file with whatever
        ''' application the shell associates with that extension.
        ''' </summary>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                Using fDialog As New SaveFileDialog()

                With fDialog
                    .DefaultExt = "xls"
                    .Filter = "Excel file (*.xls)|*.xls"
                End With

                If fDialog.ShowDialog() = DialogResult.OK Then

                    Using excelExporter As New UltraGridExcelExporter()
                    excelExporter.Export(userControlDataGridaWeldEmployeeLink.DataGrid, fDialog.FileName)
                    End Using

                    System.Diagnostics.Process.Start(fDialog.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog is bound to the grid print document on first use only; later
            ' calls reuse it.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = StringResources.aWeldEmployeeLinkDescription
                ultraPrintPreviewDialog1.Text = StringResources.aWeldEmployeeLinkDescription
            End If

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If

        End Sub

        ''' <summary>
        ''' CurrentDataRow can be Nothing here, so the host may receive Nothing from SelectedRow.
        ''' Setting DialogResult on the parent form closes it when it was shown modally.
        ''' </summary>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                m_RowSelected = CurrentDataRow
                'working :close the parent form
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        '-------------------
        ' These events updates the CurrentRow in the SmartPart's controller
        '-------------------
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            ' Keeps the controller's CurrentRow in step with the grid, skipping activations that
            ' have no matching data row.
            If (Not CurrentDataRow Is Nothing) Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

#End Region

#Region "State helpers"
        ''' <summary>
        ''' Guard shared by the row commands: true only when the work item is Active and a current
        ''' row exists.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
        End Function

        ''' <summary>
        ''' CurrentRowIndex indexes the DataView, which follows the view's sorted and filtered
        ''' order, so index 2 is the third visible row; -1 means no current row and yields Nothing.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If (userControlDataGridaWeldEmployeeLink.DataGrid.CurrentRowIndex = -1) Then
                    Return Nothing
                Else
                    Return userControlDataGridaWeldEmployeeLink.DataView(userControlDataGridaWeldEmployeeLink.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property
#End Region

    End Class
End Namespace
