' Hosts the address-types grid as a composite UI smart part for browsing, editing or picking rows,
' and routes command-bar commands, double-clicks and a business-update event to an injected
' controller. Setting WorkWithMode or FillByRow rebuilds the smart part title. On load, the mode
' decides whether a double-click selects a row (it stores the row in SelectedRow and closes the
' parent form with OK) or asks the controller to update it. FillData reloads the grid and hands
' the grid's DataSet to the work item, whose concrete type is chosen by the mode. Row-based
' commands pass through InValidState, which requires an active work item and a current row, and
' row activation pushes the current row to the controller.
Imports DeKlarit.DeklaritException
Imports NetAdvantage.Controllers
Imports NetAdvantage.Services
Imports NetAdvantage.WorkItems
Imports DeKlarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports NetAdvantage.Business
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.Infragistics

Namespace SmartParts

    <SmartPart()> _
   Public Class xAddressTypesWorkWith
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Title and description both start from the same work-with resource format filled with
            ' the entity description; SetSmartPartInfoInformation overwrites them once a mode or
            ' filter row is set.
            smartPartInfo1 = New SmartPartInfo(String.Format(DeKlarit.Resources.Resources.WorkWithTitle, StringResources.xAddressTypesDescription), String.Format(DeKlarit.Resources.Resources.WorkWithTitle, StringResources.xAddressTypesDescription))
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            ' The handler is attached in the constructor rather than on load, so row activation is
            ' tracked from construction onward.
            AddHandler userControlDataGridxAddressTypes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            'Add any initialization after the InitializeComponent() call

        End Sub

        ''' <summary>
        ''' Delegates to the provider, which holds the single info item added in the constructor.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        Private infoProvider As SmartPartInfoProvider
        Private smartPartInfo1 As SmartPartInfo
        Private m_Controller As xAddressTypesWorkWithController
        ''' <summary>
        ''' CreateNew asks the object builder to create and inject a fresh controller for this view;
        ''' m_Controller stays Nothing until then, and every command handler dereferences it.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As xAddressTypesWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As xAddressTypesWorkWithController)
                m_Controller = Value
            End Set
        End Property

#Region "Selection List"
        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller is already set here. The grid's
        ''' selected-rows provider is registered in the controller's work item under
        ''' ISelectedRowsProviderService, so other parts of that work item can look it up by that
        ''' interface.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim selectedRowProviderService As  _
               New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xAddressTypesDataSet)(Me.userControlDataGridxAddressTypes.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowProviderService)

        End Sub
        ''' <summary>
        ''' The mode decides, on load, which double-click handler is attached and, in FillData,
        ''' which work item type the controller's work item is cast to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = value
            End Set
        End Property
        ''' <summary>
        ''' Used as the argument to the controller's Insert and read by GetValueFromRow; setting it
        ''' also rebuilds the smart part info.
        ''' </summary>
        Private m_FillByRow As DataRow
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return Me.m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' The title becomes the Select or Workwith resource text followed by " xAddressTypes ".
        ''' The description is copied from the title, so ShowMessage captions match it.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            ' Set AttachedGrid' smartpart information
            If m_WorkWithMode = DeKlarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xAddressTypes ", DeKlarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xAddressTypes ", DeKlarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

#End Region

        ''' <summary>
        ''' The handler choice is made once here, so changing WorkWithMode after load does not
        ''' change what a double-click does.
        ''' </summary>
        Private Sub xAddressTypesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            'Set Datagrid behavior
            If m_WorkWithMode = DeKlarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridxAddressTypes.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                'WorkwithMode.WorkWith, WorkwithMode.View
                AddHandler userControlDataGridxAddressTypes.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If
            ' The grid is locked against in-place delete, update and add, so edits only happen
            ' through controller commands. Row filtering and single-column sorting on header click
            ' stay available.
            Me.userControlDataGridxAddressTypes.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridxAddressTypes.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridxAddressTypes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridxAddressTypes.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridxAddressTypes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            Me.FillData()

        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectHandler(sender, e)
        End Sub

#Region " Commands "

        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Dim currentFillMethod As String = m_FillByMethod
                ' Each reload forces the "Fill" method on the inner control, whatever was stored
                ' through FillMethod.
                Me.userControlDataGridxAddressTypes.FillMethod = "Fill"
                Me.userControlDataGridxAddressTypes.Fill()
                ' CType throws InvalidCastException if the work item is not the type this mode
                ' expects, and that exception is not caught below.
                If m_WorkWithMode = DeKlarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.xAddressTypesSelectionListWorkItem).DataSet = Me.userControlDataGridxAddressTypes.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.xAddressTypesWorkWithWorkItem).DataSet = Me.userControlDataGridxAddressTypes.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                Me.ShowMessage(ex.Message)
            End Try
        End Sub
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

            ' If the filter row's table has a column named fieldSuperTypeName, that column is
            ' preferred; otherwise fieldName is used. m_FillByRow must already be set.
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        'This method is used in the implementation of the commands UpdateHandler, ViewHandler and DeleteHandler
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If Me.userControlDataGridxAddressTypes.DataGrid.CurrentRowIndex() = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridxAddressTypes.DataView.Item(Me.userControlDataGridxAddressTypes.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

        'The Double click command is executed by the userDataGrid the smartpart. Whenever the
        ' data grid detects a DoubleClickRow on the grid then the DoubleClickRow event is fired
        'and handled by this method. The behaviour triggered in this method depends on the WorkwithMode.
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Double-clicks are ignored while the grid is loading, and nothing happens unless both
            ' an active row and an active cell exist.
            If Me.userControlDataGridxAddressTypes.DataGrid.GridLoading Then Exit Sub
            If Not Me.userControlDataGridxAddressTypes.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridxAddressTypes.DataGrid.ActiveCell Is Nothing Then
                Me.DefaultAction()
            End If
        End Sub

        'DefaultAction is used whenever no button command bar is presented 
        'in the smartpart. In this case this action of an DoubleClickRow is
        'to execute the Update command.
        Private Sub DefaultAction()
            ' Goes through the same guard as the Update command, so a double-click with no current
            ' row or an inactive work item is a no-op.
            If InValidState() Then m_Controller.Update(CurrentDataRow)
        End Sub


        'Actives the first grid row
        Private Sub DataGrid_SetFocus()
            'Set the focus on the first row
            If Me.userControlDataGridxAddressTypes.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridxAddressTypes.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridxAddressTypes.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' The subscription is delivered on the UI thread, so the reload touches grid controls from
        ''' that thread even when the update is published elsewhere.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xAddressTypes", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            Me.FillData()
        End Sub


        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' Paging is switched off for a single fill so that every row is loaded, then the
            ' previous setting is put back.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim filterByPage As Boolean = Me.userControlDataGridxAddressTypes.DataGrid.FillByPage
                Me.userControlDataGridxAddressTypes.DataGrid.FillByPage = False
                Me.FillData()
                Me.userControlDataGridxAddressTypes.DataGrid.FillByPage = filterByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.FillData()
            End If
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Passes the filter row rather than the current grid row, so Insert does not
                ' require a selection; it passes Nothing when no FillByRow was set.
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then m_Controller.Update(CurrentDataRow)
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then m_Controller.Delete(CurrentDataRow)
        End Sub


        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then m_Controller.View(CurrentDataRow)
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then m_Controller.Copy(CurrentDataRow)
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Both the dialog and the exporter are disposed by Using. The export runs only
                ' when the user confirms with OK, after which Process.Start opens the written file
                ' with the application registered for .xls.
                Using fileDialog As New SaveFileDialog()
                fileDialog.DefaultExt = "xls"
                fileDialog.Filter = "Excel file (*.xls)|*.xls"
                If fileDialog.ShowDialog() = DialogResult.OK Then
                    Using exporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    exporter.Export(Me.userControlDataGridxAddressTypes.DataGrid, fileDialog.FileName)
                    End Using
                    Process.Start(fileDialog.FileName)
                End If
                End Using
            End If


        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog is bound to the grid print document only on first use and reused
            ' afterwards; this setup runs even when the work item is inactive, but the dialog is
            ' shown only when it is active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If

        End Sub
        'The Select command is executed by the workwith smartpart. The selected
        ' row is sent to the current view (the one that calls SelectionListCommand.Show
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' CurrentDataRow may be Nothing here, so SelectedRow can be Nothing. Setting the
            ' parent form's DialogResult closes a modally shown form, and the caller then reads
            ' SelectedRow.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' CurrentDataRow is resolved again from the grid index on each read, so the stored row
            ' is the one current at assignment time.
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub
        ' Return true if the Workitem State is Active and there is a current row selected
        Private Function InValidState() As Boolean
            ' This shared gate is used by Update, Delete, View, Copy and DefaultAction.
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
                  Not Me.CurrentDataRow Is Nothing)
        End Function
#End Region

    End Class

End Namespace
