' Provides the aQuotePrices work-with view. It hosts the aQuotePrices user grid, makes it
' read-only, fills it with either a plain fill or a fill filtered by JobID, and hands the filled
' DataSet to its work item. The host sets WorkWithMode, FillMethod and FillByRow through
' IFilteredView before the control loads, because Load and FillData read them. Once object
' building is finished the controller has been injected, and the command handlers, row activation
' and the selected-rows service all go through it. In Select mode a double-click or the Select
' command saves the current row for SelectedRow and closes the parent dialog with OK; otherwise
' the commands pass the current row to the controller's Update, Delete, View and Copy.
Imports Deklarit.Win.Helper
Imports Deklarit.Controls
Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' aQuotePricesWorkWith Control. Handle all functionality associated with User Control aQuotePricesWorkWith
''' </summary>
Namespace SmartParts
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class aQuotePricesWorkWith
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

        ''' <summary>
        ''' Title and description shown for this view. The constructor sets both to the same
        ''' formatted text, and SetSmartPartInfoInformation replaces both whenever the mode or the
        ''' filter row is set.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        ''' <summary>
        ''' Read at Load to pick the double-click handler and in each FillData to pick the work item
        ''' type, so the host sets it before the control loads.
        ''' </summary>
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler and returned by SelectedRow. It stays Nothing until a Select
        ''' has happened.
        ''' </summary>
        Private m_RowSelected As DataRow

        ' Filter Value and Method
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Parent row that supplies the JobID filter and is passed to the controller's Insert. It
        ''' is Nothing unless the host sets FillByRow.
        ''' </summary>
        Private m_FillByRow As DataRow

        ''' <summary>
        ''' Holds smartPartInfo1 so that GetSmartPartInfo can answer by requested type.
        ''' </summary>
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
            String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuotePricesDescription), _
            String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuotePricesDescription))

            infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            ' The grid exists once InitializeComponent has run, so row activation can be wired
            ' here and keeps the controller's CurrentRow in step from the first activated row
            ' onward.
            AddHandler userControlDataGridaQuotePrices.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub

        ''' <summary>
        ''' Hands the lookup to infoProvider, which searches its Items (here only smartPartInfo1)
        ''' for the requested type.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        Private m_Controller As NetAdvantage.Controllers.aQuotePricesWorkWithController
        ''' <summary>
        ''' ObjectBuilder creates a fresh controller when it builds this view up. Until then
        ''' m_Controller is Nothing, and every handler that reads WorkItem would throw.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.aQuotePricesWorkWithController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aQuotePricesWorkWithController)
                Me.m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after build-up, when m_Controller is set. It registers a service over the inner
        ''' grid under ISelectedRowsProviderService in the controller's work item, so other parts of
        ''' that work item can get the grid's selected rows.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUpAttribute()> _
        Public Sub AddSelectedRowProviderService()
            Dim service As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aQuotePricesDataSet)(Me.userControlDataGridaQuotePrices.DataGrid)
            Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
        End Sub

#Region "IFilteredView Members"

        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                ' Changing the mode refreshes the title right away. The double-click wiring is
                ' chosen only once, at Load.
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property


        ''' <summary>
        ''' FillData recognises only "FillByJobID"; any other value, including the empty default,
        ''' ends in a plain Fill.
        ''' </summary>
        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                ' What is de method name?
                m_FillByMethod = Value
            End Set
        End Property


        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                ' What is de value for the filter?
                m_FillByRow = Value
                ' The title text depends only on the mode, so calling this again here gives the
                ' same result.
                SetSmartPartInfoInformation()
            End Set
        End Property


        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                ' Read by the host after the dialog closes with OK.
                Return m_RowSelected
            End Get
        End Property


#End Region

        Private Sub SetSmartPartInfoInformation()
            ' Example: in Select mode the title becomes the Select resource text followed by "
            ' aQuotePrices ", and the description copies it.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aQuotePrices ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aQuotePrices ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' In Select mode a double-click on a row selects a row; otherwise a
        ''' double-click on a row opens it for update. The grid is made read-only, so every change
        ''' goes through the controller commands.
        ''' </summary>
        Private Sub aQuotePricesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            ' The handler is wired once, so setting WorkWithMode after the control has loaded does
            ' not change what a double-click does.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridaQuotePrices.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler userControlDataGridaQuotePrices.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            Me.userControlDataGridaQuotePrices.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaQuotePrices.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaQuotePrices.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            ' Row filtering and single-column sorting stay on, so users can still narrow and order
            ' the read-only list.
            Me.userControlDataGridaQuotePrices.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridaQuotePrices.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            ' The first fill happens here, after the grid settings above, using the method and
            ' filter row that the host has already set.
            FillData()
        End Sub

        ''' <summary>
        ''' Adapts the grid's DoubleClickRow event to the Select command handler so both take the
        ''' same path.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Fill the associated datagrid within this workwith
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            ' Only Deklarit.Exception is caught and shown as a message box; any other exception
            ' reaches the caller.
            Try
                Select Case m_FillByMethod
                    Case "FillByJobID"
                        FillFillByJobID()
                    Case Else
                        ' Setting "Fill" explicitly clears a FillByJobID method left on the grid
                        ' from an earlier fill.
                        userControlDataGridaQuotePrices.FillMethod = "Fill"
                End Select
                userControlDataGridaQuotePrices.Fill()

                ' The DataSet is handed on after every fill. The cast depends on the mode, so the
                ' work item has to be the selection-list type in Select mode and the work-with
                ' type otherwise, or the cast throws InvalidCastException.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aQuotePricesSelectionListWorkItem).DataSet = Me.userControlDataGridaQuotePrices.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aQuotePricesWorkWithWorkItem).DataSet = Me.userControlDataGridaQuotePrices.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Sets the grid's fill method and JobID filter and, when the parent row has no
        ''' description, builds a caption from the JobID. Example: JobID 42 builds ",42 ", and
        ''' Substring(1) drops the leading comma to leave "42 ".
        ''' </summary>
        Private Sub FillFillByJobID()
            Dim fillByMessage As String = ""
            userControlDataGridaQuotePrices.FillMethod = "FillByJobID"
            ' Needs m_FillByRow to be set. A DBNull JobID value cannot be converted to Long and
            ' throws InvalidCastException.
            userControlDataGridaQuotePrices.FillByJobIDJobID = CType(GetValueFromRow("JobID", "JobID"), Long)
            fillByMessage += "," + userControlDataGridaQuotePrices.FillByJobIDJobID.ToString() + " "

            ' The caption is written to Me.Text only when FormHelperClass.GetDescription returns
            ' an empty string for the parent row.
            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "aQuotePrices " + Deklarit.Resources.Resources.For + " " + fillByMessage.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "aQuotePrices " + Deklarit.Resources.Resources.For + " " + fillByMessage.Substring(1)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Prefers the supertype column when the parent row has one, so a parent from another table
        ''' in the same domain can still filter. Here both names are "JobID", so the lookup reads
        ''' the same column either way.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            ' If Field Super Type is defined then filter by Super Type. This Ensure that you can fill any related table from same domain
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            ' The current description is used as the caption, so messages carry the mode-dependent
            ' title.
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Skips double-clicks that arrive while the grid is still loading its data.
            If userControlDataGridaQuotePrices.DataGrid.GridLoading Then Exit Sub
            ' Acts only when both an active row and an active cell exist, so a double-click that
            ' activates no cell does nothing.
            If Not Me.userControlDataGridaQuotePrices.DataGrid.ActiveRow Is Nothing AndAlso _
                 Not Me.userControlDataGridaQuotePrices.DataGrid.ActiveCell Is Nothing Then
                DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Does the same as the Update command: opens the current row for update through the
        ''' controller.
        ''' </summary>
        Private Sub DefaultAction()
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        Private Sub DataGrid_SetFocus()
            If Me.userControlDataGridaQuotePrices.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaQuotePrices.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridaQuotePrices.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' The EventBroker calls this on the UI thread whenever the aQuotePrices updated topic is
        ''' published, so changes saved elsewhere reach this grid through a full refill.
        ''' </summary>
        <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aQuotePrices", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        ''' <summary>
        ''' Handler for the FillAll Local Command defined in the Tab classes
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Paging is turned off for one fill so that every row loads, then the earlier
            ' FillByPage value is restored.
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
            Dim fillByMode As Boolean = Me.userControlDataGridaQuotePrices.DataGrid.FillByPage
            Me.userControlDataGridaQuotePrices.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaQuotePrices.DataGrid.FillByPage = fillByMode
        End Sub

#Region "CRUDV"


        ''' <summary>
        ''' Handler for the Refresh Local Command defined in the Tab classes
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
            FillData()
        End Sub

        ''' <summary>
        ''' Handler for the Insert Local Command defined in the Tab classes
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Insert needs no current row. It passes the filter parent row, which may be Nothing,
            ' to the controller.
            If Me.m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
            m_Controller.Insert(m_FillByRow)
        End Sub

        ''' <summary>
        ''' Handler for the Update Local Command defined in the Tab classes
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' InValidState stops the command when the work item is not active or no grid row is
            ' current.
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub


        ''' <summary>
        ''' Handler for the Delete Local Command defined in the Tab classes
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                ' The row given to the controller is the one at the grid's current position in the
                ' view.
                m_Controller.Delete(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Handler for the View Local Command defined in the Tab classes
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.View(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Handler for the Copy Local Command defined in the Tab classes
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Copy(CurrentDataRow)
            End If
        End Sub



#End Region

#Region "Print Commands"

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub

            ' Both the dialog and the exporter sit in Using blocks, so they are disposed even if
            ' the export throws.
            Using saveFileDlg As New System.Windows.Forms.SaveFileDialog

            saveFileDlg.DefaultExt = "xls"
            saveFileDlg.Filter = "Excel file (*.xls)|*.xls"

            If saveFileDlg.ShowDialog() = DialogResult.OK Then
                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                exporter.Export(Me.userControlDataGridaQuotePrices.DataGrid, saveFileDlg.FileName)
                End Using

                ' Opens the exported file with whatever program the system associates with .xls.
                Diagnostics.Process.Start(saveFileDlg.FileName)
            End If
            End Using

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The preview dialog is given the grid print document on first use only. This setup
            ' runs before the status check, so it happens even when the work item is inactive.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""

            End If
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End Sub

#End Region

#Region "Select"

        ''' <summary>
        ''' Handler for the Select Local Command defined in the Tab classes
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
            ' Stores Nothing when no row is current. Setting DialogResult on the modal parent form
            ' closes it with OK, and the host then reads SelectedRow.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End Sub

#End Region

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Forwards only real rows; when no row is current the controller keeps its previous
            ' CurrentRow.
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is active and a grid row is current. Update, Delete,
            ' View, Copy and the double-click update all depend on this.
            Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        ''' <summary>
        ''' Gives the DataRow at the grid's current position in the DataView, or Nothing when
        ''' CurrentRowIndex is -1.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow As DataRow
            Get
                If userControlDataGridaQuotePrices.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridaQuotePrices.DataView(userControlDataGridaQuotePrices.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property
    End Class
End Namespace
