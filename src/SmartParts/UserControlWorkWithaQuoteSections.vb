' Presents a read-only, filterable grid of aQuoteSections rows inside a composite UI work item and
' turns local commands such as Insert, Update, Delete, View, Copy, Select, Refresh, FillAll,
' ExportExcel and Print into calls on the injected controller. The builder injects the controller
' first, then the OnBuiltUp step registers a selected-rows provider in the controller's work item
' services, so Controller must be set before that step runs. The work item writes WorkWithMode,
' FillMethod and FillByRow, and the mode decides both the title and what a double-click does. Each
' successful FillData pushes the grid's DataSet onto the work item. Row-based commands act on the
' grid's current row only while the work item is Active.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services


Namespace SmartParts

    <SmartPart() _
    > Public Class aQuoteSectionsWorkWith
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

        ''' <summary>
        ''' Single info object shared by the provider and by SetSmartPartInfoInformation, which
        ''' rewrites its title; ShowMessage also uses its Description as the message box caption.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo

        'work with variables
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler, so SelectedRow returns Nothing until a row has been picked.
        ''' </summary>
        Private m_RowSelected As DataRow

        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Parent row handed in by the work item; it is passed to the controller on Insert and read
        ''' by GetValueFromRow, and it stays Nothing until FillByRow is assigned.
        ''' </summary>
        Private m_FillByRow As DataRow

        Private infoProvider As SmartPartInfoProvider

        Sub New()
            MyBase.New()

            InitializeComponent()

            ' Title and description both start as the localized work-with title formatted with the
            ' entity description; SetSmartPartInfoInformation replaces them once a mode or parent
            ' row is assigned.
            smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuoteSectionsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuoteSectionsDescription))
            infoProvider = New SmartPartInfoProvider()

            infoProvider.Items.Add(smartPartInfo1)

            ' Wired in the constructor rather than on load, so row activations from the first fill
            ' onward keep the controller's CurrentRow in step with the grid.
            AddHandler userControlDataGridaQuoteSections.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

        End Sub

#Region "ISmartPartInfoProvider"

        Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo

            ' Delegates to the provider that holds smartPartInfo1, so later title changes made to
            ' that same object are what the host gets.
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)

        End Function

#End Region

        Private m_Controller As NetAdvantage.Controllers.aQuoteSectionsWorkWithController
        ''' <summary>
        ''' CreateNew makes the object builder construct a fresh controller for this view; every
        ''' command handler dereferences it.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.aQuoteSectionsWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aQuoteSectionsWorkWithController)
                m_Controller = Value
            End Set
        End Property


#Region "Register SelectedRowProviderService"

        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller and its WorkItem exist here; other parts
        ''' of the work item can then get the grid's selected rows under the
        ''' ISelectedRowsProviderService key.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim selectedRowsProvider As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aQuoteSectionsDataSet) = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aQuoteSectionsDataSet)(userControlDataGridaQuoteSections.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProvider)
        End Sub

#End Region

#Region "IFilteredView"
        'Set Work with Mode.
        ' This method is called From he Workitem to pass the workwithMode
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode

            Set(ByVal Value As WorkWithMode)
                ' The title depends on the mode, so it is recomputed on every assignment.
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        'Set FillMethod
        ' The name of the filling method
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod

            Set(ByVal Value As String)
                'SetFill method
                m_FillByMethod = Value
            End Set
        End Property

        'Set FillByRow
        ' Row received by the work with. used in the filling method.
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow

            Set(ByVal Value As DataRow)

                m_FillByRow = Value
                ' Also recomputes the title, although the title text itself depends only on the
                ' mode.
                SetSmartPartInfoInformation()

            End Set
        End Property

        'Return the row selected by the workwith.
        '  It is valid only in Workwith Select Mode
        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get

        End Property

#End Region


        ''' <summary>
        ''' Example: in Select mode the title becomes the localized Select word followed by "
        ''' aQuoteSections ", and any other mode uses the Workwith word instead. Description is kept
        ''' equal to Title, so message box captions follow the mode too.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            'If in select mode, change the title
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aQuoteSections ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aQuoteSections ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub


        ''' <summary>
        ''' WorkWithMode must be set before Load because the double-click wiring is chosen only
        ''' once, here. In Select mode a double-click on a row picks the row. Otherwise
        ''' double-clicking a row opens it for update.
        ''' </summary>
        Private Sub aQuoteSectionsWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridaQuoteSections.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler userControlDataGridaQuoteSections.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            ' The grid is for browsing only: edits, deletes and new rows go through the controller
            ' commands, while row filtering and single-column header sorting stay available to the
            ' user.
            userControlDataGridaQuoteSections.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridaQuoteSections.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridaQuoteSections.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridaQuoteSections.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridaQuoteSections.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            FillData()

        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' A double-click in Select mode reuses the Select command, so both paths share its
            ' Active-status check.
            Me.SelectHandler(sender, e)
        End Sub


        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try

                'save current value of FillByMethod
                Dim lastFillByMethod As String = m_FillByMethod
                ' Forces the grid to fill with the method named "Fill" on every call, whatever
                ' method was set on it before.
                userControlDataGridaQuoteSections.FillMethod = "Fill"
                userControlDataGridaQuoteSections.Fill()
                ' The cast must match the mode: Select mode expects the selection-list work item
                ' and every other mode expects the work-with work item. Any exception other than
                ' Deklarit.Exception passes out of this method.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.aQuoteSectionsSelectionListWorkItem).DataSet = userControlDataGridaQuoteSections.DataView.Table.DataSet
                Else
                    DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.aQuoteSectionsWorkWithWorkItem).DataSet = userControlDataGridaQuoteSections.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ' On a Deklarit.Exception the message appears in an information box, and the
                ' DataSet is not assigned to the work item.
                ShowMessage(ex.Message)
            End Try

        End Sub

        ''' <summary>
        ''' Prefers the super-type column. Example: if the parent row's table has a column named
        ''' fieldSuperTypeName, that value is returned; otherwise the fieldName column is read,
        ''' which throws if it is missing too. m_FillByRow must be set before this is called.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow.Item(fieldSuperTypeName)
            Else
                Return m_FillByRow.Item(fieldName)
            End If

        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Sub

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Ignores double-clicks that arrive while the grid is still loading rows.
            If userControlDataGridaQuoteSections.DataGrid.GridLoading Then
                Exit Sub
            End If

            'Here is the custom behavior of DoubleClick the DataGrid
            If Not userControlDataGridaQuoteSections.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridaQuoteSections.DataGrid.ActiveCell Is Nothing Then
                ' Runs only when both a row and a cell are active in the grid.
                DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Same guard and call as UpdateHandler: the current row opens for update only while the
        ''' work item is Active and a row is current.
        ''' </summary>
        Private Sub DefaultAction()
            If Me.InValidState Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub
        Private Sub DataGrid_SetFocus()
            ' Activates the first row when the grid has any rows; with zero rows nothing happens.
            If userControlDataGridaQuoteSections.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridaQuoteSections.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridaQuoteSections.DataGrid.Rows(0).Activate()
            End If

        End Sub
        'Refresh Grid with data. this method is invocked by pubsub event
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aQuoteSections", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            ' Reloads whenever an aQuoteSections update is published; the subscription delivers on
            ' the UI thread, which FillData needs because it touches controls.
            FillData()

        End Sub

        'FillAll Handler
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                ' Use the current filter if the user do so.
                ' currently, the first time the frid is filled by the FillGrid method.
                ' We do not want to use the filled by as a filter.
                'We change the filling method temporarily
                Dim previousFillByPage As Boolean = userControlDataGridaQuoteSections.DataGrid.FillByPage
                ' Paging is switched off so this fill loads all rows, then restored so later fills
                ' page again; if FillData throws, the restore line is not reached.
                userControlDataGridaQuoteSections.DataGrid.FillByPage = False

                FillData()

                userControlDataGridaQuoteSections.DataGrid.FillByPage = previousFillByPage

            End If
        End Sub

        'Refresh Handler
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        'Insert Handler
        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Insert needs no current row, only an Active work item; the parent row, which may
                ' be Nothing, goes to the controller.
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        'Update Handler
        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        'Delete Handler
        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                m_Controller.Delete(CurrentDataRow)
            End If
        End Sub

        'View Handler
        <LocalCommandHandler("View")> _
        Public Sub [View](ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                m_Controller.View(CurrentDataRow)
            End If
        End Sub


        'Copy Handler
        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                m_Controller.Copy(CurrentDataRow)
            End If
        End Sub
        'ExportExcel Handler
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The Using blocks dispose the dialog and the exporter; after export, the file is
                ' opened through the shell with its associated application.
                Using openFileDialog As New SaveFileDialog()

                openFileDialog.DefaultExt = "xls"
                ' The filter limits the dialog to .xls files, and DefaultExt appends the extension
                ' when the user types none.
                openFileDialog.Filter = "Excel file (*.xls)|*.xls"
                If openFileDialog.ShowDialog() = DialogResult.OK Then

                    Using myExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    myExporter.Export(userControlDataGridaQuoteSections.DataGrid, openFileDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(openFileDialog.FileName)
                End If
                End Using
            End If
        End Sub
        'Print Handler
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Preview setup happens once, on the first Print, when it binds the grid print
            ' document; later calls reuse that setup.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub
        'Select Handler
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                'Grabs the Selected row
                m_RowSelected = CurrentDataRow
                ' Setting the parent form's DialogResult closes a modally shown form, after which
                ' the caller reads SelectedRow; ParentForm must not be Nothing here.
                Me.ParentForm.DialogResult = DialogResult.OK
            End If

        End Sub
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)

            ' Only rows that are not Nothing are pushed, so the controller keeps its previous
            ' CurrentRow while no row is current.
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If

        End Sub

        ''' <summary>
        ''' Shared guard for row commands: it is true only when the work item is Active and the grid
        ''' has a current row, and otherwise Update, Delete, View, Copy and the double-click action
        ''' do nothing.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
        End Function


        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means no current row. Any other value indexes the
                ' DataView, not the table, so index 2 returns the third row in view order.
                If Me.userControlDataGridaQuoteSections.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                Return userControlDataGridaQuoteSections.DataView(userControlDataGridaQuoteSections.DataGrid.CurrentRowIndex).Row

            End Get
        End Property

    End Class
End Namespace
