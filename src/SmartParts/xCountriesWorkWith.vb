' A CompositeUI smart part that lists countries in a read-only grid, in either selection or
' work-with mode, and passes row actions to an injected controller. The constructor builds the
' title info and hooks row activation so the controller's CurrentRow follows the grid. After
' build-up, a selected-rows service over the grid is registered in the controller's work item, so
' the controller must already be injected by then. The host sets WorkWithMode, FillMethod and
' FillByRow through IFilteredView; the mode chooses the title and, at load, what a double-click
' does. Command handlers act only while the work item is Active, and row commands also need a
' current row.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Resources
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker

Imports Microsoft.Practices.ObjectBuilder

Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing

Imports ValtatiaGeneric

Imports System.IO
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Microsoft.VisualBasic

Imports System.Windows.Forms
Imports System.Data

Imports DeKlarit.Win.Helper



Namespace SmartParts
    <SmartPart()> _
    Partial Public Class xCountriesWorkWith
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, IFilteredView

#Region "Properties"

#Region "Atributes"
        ''' <summary>
        ''' Until the host sets WorkWithMode this holds the enum's default; every value other than
        ''' Select is treated as work-with mode.
        ''' </summary>
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler and read by the host through SelectedRow after the dialog
        ''' closes.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Context row from the host, passed unchanged to the controller's Insert; it stays Nothing
        ''' if the host never sets it.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As SmartPartInfoProvider
        Private smartPartInfo1 As SmartPartInfo
#End Region

#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
            InitializeComponent()
            ' Title and description start from the same formatted resource text;
            ' SetSmartPartInfoInformation replaces both once the mode or FillByRow is set.
            smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xCountriesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xCountriesDescription))
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            ' Hooked in the constructor so the controller's CurrentRow tracks row activation from
            ' the first fill onward.
            AddHandler userControlDataGridxCountries.DataGrid.AfterRowActivate, New EventHandler(AddressOf DataGrid_AfterRowActivate)
        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            ' The provider holds the single info object added in the constructor, so lookups by
            ' type resolve to it.
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
#End Region

#Region "Controller Injection"
        Private m_Controller As xCountriesWorkWithController
        ''' <summary>
        ''' CreateNew makes ObjectBuilder create a new controller and inject it during build-up,
        ''' before the OnBuiltUp method runs.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As xCountriesWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As xCountriesWorkWithController)
                m_Controller = Value
            End Set
        End Property
#End Region

#Region "Data Source Services"
        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller is set here; the service is keyed by the
        ''' ISelectedRowsProviderService interface so other members of the work item can read the
        ''' grid's selected rows.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim service As UltraGridSelectedRowsProviderService(Of xCountriesDataSet)
            service = New UltraGridSelectedRowsProviderService(Of xCountriesDataSet)(userControlDataGridxCountries.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
        End Sub
#End Region

#Region "Public Methods"

#Region "Properties Setter"

        ''' <summary>
        ''' Setting the mode retitles the view at once, but the double-click wiring reads the mode
        ''' only at Load, so the host must set it before the control loads.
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

        ''' <summary>
        ''' Also retitles, although the title text depends only on the mode.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Nothing until a Select command or a selection-mode double-click has run.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

#End Region

#Region "Private Methods"

        Private Sub SetSmartPartInfoInformation()
            ' Select mode uses the Select resource word and every other mode uses Workwith;
            ' Description copies Title so message boxes share the same caption.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xCountries ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xCountries ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' In Selection mode a double-click on a row selects and closes; otherwise a
        ''' double-click on a row opens it for update.
        ''' </summary>
        Private Sub xCountriesWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The handler is chosen once here, so changing the mode after load does not rewire the
            ' double-click.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridxCountries.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridxCountries.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If
            ' Deleting, editing and adding in the grid are turned off, so all changes go through
            ' the controller commands, while row filtering and multi-column header sorting stay
            ' on.
            userControlDataGridxCountries.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            userControlDataGridxCountries.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            userControlDataGridxCountries.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            userControlDataGridxCountries.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            userControlDataGridxCountries.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

            FillData()
        End Sub
#End Region

#Region "Local Event Handlers (Select DoubleClick DefaultAction)"
        ''' <summary>
        ''' Lets a selection-mode double-click behave exactly like the Select command, including its
        ''' Active check.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub
#End Region

#Region "Event handlers local commands subscription"

        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try 'PreviousfillMethod is neccessary because after action Filter the FillMethod has the value FilterData
                Dim PreviousfillMethod As String = m_FillByMethod
                ' Resets the inner grid's method before every reload, so Load, the refresh
                ' commands and the update event all reload through "Fill".
                userControlDataGridxCountries.FillMethod = "Fill"
                userControlDataGridxCountries.Fill()
                ' The cast must match the mode: a selection-mode view needs a selection-list work
                ' item, otherwise a work-with work item, or the cast throws.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.Controller.WorkItem, xCountriesSelectionListWorkItem).DataSet = userControlDataGridxCountries.DataView.Table.DataSet
                Else
                    CType(Me.Controller.WorkItem, xCountriesWorkWithWorkItem).DataSet = userControlDataGridxCountries.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ' Only Deklarit exceptions are caught and shown; any other exception goes up to
                ' the caller.
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            'In some cases the field SuperTypeName is not in the datarow because the presentation dataset is customized
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            ' Uses the mode-dependent Description as the caption, so messages say Select or Work
            ' with.
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Double-clicks during a grid load are ignored, and a double-click counts only when
            ' both an active row and an active cell exist.
            If userControlDataGridxCountries.DataGrid.GridLoading Then
                'Nothing
            ElseIf Not userControlDataGridxCountries.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridxCountries.DataGrid.ActiveCell Is Nothing Then
                DefaultAction()
            End If
        End Sub

        Private Sub DefaultAction()
            If InValidState() Then
                ' InValidState has already confirmed an Active work item and a current row, so
                ' Update never receives Nothing here.
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        Private Sub DataGrid_SetFocus()
            If userControlDataGridxCountries.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridxCountries.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridxCountries.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' The event broker calls this on the UI thread whatever thread published the update, so
        ''' the grid refill is safe to touch controls.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xCountries", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Paging is switched off for a single fill so every row loads, then the earlier
                ' FillByPage setting is restored.
                Dim state As Boolean = userControlDataGridxCountries.DataGrid.FillByPage
                userControlDataGridxCountries.DataGrid.FillByPage = False
                FillData()
                userControlDataGridxCountries.DataGrid.FillByPage = state
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Insert needs no current row; it passes the host's FillByRow, which may be
                ' Nothing.
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                ' Like Update, View and Copy, Delete runs only when InValidState holds, so the
                ' controller always gets a real row.
                m_Controller.Delete(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.View(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Copy(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Using disposes the dialog even if the export throws.
                Using SaveDialog As SaveFileDialog = New SaveFileDialog
                SaveDialog.DefaultExt = "xls"
                SaveDialog.Filter = "Excel file (*.xls)|*.xls"

                If SaveDialog.ShowDialog() = DialogResult.OK Then
                    Using excelExporter As New UltraGridExcelExporter
                    excelExporter.Export(userControlDataGridxCountries.DataGrid, SaveDialog.FileName)
                    End Using
                    ' Opens the saved file with the application the shell associates with .xls
                    ' files.
                    System.Diagnostics.Process.Start(SaveDialog.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The preview is wired to the grid print document on the first Print, even when the
            ' work item is not Active; later calls reuse it.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Stores the current row, which may be Nothing, then sets the parent form's
                ' DialogResult, which closes that form when it is shown modally.
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End Sub

#End Region

#Region "Command Activation Private Functions"
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Only rows that are not Nothing are pushed, so the controller keeps its last row
            ' while the grid has no current row.
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is Active and the grid has a current row; every row
            ' command checks this first.
            Return Me.Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow Is Nothing = False
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means no current row, and Nothing is returned instead of
                ' indexing the view.
                If userControlDataGridxCountries.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    ' Maps the grid position through the wrapper's DataView to reach the DataRow
                    ' the controller works on.
                    Return userControlDataGridxCountries.DataView.Item(userControlDataGridxCountries.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region
    End Class
End Namespace
