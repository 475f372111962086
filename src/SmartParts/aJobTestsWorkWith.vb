' Hosts the job-tests grid as a smart part that lists rows either for browsing or, in select mode,
' for picking a single row, and passes command-bar commands to a controller. The workspace
' supplies WorkWithMode, FillMethod and FillByRow through IFilteredView. Load reads the mode, so
' it must be set before the view loads. Load then wires double-click according to the mode, makes
' the grid read-only with filtering and multi-column sorting, and calls FillData. FillData chooses
' the grid's query from the requested method, fills the grid, and hands the resulting DataSet to
' the work item of the type that matches the mode. Commands that act on a row use CurrentDataRow
' only while the work item is active.
Imports System.Data
Imports DeKlarit.Resources
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Deklarit.Practices.CompositeUI.NetAdvantage

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aJobTestsWorkWith
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    Public Sub New()
        MyBase.New()

        ' Starting with an empty method name makes FillData fall through to the unfiltered "Fill"
        ' case unless FillMethod is assigned later.
        m_FillByMethod = ""
        InitializeComponent()

        ' The same string serves as both title and description. The provider wraps this info
        ' object so GetSmartPartInfo can return it.
        Dim title As String = String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aJobTestsDescription)
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(title, title)
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        ' Wired in the constructor so the controller's CurrentRow tracks row activation from the
        ' start. Double-click is wired later, in Load, because its target depends on the mode.
        AddHandler Me.userControlDataGridaJobTests.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub


#Region "static constructs"
    ''' <summary>
    ''' Returns the provider's entry, which is the same smartPartInfo1 object that
    ''' SetSmartPartInfoInformation changes, so callers see the updated title.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region
#Region "properties"

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String
    Private m_FillByRow As DataRow
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    Private m_Controller As Controllers.aJobTestsWorkWithController
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property [Controller]() As Controllers.aJobTestsWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aJobTestsWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after the builder has injected Controller, so m_Controller.WorkItem is available here.
    ''' It registers a selected-rows service over this grid in the work item's services.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub [AddSelectedRowProviderService]()
        Dim ultraGridSelectedRowsProviderService0 As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aJobTestsDataSet) = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aJobTestsDataSet)(userControlDataGridaJobTests.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), ultraGridSelectedRowsProviderService0)

    End Sub

    ''' <summary>
    ''' Both this setter and FillByRow recompute the title, so the title is correct whichever of the
    ''' two is assigned last.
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

    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()

        End Set
    End Property

    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' In select mode the title becomes the Select resource followed by " aJobTests "; otherwise it
    ''' uses the Workwith resource. The description is copied from the title, and ShowMessage uses
    ''' the description as its caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

            smartPartInfo1.Title = String.Format("{0} aJobTests ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aJobTests ", Deklarit.Resources.Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title

    End Sub

#End Region

#Region "Handlers"
    Private Sub aJobTestsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)


        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

            ' In select mode a double-click behaves like the Select command: it records the row
            ' and closes the parent form with OK. In other modes it opens the row for update.
            AddHandler Me.userControlDataGridaJobTests.DataGrid.DoubleClickRow, AddressOf [Select_Click]
        Else
            AddHandler Me.userControlDataGridaJobTests.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If


        ' In-grid delete, edit and add are switched off, so every change goes through the
        ' controller's commands.
        With Me.userControlDataGridaJobTests.DataGrid.DisplayLayout.Override
            .AllowDelete = DefaultableBoolean.False
            .AllowUpdate = DefaultableBoolean.False
            .AllowAddNew = AllowAddNew.No
            .AllowRowFiltering = DefaultableBoolean.True
            .HeaderClickAction = HeaderClickAction.SortMulti

        End With

        Me.FillData()

    End Sub
#Region "select button "

    Private Sub [Select_Click](ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

#End Region


    Public Overridable Sub [FillData]() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData


        ' Only Deklarit.Exception is caught and shown to the user; any other exception propagates
        ' to the caller.
        Try
            Select Case m_FillByMethod
                Case "FillByJobID"
                    Me.FillFillByJobID()
                Case "FillByTestID"
                    Me.FillFillByTestID()
                Case Else
                    ' Any other method name, including the empty default, falls back to the
                    ' unfiltered "Fill" query.
                    Me.userControlDataGridaJobTests.FillMethod = "Fill"

            End Select

            ' The fill method and its key must already be set at this point, because Fill runs
            ' whichever query is configured on the grid.
            Me.userControlDataGridaJobTests.Fill()


            ' The cast must match the mode. A work item of the other type raises
            ' InvalidCastException here, which the catch above does not handle.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, WorkItems.aJobTestsSelectionListWorkItem).DataSet = Me.userControlDataGridaJobTests.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.aJobTestsWorkWithWorkItem).DataSet = Me.userControlDataGridaJobTests.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Reads the key from m_FillByRow, so that row must be set whenever FillMethod is
    ''' "FillByJobID".
    ''' </summary>
    Private Sub FillFillByJobID()
        Dim text As String = ""


        Me.userControlDataGridaJobTests.FillMethod = "FillByJobID"
        Me.userControlDataGridaJobTests.FillByJobIDJobID = CType(Me.GetValueFromRow("JobID", "JobID"), Long)
        ' The text is built with a leading comma that Substring(1) removes later. For example,
        ' JobID 42 gives ",42 " and then "42 ".
        text = text & "," & Me.userControlDataGridaJobTests.FillByJobIDJobID.ToString & " "

        ' The form text is replaced only when the helper returns an empty description for the
        ' filter row; otherwise Me.Text stays as it was.
        If (FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0) Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

                Me.Text = String.Concat(New String() {Deklarit.Resources.Resources.Select, "aJobTests ", Deklarit.Resources.Resources.For, " ", text.Substring(1)})

            Else

                Me.Text = String.Concat(New String() {Deklarit.Resources.Resources.Workwith, "aJobTests ", Deklarit.Resources.Resources.For, " ", text.Substring(1)})

            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirrors FillFillByJobID, but keys the grid on TestID taken from the filter row.
    ''' </summary>
    Private Sub FillFillByTestID()
        Dim text As String = ""


        Me.userControlDataGridaJobTests.FillMethod = "FillByTestID"
        Me.userControlDataGridaJobTests.FillByTestIDTestID = CType(Me.GetValueFromRow("TestID", "TestID"), Long)
        text = text & "," & Me.userControlDataGridaJobTests.FillByTestIDTestID.ToString & " "

        If (FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0) Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

                Me.Text = String.Concat(New String() {Deklarit.Resources.Resources.Select, "aJobTests ", Deklarit.Resources.Resources.For, " ", text.Substring(1)})

            Else

                Me.Text = String.Concat(New String() {Deklarit.Resources.Resources.Workwith, "aJobTests ", Deklarit.Resources.Resources.For, " ", text.Substring(1)})

            End If

        End If

    End Sub

    ''' <summary>
    ''' Uses the column named fieldSuperTypeName if the table has one, and otherwise uses fieldName.
    ''' If neither column exists, DataRow.Item throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return Me.m_FillByRow.Item(fieldSuperTypeName)
        End If
        Return Me.m_FillByRow.Item(fieldName)
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, Me.smartPartInfo1.Description, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        ' Double-clicks that arrive while the grid is loading are ignored. An active row and an
        ' active cell are both required before the default action runs.
        If Me.userControlDataGridaJobTests.DataGrid.GridLoading Then
            Return
        End If
        If (Not Me.userControlDataGridaJobTests.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaJobTests.DataGrid.ActiveCell Is Nothing) Then
            Me.DefaultAction()
        End If
    End Sub

    Private Sub DefaultAction()

        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If

    End Sub

    Private Sub DataGrid_SetFocus()

        If Me.userControlDataGridaJobTests.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaJobTests.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridaJobTests.DataGrid.Rows(0).Activate()
        End If

    End Sub

    ''' <summary>
    ''' The broker delivers this event on the UI thread, so FillData can touch the grid directly
    ''' when another component reports an update.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aJobTests", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub [RefreshGrid](ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("FillAll")> _
    Public Sub [FillAll](ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' Paging is switched off for a single fill so that every row loads, and the user's
            ' previous paging setting is restored afterwards.
            Dim oldFillByPage As Boolean = Me.userControlDataGridaJobTests.DataGrid.FillByPage

            Me.userControlDataGridaJobTests.DataGrid.FillByPage = False
            FillData()

            Me.userControlDataGridaJobTests.DataGrid.FillByPage = oldFillByPage

        End If


    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Refresh")> _
    Public Sub [RefreshHandler](ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If


    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Insert")> _
    Public Sub [InsertHandler](ByVal sender As Object, ByVal e As System.EventArgs)


        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Passes the filter row, not the current grid row. This is Nothing when no FillByRow
            ' was assigned.
            m_Controller.Insert(Me.m_FillByRow)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Update")> _
    Public Sub [UpdateHandler](ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Delete")> _
    Public Sub [DeleteHandler](ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("View")> _
    Public Sub [View](ByVal sender As Object, ByVal e As System.EventArgs)

        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Copy")> _
         Public Sub [CopyHandler](ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("ExportExcel")> _
    Public Sub [ExportExcelHandler](ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' Both Using blocks dispose the dialog and the exporter. Process.Start opens the
            ' exported file through its shell association once the export has finished.
            Using objDialogoSave As New SaveFileDialog()
            objDialogoSave.DefaultExt = "xls"
            objDialogoSave.Filter = "Excel file (*.xls)|*.xls"
            If objDialogoSave.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Using objExportador As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                objExportador.Export(Me.userControlDataGridaJobTests.DataGrid, objDialogoSave.FileName)
                End Using
                System.Diagnostics.Process.Start(objDialogoSave.FileName)

            End If
            End Using

        End If

    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Print")> _
     Public Sub [PrintHandler](ByVal sender As Object, ByVal e As System.EventArgs)

        ' The preview is attached to the grid's print document the first time this runs. That
        ' happens before the status check, so even a call made while the work item is inactive
        ' sets it up.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""

        End If


        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)

        End If


    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Select")> _
    Public Sub [SelectHandler](ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Unlike the row commands, this path does not check CurrentDataRow, so SelectedRow can
            ' be Nothing while the parent form still closes with OK.
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)

        ' A row is pushed to the controller only when one exists, so the controller keeps its
        ' previous CurrentRow when nothing is current.
        If Not Me.CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = Me.CurrentDataRow
        End If


    End Sub

    ''' <summary>
    ''' True only when the work item is active and a current row exists. Update, Delete, View, Copy
    ''' and the double-click action all depend on this check.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function

    ''' <summary>
    ''' A CurrentRowIndex of -1 yields Nothing. Any other index is a position in the DataView, so
    ''' the row follows the grid's sort and filter order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridaJobTests.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return Me.userControlDataGridaJobTests.DataView.Item(Me.userControlDataGridaJobTests.DataGrid.CurrentRowIndex).Row

        End Get

    End Property

#End Region


End Class
End Namespace
