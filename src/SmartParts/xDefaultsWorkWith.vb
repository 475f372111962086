' Hosts the xDefaults grid user control as a Composite UI smart part that works either as a
' selection list (Select mode) or as a work-with view, and routes grid gestures and local commands
' to an injected controller. ObjectBuilder creates Controller, then calls
' AddSelectedRowProviderService after build-up; the host sets WorkWithMode, FillMethod and
' FillByRow through IFilteredView, and the mode and row setters rewrite the title. On load, the
' double-click behaviour is chosen by mode, the grid is made read-only with filtering and sorting,
' and FillData loads rows and hands their DataSet to the work item. Every command handler except
' Print acts only while the work item is Active, and the row-based commands also need a current
' row.
Namespace SmartParts
#Region " xDefaultsWorkWith "
    ''' <summary>
    ''' Main form that will contain the grid with information on xDefaults .
    ''' </summary>
    ''' <remarks>
    ''' Use this control for your Windows Forms 
    ''' </remarks>
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Public Class xDefaultsWorkWith
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider _
                   , Deklarit.Practices.CompositeUI.IFilteredView

        ''' <summary>
        ''' The only info object given to infoProvider; SetSmartPartInfoInformation rewrites its
        ''' title and description whenever the mode or filter row changes.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

#Region " Constructors "

        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Title and description start as the same formatted WorkWithTitle text and are
            ' replaced once WorkWithMode or FillByRow is set.
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xDefaultsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xDefaultsDescription))
            Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            ' Wired in the constructor, not on load, so the controller's CurrentRow follows row
            ' activation from the start.
            AddHandler userControlDataGridxDefaults.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub

#End Region

        ''' <summary>
        ''' Holds the enum's default until the host sets it; every value other than Select is
        ''' treated as work-with.
        ''' </summary>
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler and read by the host through SelectedRow after the dialog
        ''' returns OK.
        ''' </summary>
        Private m_RowSelected As System.Data.DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Passed to the controller's Insert as context; it stays Nothing unless the host sets
        ''' FillByRow.
        ''' </summary>
        Private m_FillByRow As DataRow
        'Implementation of the ISmartPartInfoProvider interface
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As NetAdvantage.Controllers.xDefaultsWorkWithController
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            ' Delegates to the provider, which holds only smartPartInfo1.
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
        ''' <summary>
        ''' CreateNew makes ObjectBuilder create a controller and inject it when the view is built;
        ''' m_Controller is Nothing before then, and every handler that reaches the work item
        ''' depends on it.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.xDefaultsWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xDefaultsWorkWithController)
                m_Controller = Value
            End Set
        End Property
        ''' <summary>
        ''' OnBuiltUp runs this after injection, so Controller and its WorkItem already exist. The
        ''' service wraps the inner UltraGrid and is registered under the
        ''' ISelectedRowsProviderService interface, so other code in the work item can read the
        ''' grid's selected rows by that key.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim service As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xDefaultsDataSet)(Me.userControlDataGridxDefaults.DataGrid)
            Me.Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
        End Sub

        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                ' The title is recomputed at once so the caption matches the new mode.
                SetSmartPartInfoInformation()
            End Set
        End Property
        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property
        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                m_FillByRow = Value
                ' The title does not depend on the row's contents, but setting a filter row still
                ' resets the title and description.
                SetSmartPartInfoInformation()
            End Set
        End Property
        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                ' Nothing until SelectHandler runs; it can also be Nothing if Select ran while no
                ' row was current.
                SelectedRow = m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Select mode is the selection list, so its title uses the Select text.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' For example, Select mode gives the Select resource text followed by " xDefaults
                ' ", including its trailing space; the description then copies the title, so
                ' message box captions match it.
                smartPartInfo1.Title = String.Format("{0} xDefaults ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xDefaults ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub
        ''' <summary>
        ''' The handler is chosen from WorkWithMode at load time, so the mode must be set before the
        ''' view loads; changing it later does not rewire the double click.
        ''' </summary>
        Private Sub xDefaultsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            'find xDefaults Record.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In Select mode a double click on a row selects. Other modes open the
                ' current row for update only through a row double click.
                AddHandler userControlDataGridxDefaults.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridxDefaults.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' Editing in the grid is turned off, so inserts, updates and deletes go only through
            ' the controller commands; filtering and single-column sorting stay available.
            With userControlDataGridxDefaults.DataGrid.DisplayLayout.Override
                .AllowDelete = Infragistics.Win.DefaultableBoolean.False
                .AllowUpdate = Infragistics.Win.DefaultableBoolean.False
                .AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            End With

            FillData()
        End Sub
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub


        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try
                Dim currentFillMethod As String = m_FillByMethod
                ' The fill method is reset to "Fill" on every call before filling.
                userControlDataGridxDefaults.FillMethod = "Fill"
                ' Goes through the user control to the inner grid, so its FillByPage and PageSize
                ' settings govern how many rows load.
                userControlDataGridxDefaults.Fill()
                ' The cast must match the mode: Select expects the work item to be an
                ' xDefaultsSelectionListWorkItem and other modes an xDefaultsWorkWithWorkItem, or
                ' the cast throws, and that exception is not a Deklarit.Exception.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.Controller.WorkItem, NetAdvantage.WorkItems.xDefaultsSelectionListWorkItem).DataSet = userControlDataGridxDefaults.DataView.Table.DataSet
                Else
                    CType(Me.Controller.WorkItem, NetAdvantage.WorkItems.xDefaultsWorkWithWorkItem).DataSet = userControlDataGridxDefaults.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            ' Uses the supertype column name when the filter row's table has that column and falls
            ' back to the plain field name; m_FillByRow must not be Nothing.
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function
        Private Sub ShowMessage(ByVal msg As String)
            ' The caption is the smart part description, which equals the title once
            ' SetSmartPartInfoInformation has run.
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub


#Region " WinGrid Event Handlers "
        ''' <summary>
        ''' Attached only outside Select mode. It also requires both an active row and an active
        ''' cell, so a double click that leaves no active cell does nothing.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            'Prevent the workwith autocommand if the grid is loading.
            If userControlDataGridxDefaults.DataGrid.GridLoading Then
                Return
            End If
            If userControlDataGridxDefaults.DataGrid.ActiveRow IsNot Nothing AndAlso _
                            userControlDataGridxDefaults.DataGrid.ActiveCell IsNot Nothing Then
                DefaultAction()
            End If
        End Sub

#End Region

#Region " WorkWith Command Handlers "
#Region "WhenView then EditAction"
        ''' <summary>
        ''' In work-with mode, a double click opens the current row for update, under the same guard
        ''' as the Update command.
        ''' </summary>
        Private Sub DefaultAction()
            If InValidState() Then
                m_Controller.Update(Me.CurrentDataRow)
            End If
        End Sub

#End Region

        Private Sub DataGrid_SetFocus()
            If userControlDataGridxDefaults.DataGrid.Rows.Count > 0 AndAlso _
               userControlDataGridxDefaults.DataGrid.Rows(0) IsNot Nothing Then
                ' Activating the first row raises AfterRowActivate, which in turn updates the
                ' controller's CurrentRow.
                userControlDataGridxDefaults.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' The event broker calls this when the xDefaults updated topic is published and marshals
        ''' it to the UI thread, so the grid is refilled from that thread.
        ''' </summary>
        <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xDefaults", _
         Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
         Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
         Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Paging is turned off only for this fill, so all rows load, and the saved setting
                ' is then put back; a later Refresh therefore fills by page again if it did
                ' before.
                Dim fillbypage As Boolean = userControlDataGridxDefaults.DataGrid.FillByPage
                userControlDataGridxDefaults.DataGrid.FillByPage = False
                FillData()
                userControlDataGridxDefaults.DataGrid.FillByPage = fillbypage
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
            Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
             Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Passes the filter row rather than the current row, so Insert needs no selection;
                ' the argument is Nothing when no filter row was set.
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
         Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' InValidState requires an Active work item and a current row, so Update, Delete, View
            ' and Copy do nothing on an empty grid.
            If InValidState() Then
                m_Controller.Update(Me.CurrentDataRow)
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
         Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Delete(Me.CurrentDataRow)
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
             Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.View(Me.CurrentDataRow)
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
         Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Copy(Me.CurrentDataRow)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
            Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Both the dialog and the exporter are disposed by Using; after export,
                ' Process.Start opens the saved file with whatever program the system associates
                ' with it.
                Using fileDialog As New SaveFileDialog
                fileDialog.DefaultExt = "xls"
                fileDialog.Filter = "Excel file (*.xls)|*.xls"
                If fileDialog.ShowDialog = DialogResult.OK Then
                    Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    excelExporter.Export(Me.userControlDataGridxDefaults.DataGrid, fileDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(fileDialog.FileName)
                End If
                End Using
            End If
        End Sub
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
            Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The preview dialog is set up on first use only, with the grid's print document as
            ' its document.
            If IsNothing(UltraPrintPreviewDialog1.Document) Then
                Me.UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
                Me.UltraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.UltraPrintPreviewDialog1.Document.DocumentName = ""
                Me.UltraPrintPreviewDialog1.Text = ""
            End If
            ' The setup above runs even when the work item is not Active; only showing the preview
            ' depends on that status.
            If Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                UltraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
            Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' The current row may be Nothing here. Setting DialogResult on a modal parent form
                ' closes it, after which the host reads SelectedRow; this requires the view to be
                ' inside a form.
                m_RowSelected = Me.CurrentDataRow
                ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub
#End Region

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            ' Only a non-empty row is passed on, so the controller keeps its previous CurrentRow
            ' when nothing is current.
            If Me.CurrentDataRow IsNot Nothing Then
                Me.m_Controller.CurrentRow = Me.CurrentDataRow
            End If
        End Sub


        ''' <summary>
        ''' True only when the work item is Active and the grid has a current row; each row-based
        ''' command uses it as its guard.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso _
                      Me.CurrentDataRow IsNot Nothing
        End Function
        ''' <summary>
        ''' Same index-to-DataView mapping as in the user control, reached through the wrapped
        ''' control; -1 gives Nothing.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If userControlDataGridxDefaults.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridxDefaults.DataView.Item(userControlDataGridxDefaults.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

    End Class
#End Region

End Namespace
