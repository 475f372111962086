' Shows xCompanies rows in a grid inside a composite UI workspace, either for browsing and editing
' or for picking one row. The host sets WorkWithMode, FillMethod and FillByRow. FillData then
' loads the grid through the grid user control and hands the loaded DataSet to the controller's
' work item. Command handlers and grid double-clicks read the current grid row and pass it to the
' injected controller for insert, update, delete, view or copy. Select instead stores the row in
' SelectedRow and closes the parent dialog. Most commands do nothing unless the controller's work
' item is Active.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.Helper

Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports ValtatiaGeneric

Namespace SmartParts
    <SmartPart()> _
    Public Class xCompaniesWorkWith
        Implements ISmartPartInfoProvider
        Implements IFilteredView

        ''' <summary>
        ''' Single info object held by the info provider. Because SetSmartPartInfoInformation later
        ''' edits its Title and Description in place, what GetSmartPartInfo returns changes with it.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo

        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        Private m_RowSelected As DataRow
        ''' <summary>
        ''' An empty string, or any name other than "FillByCompanyTypeID", makes FillData fall back
        ''' to the plain "Fill" method.
        ''' </summary>
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Parent row that supplies the filter value. It must be set before FillData when the fill
        ''' method is FillByCompanyTypeID, and it is also handed to the controller on Insert.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As SmartPartInfoProvider

        Private m_Controller As NetAdvantage.Controllers.xCompaniesWorkWithController

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'xCompaniesWorkWith properties configuration
            smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.xCompaniesDescription), String.Format(Resources.WorkWithTitle, StringResources.xCompaniesDescription))

            'Add the info to the Info Provider
            infoProvider = New SmartPartInfoProvider
            ' Registered in the constructor so GetSmartPartInfo can answer before any mode is set.
            ' Until then the title is the WorkWithTitle resource formatted with the entity
            ' description.
            infoProvider.Items.Add(smartPartInfo1)

            'Define the EventHandlers
            AddHandler userControlDataGridxCompanies.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub

#Region "ISmartPart members"

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            ' Return the information about the provided SmartPart
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function 'GetSmartPartInfo
#End Region

        ''' <summary>
        ''' CreateNew makes the object builder create a new controller and inject it here when this
        ''' view is built.
        ''' </summary>
        <CreateNew()> Public Property Controller() As xCompaniesWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As xCompaniesWorkWithController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after build-up, so m_Controller has already been injected and its WorkItem exists.
        ''' Registering the provider there lets other parts of the work item ask for the grid's
        ''' selected rows as xCompaniesDataSet rows.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            'Add a new Grid RowProvider Service Implementation to this WorkItem
            Dim ultraGridRowProvider As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of xCompaniesDataSet)(Me.userControlDataGridxCompanies.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), ultraGridRowProvider)
        End Sub

        ''' <summary>
        ''' Also rewrites the title, so Select mode shows the Select caption instead of the Work
        ''' with caption.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                'Set the WorkWithMode
                m_WorkWithMode = Value

                'SmartPartInfo Information
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' The title depends only on the mode, so calling SetSmartPartInfoInformation here just
        ''' recomputes the same text.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value

                'SmartPartInfo Information
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Set only by SelectHandler. It is Nothing until a row is picked, and stays Nothing if
        ''' Select ran while no row was current.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property


        ''' <summary>
        ''' Title is the localized verb followed by " xCompanies ", trailing space included.
        ''' Description copies Title, and ShowMessage later uses it as the message box caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} xCompanies ", Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} xCompanies ", Resources.Workwith)
            End If

            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' WorkWithMode must be set before this runs, because it decides once which double-click
        ''' handler gets attached. The grid is then made read-only (no delete, update or add) while
        ''' keeping row filtering and multi-column header sorting, and finally the data is loaded.
        ''' </summary>
        Private Sub xCompaniesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            'Set the default action for SELECT MODE
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                'Set the double click action
                AddHandler Me.userControlDataGridxCompanies.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                'Set the default action on change mode
                AddHandler Me.userControlDataGridxCompanies.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            'Set UltraGrid restrictions
            userControlDataGridxCompanies.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridxCompanies.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridxCompanies.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridxCompanies.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            userControlDataGridxCompanies.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            'Fill Data
            FillData()
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Chooses the grid control's fill method, fills it, then publishes the grid's DataSet on
        ''' the work item. The work item must be an xCompaniesSelectionListWorkItem in Select mode
        ''' and an xCompaniesWorkWithWorkItem otherwise, or the DirectCast throws. Only
        ''' Deklarit.Exception is caught and shown in a message box; other exceptions propagate to
        ''' the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try

                Select Case m_FillByMethod
                    Case "FillByCompanyTypeID"
                        FillFillByCompanyTypeID()

                    Case Else
                        userControlDataGridxCompanies.FillMethod = "Fill"
                End Select

                'Fill The Grid
                userControlDataGridxCompanies.Fill()

                'Set the work item's info
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    DirectCast(m_Controller.WorkItem, xCompaniesSelectionListWorkItem).DataSet = Me.userControlDataGridxCompanies.DataView.Table.DataSet
                Else
                    DirectCast(m_Controller.WorkItem, xCompaniesWorkWithWorkItem).DataSet = Me.userControlDataGridxCompanies.DataView.Table.DataSet
                End If

            Catch ex1 As Deklarit.Exception
                ShowMessage(ex1.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Reads the filter value from m_FillByRow and builds a caption only when that row has no
        ''' description. For example, CompanyTypeID 7 gives formLabel ",7 ", and Substring(1) turns
        ''' it into "7 ", which follows the verb, "xCompanies " and the For resource.
        ''' </summary>
        Private Sub FillFillByCompanyTypeID()
            Dim formLabel As String = ""
            userControlDataGridxCompanies.FillMethod = "FillByCompanyTypeID"
            userControlDataGridxCompanies.FillByCompanyTypeIDCompanyTypeID = CType(GetValueFromRow("CompanyTypeID", "CompanyTypeID"), System.Int64)
            formLabel += "," + userControlDataGridxCompanies.FillByCompanyTypeIDCompanyTypeID.ToString() + " "
            If DeKlarit.Win.Helper.FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select + "xCompanies " + Resources.For + " " + formLabel.Substring(1)
                Else
                    Me.Text = Resources.Workwith + "xCompanies " + Resources.For + " " + formLabel.Substring(1)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Prefers the super-type column and falls back to the plain field name. Here both names
        ''' are "CompanyTypeID", so either branch reads the same column.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Ignores double-clicks that arrive while the grid is still loading rows.
            If userControlDataGridxCompanies.DataGrid.GridLoading Then
                Exit Sub
            End If

            ' Goes on only when both an active row and an active cell exist, so double-clicks on
            ' headers or empty grid space do nothing.
            If Not (Not (Me.userControlDataGridxCompanies.DataGrid.ActiveRow) Is Nothing AndAlso Not (Me.userControlDataGridxCompanies.DataGrid.ActiveCell) Is Nothing) Then
                Exit Sub
            End If

            DefaultAction()
        End Sub

        ''' <summary>
        ''' Default double-click action outside Select mode is an Update of the current row.
        ''' </summary>
        Private Sub DefaultAction()
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Activates the first row when the grid has any rows. Through AfterRowActivate, this also
        ''' sets the controller's current row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If Me.userControlDataGridxCompanies.DataGrid.Rows.Count > 0 AndAlso Not (Me.userControlDataGridxCompanies.DataGrid.Rows(0)) Is Nothing Then
                Me.userControlDataGridxCompanies.DataGrid.Rows(0).Activate()
            End If
        End Sub

#Region " EventHandlers "

        ''' <summary>
        ''' Runs on the UI thread whenever the xCompanies business-component-updated topic is
        ''' published, so changes saved elsewhere reload into this grid.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xCompanies", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub


#End Region

#Region " Command Handlers "

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            ' FillAll turns off paging for one fill so every row loads, then restores the earlier
            ' paging setting.
            If (m_Controller.WorkItem.Status <> WorkItemStatus.Active) Then
                Exit Sub
            End If

            'Save current fillByPage value
            Dim fillByPage As Boolean = userControlDataGridxCompanies.DataGrid.FillByPage
            'Execute the Fill all
            userControlDataGridxCompanies.DataGrid.FillByPage = False
            FillData()

            'Restore fill by page value
            userControlDataGridxCompanies.DataGrid.FillByPage = fillByPage
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If (m_Controller.WorkItem.Status <> WorkItemStatus.Active) Then
                Exit Sub
            End If

            Me.FillData()
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If (m_Controller.WorkItem.Status <> WorkItemStatus.Active) Then
                Exit Sub
            End If
            ' Passes the filter parent row, which may be Nothing, so the controller can relate the
            ' new record to it.
            m_Controller.Insert(m_FillByRow)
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
                m_Controller.Delete(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.View(Me.CurrentDataRow)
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
            If (m_Controller.WorkItem.Status <> WorkItemStatus.Active) Then
                Exit Sub
            End If

            ' Exports the grid as currently shown to the chosen .xls path. Process.Start then
            ' opens the file with whatever application the system associates with that extension.
            Using saveFileDialog1 As New SaveFileDialog()
            saveFileDialog1.DefaultExt = "xls"
            saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                Using ultraGridExcelExporter1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                ultraGridExcelExporter1.Export(userControlDataGridxCompanies.DataGrid, saveFileDialog1.FileName)
                End Using

                System.Diagnostics.Process.Start(saveFileDialog1.FileName)
            End If
            End Using
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The first call wires the preview dialog to the grid print document and later calls
            ' reuse that setup. The preview itself is shown only while the work item is Active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            ' Show the PrintPreviewDialog
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub


        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status <> WorkItemStatus.Active Then
                Exit Sub
            End If

            'Set the row selected in order to be retrieved later
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on the hosting form closes it when it is shown modally. The
            ' caller then reads SelectedRow.
            Me.ParentForm.DialogResult = DialogResult.OK
        End Sub

#End Region

        ''' <summary>
        ''' Keeps the controller's CurrentRow in step with the grid. When no row is current, the
        ''' controller keeps its previous value.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        ''' <summary>
        ''' Guard shared by the row commands: the work item must be Active and a current row must
        ''' exist.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no current row. Otherwise the index is applied to the
                ' control's DataView, so it is read in that view's row order.
                If Me.userControlDataGridxCompanies.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Return Me.userControlDataGridxCompanies.DataView(Me.userControlDataGridxCompanies.DataGrid.CurrentRowIndex).Row
            End Get
        End Property

    End Class
End Namespace
