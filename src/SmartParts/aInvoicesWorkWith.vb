Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Microsoft.VisualBasic
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.Services
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Namespace SmartParts

#Region "WorkWith"
    ''' <summary>
    ''' Invoice list view: the workspace reads its title from the provider, and the mode, fill row
    ''' and controller must be set before Load, because the Load handler reads the mode once.
    ''' </summary>
    <SmartPart()> _
    Public Class aInvoicesWorkWith
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
        Implements Deklarit.Practices.CompositeUI.IFilteredView

        Private smartPartInfo1 As SmartPartInfo

        Public Sub New()
            InitializeComponent()
            ' Placeholder title and description; setting WorkWithMode or FillByRow replaces both
            ' with the mode-based text.
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aInvoicesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aInvoicesDescription))
            Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            Me.infoProvider.Items.Add(Me.smartPartInfo1)
            ' Attached in the constructor, not in Load, so the controller's CurrentRow follows row
            ' activation from the first fill onward.
            AddHandler userControlDataGridaInvoices.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub


        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' The CreateNew attribute makes ObjectBuilder inject a new controller when the view is
        ''' built up.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.aInvoicesWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aInvoicesWorkWithController)
                m_Controller = Value
            End Set
        End Property

        ' <summary>
        ' To add Selected Row Services
        ' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            ' OnBuiltUp runs after injection, so Controller and its WorkItem are available here;
            ' the service reads selected rows straight from the inner grid.
            Dim service As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aInvoicesDataSet) = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aInvoicesDataSet)(userControlDataGridaInvoices.DataGrid)
            Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
        End Sub

        'Initiate the mode of the work with for the current aInvoices ( WorkWithModeType.Select or WorkWithModeType.WorkWith )
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                ' The title depends only on the mode, so it is rebuilt each time the mode changes.
                SetSmartPartInfoInformation()
            End Set
        End Property
        'Initiate the Method used to fill the Grid
        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property
        'Initiate the DataRow filtering the Selection of aInvoices
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property
        'Value of the Selected Row
        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode ' Current mode of the work with ( WorkWithModeType.Select or WorkWithModeType.WorkWith )
        Private m_RowSelected As DataRow ' Row selected
        Private m_FillByMethod As String = "" 'Method used to fill the Grid

        Private m_FillByRow As DataRow
        Private m_Controller As NetAdvantage.Controllers.aInvoicesWorkWithController


        ' Set the Title of the SmartPartInfo

        Private Sub SetSmartPartInfoInformation()

            ' With a "Select" resource of "Select" the title becomes "Select aInvoices ", trailing
            ' space included.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} aInvoices ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} aInvoices ", Deklarit.Resources.Resources.Workwith)
            End If

            ' The description mirrors the title because ShowMessage uses it as the message box
            ' caption.
            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
        End Sub


        ''' <summary>
        ''' Runs once. In select mode a double-click on a row selects; otherwise only a
        ''' row double-click opens the edit action. Changing WorkWithMode after Load does not swap
        ''' these handlers.
        ''' </summary>
        Private Sub aInvoicesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            'On Double Click behaviour depending on the Work With Mode
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridaInvoices.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridaInvoices.DataGrid.DoubleClickRow, New DoubleClickRowEventHandler(AddressOf DataGrid_DoubleClickRow)
            End If

            'Initialazing read only mode for grid
            userControlDataGridaInvoices.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            ' The grid is read-only; all changes go through the controller actions.
            userControlDataGridaInvoices.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridaInvoices.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

            'Initialazing allows users to filter records
            userControlDataGridaInvoices.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            'Initialazing allows users to sort by column by clicking on the header
            userControlDataGridaInvoices.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' The inner grid has FillAtStartup set to False, so this is the first load of data.
            FillData()

        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Fills the grid and then hands its DataSet to the work item. The cast matches the mode:
        ''' select mode needs an aInvoicesSelectionListWorkItem, otherwise an
        ''' aInvoicesWorkWithWorkItem. A mismatch throws InvalidCastException, which the Catch below
        ''' does not handle.
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try
                Dim FillByMethod As String = m_FillByMethod
                userControlDataGridaInvoices.FillMethod = "Fill"

                userControlDataGridaInvoices.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Controller.WorkItem, WorkItems.aInvoicesSelectionListWorkItem).DataSet = userControlDataGridaInvoices.DataView.Table.DataSet
                Else
                    CType(Controller.WorkItem, WorkItems.aInvoicesWorkWithWorkItem).DataSet = userControlDataGridaInvoices.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ' Only Deklarit exceptions are shown to the user; any other exception propagates
                ' to the caller.
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            System.Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Sub

        'Launch DefaultAction when double clicking on the row
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
            ' Ignores double-clicks during loading, and those with no active row or active cell,
            ' such as on headers or empty space.
            If Not userControlDataGridaInvoices.DataGrid.GridLoading AndAlso Not userControlDataGridaInvoices.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridaInvoices.DataGrid.ActiveCell Is Nothing Then
                DefaultAction()
            End If
        End Sub

        'Default action to launch when double clicking on a row - Update
        Private Sub DefaultAction()
            ' Opens the current row for update, but only while the work item is active and a row
            ' is current.
            If InValidState() Then m_Controller.Update(CurrentDataRow)
        End Sub

        Private Sub DataGrid_SetFocus()
            If userControlDataGridaInvoices.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridaInvoices.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridaInvoices.DataGrid.Rows(0).Activate()
            End If
        End Sub

#Region "Local Command Handler"
        ' <summary>
        ' Refresh grid
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="args"   > A ComponentEventArgs passed by the event. It could contain specific informations on the event.
        '
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aInvoices", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            ' Any publish on this topic refills the grid on the UI thread, whatever the work item
            ' status, unlike the Refresh command.
            FillData()
        End Sub

        ' <summary>
        ' Fill data
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' Loads every row by turning paging off for a single fill, then restores the previous
            ' paging setting so later refreshes page as before.
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim fillByPage As Boolean = userControlDataGridaInvoices.DataGrid.FillByPage
                userControlDataGridaInvoices.DataGrid.FillByPage = False
                FillData()
                userControlDataGridaInvoices.DataGrid.FillByPage = fillByPage
            End If
        End Sub




        ' <summary>
        ' Refresh data
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        ' <summary>
        ' Insert a new aInvoices
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Needs no current row; passes the filter row, which is Nothing if FillByRow was
                ' never set.
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        ' <summary>
        ' Update a aInvoices
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Requires an active work item and a current row; otherwise nothing happens.
            If InValidState() Then Controller.Update(CurrentDataRow)
        End Sub


        ' <summary>
        ' Delete a aInvoices
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Same precondition as Update: an active work item and a current row.
            If InValidState() Then Controller.Delete(CurrentDataRow)
        End Sub

        ' <summary>
        ' View a aInvoices
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            ' Same precondition as Update: an active work item and a current row.
            If InValidState() Then Controller.View(CurrentDataRow)
        End Sub

        ' <summary>
        ' Copy a aInvoices
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Same precondition as Update: an active work item and a current row.
            If InValidState() Then Controller.Copy(CurrentDataRow)
        End Sub

        ' <summary>
        ' Export a aInvoices in a excel file
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using SaveFile As SaveFileDialog = New SaveFileDialog
                ' DefaultExt adds ".xls" when the user types a name with no extension.
                SaveFile.DefaultExt = "xls"
                SaveFile.Filter = "Excel file (*.xls)|*.xls"
                If SaveFile.ShowDialog() = DialogResult.OK Then
                    Using exporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    exporter.Export(userControlDataGridaInvoices.DataGrid, SaveFile.FileName)
                    End Using
                    ' Opens the exported file with the program the shell associates with .xls
                    ' files.
                    System.Diagnostics.Process.Start(SaveFile.FileName)
                End If
                End Using
            End If
        End Sub

        ' <summary>
        ' Print the grid
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The print document is attached on the first call only and reused afterward; this
            ' happens even when the work item is not active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Passing the view as the owner keeps the preview modal to this window.
                Me.ultraPrintPreviewDialog1.ShowDialog(CType(Me, IWin32Window))
            End If
        End Sub

        ' <summary>
        ' Select a aInvoices
        ' </summary>
        ' <param name="sender"> The sender of the event. This parameter contains a reference to the control that raised the event. All event handlers have a sender parameter; the specific type depends on the context of the event.
        ' <param name="e"> An System.EventArgs object that contains the event data.
        '
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Closes the hosting form with OK, so the view must sit on a form; SelectedRow may
            ' still be Nothing if no row was current.
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                'Set the Selected Row
                m_RowSelected = CurrentDataRow
                ' If no action define on double click, CloseWindow when double click on a row
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            ' Only non-null rows are passed on, so when activation leaves no current row the
            ' controller keeps the last one.
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub


#End Region 'Local Command Handler

#Region " Private Members "

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no current row; any other index is looked up in the grid's
                ' DataView.
                If userControlDataGridaInvoices.DataGrid.CurrentRowIndex = -1 Then
                    'no row.
                    Return Nothing
                Else
                    Return userControlDataGridaInvoices.DataView.Item(userControlDataGridaInvoices.DataGrid.CurrentRowIndex).Row()
                End If
            End Get
        End Property

        ' <summary>
        ' This private function is used to securise the before / after call of the controller .
        ' <returns>boolean value that specifie if the before / after can proceed .
        '
        Private Function InValidState() As Boolean
            ' AndAlso skips the row lookup when the work item is not active.
            Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not (CurrentDataRow Is Nothing)
        End Function

#End Region 'Private Members

    End Class
#End Region

End Namespace
