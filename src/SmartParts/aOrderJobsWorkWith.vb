' A list control for aOrderJobs records that shows them in a read-only grid and either returns a
' picked row or sends the current row to a controller for editing. The caller sets WorkWithMode,
' FillMethod and FillByRow before the control loads. Load then wires the double-click behaviour
' for the mode and calls FillData. FillData fills the grid with the chosen query and hands the
' resulting DataSet to the controller's WorkItem. Toolbar commands act only while that WorkItem is
' Active, and row commands also need a current grid row, which CurrentDataRow reads from the
' grid's DataView.
Option Strict On
Option Explicit On 

Imports DeKlarit.Win.Helper
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.IO
Imports System.Diagnostics
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports Infragistics.Win

Namespace SmartParts

    ''' <summary>
    ''' Acts as the IFilteredView that a caller configures through WorkWithMode, FillMethod and
    ''' FillByRow, then reads back through SelectedRow after a selection.
    ''' </summary>
    <SmartPart()> _
        Public Class aOrderJobsWorkWith
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView


#Region "Form moved into WorkItem Variables"

        ''' <summary>
        ''' Decides the title text, which double-click handler Load attaches, and which WorkItem
        ''' type FillData casts to.
        ''' </summary>
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Stays Nothing until SelectHandler runs; the caller reads it through SelectedRow.
        ''' </summary>
        Private m_RowSelected As DataRow
        ''' <summary>
        ''' An empty string, or any name other than the two filtered fills, makes FillData run the
        ''' unfiltered "Fill".
        ''' </summary>
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Must be set, and must hold the key column, whenever FillMethod names a filtered fill,
        ''' because GetValueFromRow reads the key from it; InsertHandler also passes it to the
        ''' controller.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As SmartPartInfoProvider

#End Region


#Region " Constructor "

        ''' <summary>
        ''' The title and description first get the generic work-with text. The WorkWithMode and
        ''' FillByRow setters later replace both through SetSmartPartInfoInformation.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.aOrderJobsDescription), String.Format(Resources.WorkWithTitle, StringResources.aOrderJobsDescription))
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)

            ' Wired here rather than in Load, so the controller's CurrentRow follows grid
            ' activation from the start.
            AddHandler Me.userControlDataGridaOrderJobs.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub

#End Region

#Region "Implementation of ISmartPartInfoProvider interface"

        Private smartPartInfo1 As SmartPartInfo

        ''' <summary>
        ''' The provider holds only smartPartInfo1, so callers get that object, with whatever title
        ''' the mode setters last wrote into it.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region


#Region "Controller Injection"
        Private m_Controller As NetAdvantage.Controllers.aOrderJobsWorkWithController


        ''' <summary>
        ''' ObjectBuilder injects a newly created controller here during build-up. Every command
        ''' handler and FillData dereference m_Controller.WorkItem, so none can run before this is
        ''' set.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.aOrderJobsWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aOrderJobsWorkWithController)
                m_Controller = Value
            End Set
        End Property
#End Region

        'UltraGridSelectedRowsProviderService


        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            ' Registers a selected-rows service over this grid in the controller's WorkItem, so
            ' other parts of the WorkItem can read the grid's selection through
            ' ISelectedRowsProviderService. This needs m_Controller to be injected already.
            Dim aService As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aOrderJobsDataSet)
            aService = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aOrderJobsDataSet)(Me.userControlDataGridaOrderJobs.DataGrid)

            'Add service
            Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), aService)

        End Sub
#Region " Catch the WorkWith Mode"

        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                ' Setting the mode rewrites the title right away. Load still reads the mode only
                ' once, so later changes do not re-wire the double-click handler.
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

#End Region

#Region "Catch the FillMethod property"

        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                ' Only stored here; it takes effect on the next FillData, whether from Load, a
                ' refresh command or the update event.
                m_FillByMethod = Value
            End Set
        End Property

#End Region

#Region "Catch FillByRow property"

        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                ' Recomputes the title from the current mode; the row itself is not used for the
                ' title.
                SetSmartPartInfoInformation()
            End Set
        End Property

#End Region

#Region "Select record property"

        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property
#End Region

#Region "Set smartpartinfo title and description property after user select mode"

        Private Sub SetSmartPartInfoInformation()
            ' For example, in Select mode the title becomes Resources.Select followed by "
            ' aOrderJobs ", with a trailing space. Any other mode uses Resources.Workwith. The
            ' description is copied from the title.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aOrderJobs ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aOrderJobs ", Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

#End Region


#Region "Form and Control Events"

        Private Sub aOrderJobsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' The mode is read only once, here, so WorkWithMode must be set before the control
            ' loads. In Select mode a double click on a row selects. Otherwise only a
            ' double click on a row opens the record for editing.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

                AddHandler Me.userControlDataGridaOrderJobs.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler Me.userControlDataGridaOrderJobs.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            'va avec le service generique
            Me.userControlDataGridaOrderJobs.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            ' The grid itself allows no edits, deletes or additions. Records change only through
            ' the controller's Insert, Update, Delete and Copy calls, while filtering and
            ' multi-column header sorting stay available.
            Me.userControlDataGridaOrderJobs.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            Me.userControlDataGridaOrderJobs.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            Me.userControlDataGridaOrderJobs.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            Me.userControlDataGridaOrderJobs.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

            'Fetch Data
            FillData()

        End Sub

        ''' <summary>
        ''' Its EventArgs parameter accepts the grid's DoubleClickRowEventArgs, so a double click in
        ''' Select mode goes down the same path as the Select command.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

#End Region

#Region "FillData"

        ''' <summary>
        ''' The fill name and its key value must be on the data control before Fill runs, which is
        ''' why the Select Case comes first. Only Deklarit.Exception is caught and shown to the
        ''' user; any other exception reaches the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try


                ' Call the appropriate DataAccessObject method based on the FillMethod..
                Select Case m_FillByMethod
                    Case "FillByOrderID" : FillFillByOrderID()
                    Case "FillByJobID" : FillFillByJobID()
                    Case Else : userControlDataGridaOrderJobs.FillMethod = "Fill"
                End Select


                'Call the datacontrol's FillData method to load the data...
                userControlDataGridaOrderJobs.Fill()


                'When form loaded, add dataset to the workitem to all validation and processing module to access DataSet
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The cast must match the mode: Select mode expects an
                    ' aOrderJobsSelectionListWorkItem and any other mode an
                    ' aOrderJobsWorkWithWorkItem. A mismatched WorkItem throws
                    ' InvalidCastException, which the Catch below does not handle.
                    CType(Me.m_Controller.WorkItem, WorkItems.aOrderJobsSelectionListWorkItem).DataSet = userControlDataGridaOrderJobs.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, WorkItems.aOrderJobsWorkWithWorkItem).DataSet = userControlDataGridaOrderJobs.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

#End Region

#Region "FillDataMethods"
        ''' <summary>
        ''' Configures the data control to load only jobs for one OrderID taken from m_FillByRow.
        ''' CLng throws if that column holds DBNull. The control text changes only when
        ''' FormHelperClass.GetDescription returns an empty string for the row.
        ''' </summary>
        Private Sub FillFillByOrderID()
            Dim stMessage As String = ""
            userControlDataGridaOrderJobs.FillMethod = "FillByOrderID"
            userControlDataGridaOrderJobs.FillByOrderIDOrderID = CLng(GetValueFromRow("OrderID", "OrderID"))
            ' With OrderID 42, stMessage becomes ",42 ". Substring(1) drops the leading comma, so
            ' the text ends in " 42 ".
            stMessage = stMessage & "," & userControlDataGridaOrderJobs.FillByOrderIDOrderID.ToString & " "
            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "aOrderJobs " & Resources.For & " " & stMessage.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "aOrderJobs " & Resources.For & " " & stMessage.Substring(1)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Mirrors FillFillByOrderID for a JobID key: it sets the fill name, reads and converts
        ''' JobID, and builds the same "for &lt;id&gt;" text when the row has no description.
        ''' </summary>
        Private Sub FillFillByJobID()
            Dim stMessage As String = ""
            userControlDataGridaOrderJobs.FillMethod = "FillByJobID"
            userControlDataGridaOrderJobs.FillByJobIDJobID = CLng(GetValueFromRow("JobID", "JobID"))
            stMessage = stMessage & "," & userControlDataGridaOrderJobs.FillByJobIDJobID.ToString & " "
            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "aOrderJobs " & Resources.For & " " & stMessage.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "aOrderJobs " & Resources.For & " " & stMessage.Substring(1)
                End If
            End If
        End Sub

#End Region

#Region "GetValueFromRow"

        ''' <summary>
        ''' Prefers a column named fieldSuperTypeName and falls back to fieldName. Both callers pass
        ''' the same name twice, so both branches read the same column. If the column is absent, the
        ''' DataRow indexer throws.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function
#End Region

#Region "Write info to SmartPartManagerService"
        Private Sub ShowMessage(ByVal msg As String)

            ' Uses the current description as the caption, so the caption reflects the mode set
            ' before the failure.
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End Sub
#End Region

#Region "DataDrid DoubleClickHandler for double click the row"
        ''' <summary>
        ''' Attached only outside Select mode. A double click during loading, or with no active row
        ''' or cell, does nothing.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
            ' if no grid load in progress and grid has a current row (i.e. is not empty) and there is an active cell in it
            If Not userControlDataGridaOrderJobs.DataGrid.GridLoading AndAlso
                Not userControlDataGridaOrderJobs.DataGrid.ActiveRow Is Nothing AndAlso
                Not userControlDataGridaOrderJobs.DataGrid.ActiveCell Is Nothing Then
                ' Edit the record
                DefaultAction()
            End If
        End Sub
#End Region

#Region "DefaultAction after double click"

        ''' <summary>
        ''' Applies the same Active and current-row test as UpdateHandler before asking the
        ''' controller to edit the row.
        ''' </summary>
        Private Sub DefaultAction()
            ' If row is syncronized and there is data to bind to
            If InValidState() Then
                'Call the Controller Update method
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

#End Region

#Region "DataGrid actions"
        Private Sub DataGrid_SetFocus()
            If userControlDataGridaOrderJobs.DataGrid.Rows.Count > 0 _
                AndAlso Not userControlDataGridaOrderJobs.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridaOrderJobs.DataGrid.Rows(0).Activate()
            End If
        End Sub
#End Region

#Region "Automatic subscriber for the Refresh event by the Business Component"

        ''' <summary>
        ''' The event broker runs this on the UI thread when the business component reports an
        ''' aOrderJobs update. It refills with the stored fill method and row, and unlike the
        ''' Refresh command it does not check the WorkItem status.
        ''' </summary>
        <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aOrderJobs", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

#End Region

#Region "ToolBar Actions"
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' Paging is switched off only for this one fill so the whole result loads. The
            ' previous FillByPage value is then put back for later fills.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim filterByPage As Boolean = userControlDataGridaOrderJobs.DataGrid.FillByPage
                userControlDataGridaOrderJobs.DataGrid.FillByPage = False
                FillData()
                userControlDataGridaOrderJobs.DataGrid.FillByPage = filterByPage
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Passes the filter row, not a grid row, so Insert also works on an empty grid. The
            ' argument is Nothing when no FillByRow was set.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                'Call the Controller Insert method
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                'Call the Controller Update method
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                'Call the Controller Delete method
                m_Controller.Delete(CurrentDataRow)
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.View(CurrentDataRow)
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                'Call the Controller Copy method
                m_Controller.Copy(CurrentDataRow)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Cancelling the dialog exports nothing. After a save, Process.Start opens the
                ' file with whatever program the shell associates with .xls.
                Using fileSchemaDialog As New SaveFileDialog()
                fileSchemaDialog.DefaultExt = "xls"
                fileSchemaDialog.Filter = "Excel file (*.xls)|*.xls"

                If fileSchemaDialog.ShowDialog() = DialogResult.OK Then
                    Using excelExporter As New UltraGridExcelExporter()
                    excelExporter.Export(userControlDataGridaOrderJobs.DataGrid, fileSchemaDialog.FileName)
                    End Using
                    Process.Start(fileSchemaDialog.FileName)
                End If
                End Using
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The first Print call attaches the grid print document to the preview dialog, and
            ' later calls reuse it. This setup runs even when the WorkItem is inactive; only
            ' showing the dialog is gated.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""

            End If
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

            ' The stored row may be Nothing when the grid has no current row. Setting DialogResult
            ' on the parent form closes a modally shown form with OK, and the caller then reads
            ' SelectedRow. This needs the control to be hosted on a form.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                'Return the selected row to the calling form and close current form..
                m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If

        End Sub
#End Region

        ''' <summary>
        ''' Keeps the controller's CurrentRow in step with the grid. When no current row exists, the
        ''' controller keeps its previous value.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If CurrentDataRow IsNot Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        ''' <summary>
        ''' Every row command depends on this: the WorkItem must be Active and the grid must have a
        ''' current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active _
             AndAlso Me.CurrentDataRow IsNot Nothing)
        End Function

#Region "CurrentDataRow for current Row"
        ''' <summary>
        ''' Turns the grid's CurrentRowIndex into a position in the data control's DataView. For
        ''' example, index 2 returns DataView(2).Row, and -1 returns Nothing.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If userControlDataGridaOrderJobs.DataGrid.CurrentRowIndex <> -1 Then
                    Return userControlDataGridaOrderJobs.DataView(userControlDataGridaOrderJobs.DataGrid.CurrentRowIndex).Row
                Else
                    Return Nothing
                End If
            End Get
        End Property

#End Region


    End Class
End Namespace
