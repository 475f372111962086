' Shows the xLicenses records in a read-only, filterable grid hosted in a Composite UI work item,
' and passes local commands (refresh, insert, update, delete, view, copy, export, print, select)
' to the injected controller. The constructor builds the title and description info and hooks row
' activation, so the controller's CurrentRow follows the grid. After injection, a selected-rows
' service for this grid is registered in the controller's work item. WorkWithMode should be set
' before Load, because Load reads it once to choose what a double-click does and then fills the
' grid. The local command handlers act only while the controller's work item is Active, and the
' row-based ones also need a current row.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports ValtatiaGeneric


Namespace SmartParts

    ''' <summary>
    ''' Implements de View to Work with xLicenses
    ''' </summary>
    <SmartPart()> _
    Public Class xLicensesWorkWith
        Implements _
            ISmartPartInfoProvider, _
            IFilteredView

        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Title and description both start as the same formatted work-with text;
            ' SetSmartPartInfoInformation overwrites both whenever WorkWithMode or FillByRow is
            ' assigned.
            Me.smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xLicensesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xLicensesDescription))
            Me.infoProvider = New SmartPartInfoProvider()
            ' The provider holds this same SmartPartInfo instance, so later changes to its Title
            ' and Description are made on the object that GetSmartPartInfo hands out.
            Me.infoProvider.Items.Add(smartPartInfo1)
            ' Hooked in the constructor rather than in Load, so the controller's CurrentRow is
            ' kept in step with every row activation, including those made during the first fill.
            AddHandler Me.userControlDataGridxLicenses.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
        End Sub

        ''' <summary>
        ''' Implementation of the GetSmartPartInfo method of the ISmartPartInfoProvider interface.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo _
            Implements ISmartPartInfoProvider.GetSmartPartInfo

            ' Returns whatever the provider holds for the requested type, which here is the single
            ' smartPartInfo1 added in the constructor.
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' CreateNew makes the ObjectBuilder create a fresh controller and inject it through this
        ''' setter when the view is built.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As xLicensesWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As xLicensesWorkWithController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Uses m_Controller.WorkItem, so the controller must already be injected when this runs.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim service As UltraGridSelectedRowsProviderService( _
                Of xLicensesDataSet) = New UltraGridSelectedRowsProviderService(Of xLicensesDataSet)(Me.userControlDataGridxLicenses.DataGrid)
            ' Registered under the interface type, so any code in the work item that asks for
            ' ISelectedRowsProviderService reads the selection of this view's grid.
            Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
        End Sub

        ''' <summary>
        ''' Receive WorkWithMode property value
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                ' The title is refreshed at once; the double-click wiring in Load reads the mode
                ' only at load time, so a later change does not rewire it.
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Receive FillMethod property value
        ''' </summary>
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Receive FillByRow DataRow value
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                ' The row is kept for InsertHandler, which passes it to the controller; the title
                ' is refreshed as well, although it depends only on the mode.
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Return selected Row in WorkWith View
        ''' </summary>
        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements IFilteredView.SelectedRow
            Get
                ' Assigned only by SelectHandler, so it stays Nothing until a row has been
                ' selected.
                Return Me.m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Set SmartParInfo Title and Description property
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            ' Select mode gets the Select resource text; every other mode gets the Workwith text.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} xLicenses ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} xLicenses ", Deklarit.Resources.Resources.Workwith)
            End If
            ' Description always mirrors the title; ShowMessage uses it as the message box
            ' caption.
            Me.smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' Configure the grid where the data will be shown and fill it
        ''' </summary>
        Private Sub xLicensesWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' In Select mode a double-click picks the row, just like the Select command; otherwise
            ' it runs DefaultAction, which opens the row for update.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridxLicenses.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler Me.userControlDataGridxLicenses.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If


            ' Inline delete, edit and add-new are switched off, so changes go only through the
            ' controller commands.
            Me.userControlDataGridxLicenses.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridxLicenses.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridxLicenses.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            ' Row filtering stays on so the user can narrow the list.
            Me.userControlDataGridxLicenses.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            ' Clicking a column header sorts by that single column and drops any previous sort.
            Me.userControlDataGridxLicenses.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' The grid is filled after the layout overrides are applied.
            FillData()

        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Forwards the double-click to the Select command handler, so both paths follow the
            ' same active-state check.
            SelectHandler(sender, e)
        End Sub


        ''' <summary>
        ''' Call the corresponding method of the controller to Fill a Dataset with records
        ''' </summary>
        ''' <remarks>
        ''' Uses: NetAdvantage.Controllers.xLicensesWorkWithController class
        ''' </remarks>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            ' Only Deklarit.Exception is caught and shown to the user; any other exception reaches
            ' the caller.
            Try
                Dim currentFillMethod As String = Me.m_FillByMethod

                ' The fill method is set to "Fill" before each load, and the user control passes
                ' it on to its inner grid.
                userControlDataGridxLicenses.FillMethod = "Fill"
                userControlDataGridxLicenses.Fill()
                ' The filled DataSet is published on the work item. The cast matches the mode, so
                ' a Select-mode view expects a selection-list work item and any other mode expects
                ' a work-with work item; a mismatch throws InvalidCastException.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.Controller.WorkItem, xLicensesSelectionListWorkItem).DataSet = userControlDataGridxLicenses.DataView.Table.DataSet
                Else
                    CType(Me.Controller.WorkItem, xLicensesWorkWithWorkItem).DataSet = userControlDataGridxLicenses.DataView.Table.DataSet
                End If
            Catch de As Deklarit.Exception
                ShowMessage(de.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Obtain the Value from the DataRow in two alternatives ways
        ''' </summary>
        ''' <param name="fieldSuperTypeName">Name of Field corresponding to an ObjectClass on Valtatia Object Model</param>
        ''' <param name="fieldName">Name of Field corresponding to a BusinessEntityDefinition on Valtatia Object Model</param>
        ''' <returns>The Value contained in the 'fieldSuperTypeName' DataColumn or in 'fieldName' DataColumn</returns>
        Private Function GetValueFromRow( _
            ByVal fieldSuperTypeName As String, _
            ByVal fieldName As String) As Object
            ' Prefers the supertype column when the FillByRow table has it, otherwise reads
            ' fieldName. FillByRow must be set first, and a missing fieldName column makes the
            ' indexer throw.
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow.Item(fieldSuperTypeName)
            Else
                Return m_FillByRow.Item(fieldName)
            End If
        End Function

        ''' <summary>
        ''' Show message 
        ''' </summary>
        ''' <param name="msg">Message to be displayed</param>
        Private Sub ShowMessage(ByVal msg As String)
            ' Informational, OK-only box whose caption is the current Description, for example
            ' "Select xLicenses " in Select mode.
            MessageBox.Show( _
                msg, _
                smartPartInfo1.Description, _
                MessageBoxButtons.OK, _
                System.Windows.Forms.MessageBoxIcon.Information)
        End Sub


#Region "Grid methods and events"


        ''' <summary>
        ''' Run the Default Action when a row with an active cell is double-clicked
        ''' and the grid is not loading
        ''' </summary>
        ''' <param name="sender">Object that rises the event</param>
        ''' <param name="e">Contains the DoubleClickRowEventArgs for the DoubleClickRow event</param>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Double-clicks are ignored while the grid is loading, or when there is no active row
            ' or no active cell.
            If Me.userControlDataGridxLicenses.DataGrid.GridLoading OrElse Me.userControlDataGridxLicenses.DataGrid.ActiveRow Is Nothing OrElse Me.userControlDataGridxLicenses.DataGrid.ActiveCell Is Nothing Then Return

            DefaultAction()
        End Sub

        ''' <summary>
        ''' Update the current row
        ''' </summary>
        Private Sub DefaultAction()
            ' InValidState reads as "in valid state": the work item is Active and a current row
            ' exists.
            If InValidState() Then
                Me.m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Put the focus in the first Row of the grid
        ''' </summary>
        Private Sub DataGrid_SetFocus()

            ' Get the first row of the grid and activate it.
            '
            If Me.userControlDataGridxLicenses.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridxLicenses.DataGrid.Rows(0) Is Nothing Then
                ' Activating row 0 also raises AfterRowActivate, which moves the controller's
                ' CurrentRow to that row.
                Me.userControlDataGridxLicenses.DataGrid.Rows(0).Activate()
            End If

        End Sub

#End Region


#Region "Commands Handlers"

        ''' <summary>
        ''' Handler the xLicensesModifyCommand to Refresh Grid
        ''' </summary>
        ''' <param name="sender">Reference to the WorkItem</param>
        ''' <param name="args">Argument ComponentEventArgs</param>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xLicenses", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            ' Raised on the UI thread when an xLicenses business component is updated, and reloads
            ' the grid whatever the work item status is.
            FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The paging flag is saved, switched off so every row loads, and put back after
                ' the fill, so later refreshes page as before.
                Dim m_FillByPage As Boolean = Me.userControlDataGridxLicenses.DataGrid.FillByPage
                Me.userControlDataGridxLicenses.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridxLicenses.DataGrid.FillByPage = m_FillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Passes FillByRow to the controller, which is Nothing unless a caller assigned
                ' it.
                Me.Controller.Insert(m_FillByRow)
            End If
        End Sub

        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.Controller.Update(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.Controller.Delete(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.Controller.View(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.Controller.Copy(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The save dialog, and the exporter inside it, are disposed when their Using
                ' blocks end.
                Using saveFileDialog1 As New SaveFileDialog()
                saveFileDialog1.DefaultExt = "xls"
                saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

                If saveFileDialog1.ShowDialog() = DialogResult.OK Then

                    Using ultraGridExcelExporter1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    ' Export the Grid to Excel
                    '
                    ultraGridExcelExporter1.Export(Me.userControlDataGridxLicenses.DataGrid, saveFileDialog1.FileName)
                    End Using
                    ' Opens the exported file with the application the shell associates with its
                    ' extension.
                    System.Diagnostics.Process.Start(saveFileDialog1.FileName)
                End If
                End Using
            End If

        End Sub


        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog is wired to the grid print document on the first print only;
            ' later calls reuse it.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If

            ' The setup above runs even when the work item is not Active, but the preview opens
            ' only when it is.
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The row is stored before the result is set, because setting DialogResult on a
                ' modal parent form closes it and the caller then reads SelectedRow.
                Me.m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

#End Region

        ''' <summary>
        ''' Handles AfterRowActivated event to set the CurrentRow property of the controller to the activated row.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            ' The controller's CurrentRow is left as it was when the grid has no current row.
            If Not CurrentDataRow Is Nothing Then
                Me.Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is Active and CurrentDataRow is not Nothing.
            InValidState = (Me.Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
        End Function

        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' An index of -1 means the grid has no current row.
                If userControlDataGridxLicenses.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                ' The grid's CurrentRowIndex is applied to the user control's DataView, and the
                ' DataRow behind that view item is returned.
                Return userControlDataGridxLicenses.DataView.Item(userControlDataGridxLicenses.DataGrid.CurrentRowIndex).Row
            End Get
        End Property

#Region " Attributes "
        ''' <summary>
        ''' Holds the enum's default value until WorkWithMode is set, and decides the title, the
        ''' double-click action and the work item cast.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow

        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Nothing unless FillByRow is set, and read by Insert and GetValueFromRow.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private smartPartInfo1 As SmartPartInfo
        Private infoProvider As SmartPartInfoProvider
        Private m_Controller As xLicensesWorkWithController
#End Region
    End Class
End Namespace
