' Hosts the aProcedures grid user control as a smart part that lists rows and sends commands to an
' injected controller. It works either as a browse-and-edit list or as a selection list, depending
' on WorkWithMode. The builder injects the controller, and the OnBuiltUp method then registers a
' selected-rows service on the controller's work item. On Load the grid is made read-only with
' filtering and single-column sorting, and double-click is wired according to the mode. FillData
' then loads the rows and hands the resulting DataSet to the work item. Most commands act only
' while the work item is Active. Update, Delete, View and Copy also require a current row, read
' through CurrentDataRow.
Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> Partial Public Class aProceduresWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Its Title and Description are rewritten by SetSmartPartInfoInformation whenever WorkWithMode
    ''' or FillByRow is set. ShowMessage uses its Description as the message box caption.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler, and read back by callers through SelectedRow once the parent
    ''' form's DialogResult is OK. It can be Nothing if no row was current.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Stored by the FillMethod setter. FillData sets the grid's fill method to "Fill" whatever
    ''' this holds.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Passed unchanged to the controller's Insert and read by GetValueFromRow. It stays Nothing
    ''' until FillByRow is set.
    ''' </summary>
    Private m_FillByRow As DataRow

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    ''' <summary>
    ''' Injected by the builder through the Controller property. Most handlers dereference it, so
    ''' they rely on injection having happened first.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aProceduresWorkWithController
    'myWorkWithDeclaration
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Title and description both start as the formatted work-with text. They are overwritten
        ' once a mode or filter row is assigned.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
            String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aProceduresDescription), _
            String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aProceduresDescription))

        'myDataGridDeclarationEnd

        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

        ' The provider answers GetSmartPartInfo with this one info object. The handler attached
        ' next keeps the controller's CurrentRow in step with the grid's active row.
        infoProvider.Items.Add(smartPartInfo1) 'myWorkWithDeclarationEnd
        'myAfterActivateRow
        AddHandler userControlDataGridaProcedures.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        'myAfterActivateRow
    End Sub

    Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        ' Delegates the type lookup to the provider built in the constructor.
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
    ''' <summary>
    ''' CreateNew makes the builder create a fresh controller and assign it here while the view is
    ''' built up.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aProceduresWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aProceduresWorkWithController)
            m_Controller = Value
        End Set
    End Property
    ''' <summary>
    ''' Runs after build-up, when m_Controller has already been injected, so its WorkItem is
    ''' available for service registration.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        'myGridServiceDeclaration
        Dim gridService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aProceduresDataSet)(userControlDataGridaProcedures.DataGrid)
        ' Registered under the interface type, so other parts of the work item can ask for the
        ' selected rows without knowing about this grid.
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), gridService)

    End Sub
    'myIFilteredViewPropertiesDeclaration

    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            ' Load reads this value to choose the double-click handler, so the mode must be set
            ' before the control loads to take effect there.
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            ' Refreshes the smart-part text as well, even though the title depends only on the
            ' mode.
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    Private Sub SetSmartPartInfoInformation()

        ' In Select mode the title becomes the Select resource text followed by " aProcedures ".
        ' Every other mode uses the Workwith resource text. Description is then copied from Title.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aProcedures ", Deklarit.Resources.Resources.Select)

        Else
            smartPartInfo1.Title = String.Format("{0} aProcedures ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    'myIFilteredViewPropertiesDeclarationEnd

    'myLoadDeclaration
    Private Sub aProceduresWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' In selection-list mode a double-click on a row confirms the choice.
        ' Otherwise only a row double-click opens the row for update.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode a double-click goes through Select_Click to SelectHandler. That
            ' stores the row and sets the parent form's DialogResult to OK.
            AddHandler userControlDataGridaProcedures.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            ' Otherwise a double-click goes through DataGrid_DoubleClickRow and DefaultAction to
            ' the controller's Update.
            AddHandler userControlDataGridaProcedures.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' Editing in the grid is turned off, so changes to rows are made only through the
        ' controller's Insert, Update, Delete and Copy commands.
        userControlDataGridaProcedures.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaProcedures.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaProcedures.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaProcedures.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaProcedures.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' Runs after the layout overrides, so the first fill already shows in the read-only
        ' layout.
        FillData()
    End Sub

    ''' <summary>
    ''' Adapts the grid's double-click event signature to the Select command handler.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub
    'myLoadDeclarationEnd


    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        ' Only the data library's exception type is caught and shown in a message box. Any other
        ' exception, including a failed work item cast, reaches the caller.
        Try
            Dim previousFillMethod As String = m_FillByMethod

            'oScopeaProceduresDataSetDeclaration
            userControlDataGridaProcedures.FillMethod = "Fill"
            ' Fills first, so the view's DataSet handed to the work item below already holds the
            ' loaded rows.
            userControlDataGridaProcedures.Fill()
            ' The work item's concrete type must match the mode: the selection-list work item in
            ' Select mode and the work-with work item otherwise.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aProceduresSelectionListWorkItem).DataSet = userControlDataGridaProcedures.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aProceduresWorkWithWorkItem).DataSet = userControlDataGridaProcedures.DataView.Table.DataSet
            End If
            'oScopeaProceduresDataSetDeclarationEnd
        Catch sqlEx As Deklarit.Exception
            ShowMessage(sqlEx.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName and falls back to fieldName when the filter
    ''' row's table has no such column. It requires FillByRow to have been set.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If

    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' Shown as an information box captioned with the current smart-part description.
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    'myDoubleClickRow
    'myDoubleClickRowDeclaration
    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks during loading are ignored. The update runs only when both an active row
        ' and an active cell exist.
        If userControlDataGridaProcedures.DataGrid.GridLoading Then
            Exit Sub
        ElseIf Not userControlDataGridaProcedures.DataGrid.ActiveRow Is Nothing AndAlso _
               Not userControlDataGridaProcedures.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub
    'myDoubleClickRowDeclarationEnd
    'myDoubleClickRowEnd

    Private Sub DefaultAction()
        ' The same guard and action as UpdateHandler, reached by double-click instead of the
        ' command.
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub
    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid holds at least one row.
        If Not userControlDataGridaProcedures.DataGrid.Rows.Count <= 0 AndAlso Not userControlDataGridaProcedures.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridaProcedures.DataGrid.Rows(0).Activate()
        End If
    End Sub

    'myRefreshGridDeclarationRefresh 
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aProcedures", _
                                                                     Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
   Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        ' Subscribed through the event broker on the UI thread, so any update to an aProcedures
        ' business component elsewhere triggers a full refill here.
        FillData()
    End Sub
    'myRefreshGridDeclarationRefreshEnd

    'myFillAllButtonDeclaration
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Paging is switched off for the duration of FillData so every row is loaded. The
            ' caller's paging setting is then put back.
            Dim previous As Boolean = userControlDataGridaProcedures.DataGrid.FillByPage
            userControlDataGridaProcedures.DataGrid.FillByPage = False
            FillData()
            userControlDataGridaProcedures.DataGrid.FillByPage = previous
        End If
    End Sub
    'myFillAllButtonDeclarationEnd
    'myRefreshButtonDeclaration
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub
    'myRefreshButtonDeclarationEnd
    'myInsertDeclaration
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Passes the filter row, which may be Nothing, so the controller can prefill the new
            ' record from it.
            m_Controller.Insert(Me.m_FillByRow)
        End If
    End Sub
    'myInsertDeclarationEnd

    'myUpdateDeclaration
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow) 'oUpdateDeclaration
        End If
    End Sub
    'myUpdateDeclarationEnd

    'myDeleteDeclaration
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow) 'oDeleteDeclaration
        End If
    End Sub
    'myDeleteDeclarationEnd

    'myViewDeclaration
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If
    End Sub
    'myViewDeclarationEnd

    'myCopyDeclaration
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub
    'myCopyDeclarationEnd

    'myExportExcelHandler
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Asks for an .xls path, exports the grid as currently displayed, then opens the file.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            'myExportExcelDeclaration
            Using ofd As New SaveFileDialog
            ofd.DefaultExt = "xls"
            ofd.Filter = "Excel file (*.xls)|*.xls"
            If ofd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExporter.Export(Me.userControlDataGridaProcedures.DataGrid, ofd.FileName)
                End Using
                ' Process.Start opens the exported file with whatever application the system
                ' associates with .xls.
                System.Diagnostics.Process.Start(ofd.FileName)
            End If
            End Using
            'myExportExcelDeclarationEnd
        End If
    End Sub
    'myExportExcelHandlerEnd
    'myPrintButtonHandler
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The print document is attached only on the first call, and later calls reuse the
        ' configured dialog.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        ' The preview is shown modally, owned by this control, only while the work item is Active.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub
    'myPrintButtonHandlerEnd
    'mySelectButtonHandler
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
   Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Stores the current row, possibly Nothing, before the parent form's DialogResult is
            ' set to OK, so SelectedRow is ready when a modal dialog closes.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
    'mySelectButtonHandlerEnd

    Private Sub DataGrid_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only non-null rows are pushed, so the controller keeps its last row when activation
        ' leaves no current row.
        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is Active and a row is current. Update, Delete, View, Copy
        ' and DefaultAction all depend on this.
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' The same -1 rule as the grid control's own property: no current row gives Nothing.
            ' Any other index is mapped through the inner control's DataView.
            If userControlDataGridaProcedures.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridaProcedures.DataView.Item( _
                    userControlDataGridaProcedures.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
End Class
End Namespace
