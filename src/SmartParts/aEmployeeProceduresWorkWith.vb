' Shows aEmployeeProcedures rows in a read-only, filterable grid that serves both to pick one row
' (Select mode) and to browse and edit rows (other modes). The host sets WorkWithMode, FillMethod
' and FillByRow. FillData then picks the grid's fill method from FillMethod, reads the filter key
' from FillByRow, fills the grid and hands the resulting DataSet to the controller's work item.
' Command handlers and grid events resolve the current row through CurrentDataRow and pass it to
' the injected controller, whose work item must be Active for most of them to act. In Select mode
' the chosen row is kept for SelectedRow and the parent form's DialogResult is set to OK.
Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aEmployeeProceduresWorkWith
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region "Constructors"


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Title and description both start as the generic work-with caption;
        ' SetSmartPartInfoInformation overwrites them with mode-specific text once WorkWithMode or
        ' FillByRow is set.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
                String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aEmployeeProceduresDescription), _
                String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aEmployeeProceduresDescription))

        ' GetSmartPartInfo answers from this provider, which holds only smartPartInfo1.
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Me.infoProvider.Items.Add(DirectCast(Me.smartPartInfo1, Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo))

        ' Each row activation copies the current row to the controller; the handler dereferences
        ' m_Controller, so it relies on the controller being set before rows activate.
        AddHandler Me.userControlDataGridaEmployeeProcedures.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    End Sub
    ''' <summary>
    ''' The single info object shared by the provider, SetSmartPartInfoInformation and ShowMessage,
    ''' which uses its Description as the message box caption.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
#End Region

#Region "Member Variables"
    'the work with mode
    Dim m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode

    'the value of the selected grid row (for SELECT)
    Dim m_RowSelected As System.Data.DataRow

    'the way the grid is filled
    Dim m_FillByMethod As String = ""

    'the row that is used to fill the grid 
    Dim m_FillByRow As System.Data.DataRow

    'the smartpart info provider
    Dim infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    'the controller for the aEmployeeProcedures work with
    Dim m_Controller As Controllers.aEmployeeProceduresWorkWithController
#End Region

#Region "Smartpart Info"
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region

#Region "MVC"

    ''' <summary>
    ''' The CreateNew attribute asks the object builder to create and inject a controller; every
    ''' handler below dereferences it without a null check.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> Public Property Controller() As Controllers.aEmployeeProceduresWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aEmployeeProceduresWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Registers the grid's selected rows with the work item as an ISelectedRowsProviderService; it
    ''' reaches WorkItem through m_Controller, so the controller must already be injected when this
    ''' runs.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> Public Sub AddSelectedRowProviderService()

        Dim selectedRowsProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aEmployeeProceduresDataSet)(userControlDataGridaEmployeeProcedures.DataGrid)

        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowsProviderService)
    End Sub

#End Region

#Region "Properties"
    ''' <summary>
    ''' Setting the mode retitles the smart part at once. The value is also read at load to choose
    ''' the double-click handler, and in FillData to choose which work item type to cast to.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' FillData recognises only "FillByContactID" and "FillByProcedureID"; any other value,
    ''' including the empty default, fills the whole table.
    ''' </summary>
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)

            m_FillByMethod = Value

        End Set
    End Property


    ''' <summary>
    ''' Holds the row supplying the filter key, and is also what Insert passes to the controller;
    ''' setting it retitles the smart part even though the title does not depend on the row.
    ''' </summary>
    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)

            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until SelectHandler records a row.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Select mode titles the part with the Select resource and every other mode with Workwith;
    ''' Description is kept equal to Title, so message boxes share this caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aEmployeeProcedures ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aEmployeeProcedures ", Deklarit.Resources.Resources.Workwith)

        End If
        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub


    ''' <summary>
    ''' Select mode treats a double-click on a row as a choice; other modes open the
    ''' double-clicked row for update.
    ''' </summary>
    Private Sub aEmployeeProceduresWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridaEmployeeProcedures.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridaEmployeeProcedures.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' Edits, deletions and additions are disabled in the grid, so changes go only through the
        ' controller commands; row filtering and single-column header sorting stay available.
        Me.userControlDataGridaEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridaEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridaEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridaEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridaEmployeeProcedures.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        FillData()

    End Sub


    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

#Region "Services"
    ''' <summary>
    ''' Precondition: the two keyed fill methods need FillByRow set. The controller's work item must
    ''' be the selection-list type in Select mode and the work-with type otherwise, or the casts
    ''' below throw. Only Deklarit.Exception becomes a message box; other exceptions propagate.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            Select Case m_FillByMethod
                Case "FillByContactID"
                    FillFillByContactID()

                Case "FillByProcedureID"
                    FillFillByProcedureID()

                Case Else
                    userControlDataGridaEmployeeProcedures.FillMethod = "Fill"

            End Select

            ' Runs whichever fill method was chosen above, with its key parameter already set on
            ' the grid control.
            userControlDataGridaEmployeeProcedures.Fill()

            ' Publishes the filled DataSet on the work item, so the work item holds the same rows
            ' the grid shows.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.aEmployeeProceduresSelectionListWorkItem).DataSet = Me.userControlDataGridaEmployeeProcedures.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.aEmployeeProceduresWorkWithWorkItem).DataSet = Me.userControlDataGridaEmployeeProcedures.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Example: with ContactID 42 in FillByRow, title becomes ",42 " and Substring(1) drops the
    ''' leading comma, so the caption ends in "42 ". The caption is replaced only when
    ''' FormHelperClass.GetDescription returns an empty string for the fill row.
    ''' </summary>
    Private Sub FillFillByContactID()
        Dim title As String = ""

        userControlDataGridaEmployeeProcedures.FillMethod = "FillByContactID"

        'get the parameter value from the given row
        userControlDataGridaEmployeeProcedures.FillByContactIDContactID = CType( _
            GetValueFromRow("ContactID", "ContactID"), Long)
        ' The CType to Long above throws if the row holds DBNull or a value that cannot convert.
        title &= "," & userControlDataGridaEmployeeProcedures.FillByContactIDContactID.ToString & " "

        If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aEmployeeProcedures " & Deklarit.Resources.Resources.For & " " & title.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aEmployeeProcedures " & Deklarit.Resources.Resources.For & " " & title.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as FillFillByContactID, but keyed on ProcedureID.
    ''' </summary>
    Private Sub FillFillByProcedureID()
        Dim title As String = ""

        userControlDataGridaEmployeeProcedures.FillMethod = "FillByProcedureID"

        'get the parameter value from the given row
        userControlDataGridaEmployeeProcedures.FillByProcedureIDProcedureID = CType( _
            GetValueFromRow("ProcedureID", "ProcedureID"), Long)
        title &= "," & userControlDataGridaEmployeeProcedures.FillByProcedureIDProcedureID.ToString & " "

        If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aEmployeeProcedures " & Deklarit.Resources.Resources.For & " " & title.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aEmployeeProcedures " & Deklarit.Resources.Resources.For & " " & title.Substring(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads the column named fieldSuperTypeName if the fill row's table has it, otherwise
    ''' fieldName; both callers pass the same name, so both branches read one column. m_FillByRow
    ''' must not be Nothing.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return Me.m_FillByRow(fieldSuperTypeName)
        Else
            Return Me.m_FillByRow(fieldName)
        End If
    End Function
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#End Region

#Region "Grid Interaction"
    ''' <summary>
    ''' Ignored while the grid is still loading, and acts only when both an active row and an active
    ''' cell exist.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If userControlDataGridaEmployeeProcedures.DataGrid.GridLoading Then Exit Sub
        If Not Me.userControlDataGridaEmployeeProcedures.DataGrid.ActiveRow Is Nothing AndAlso _
        Not Me.userControlDataGridaEmployeeProcedures.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' The non-Select double-click action: opens the current row for update through the controller.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activates the first row when the grid has any rows; does nothing on an empty grid.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridaEmployeeProcedures.DataGrid.Rows.Count > 0 AndAlso Me.userControlDataGridaEmployeeProcedures.DataGrid.Rows(0) IsNot Nothing Then
            Me.userControlDataGridaEmployeeProcedures.DataGrid.Rows(0).Activate()
        End If
    End Sub


#End Region

#Region "Event Handlers"


    ''' <summary>
    ''' Refills the grid whenever the broker publishes this topic; the UserInterface thread option
    ''' delivers the call on the UI thread, where the grid must be touched.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aEmployeeProcedures", _
        Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' Turns off paged filling so a single FillData loads every row, then restores the previous
        ' paging setting for later refreshes.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim b As Boolean = Me.userControlDataGridaEmployeeProcedures.DataGrid.FillByPage
            Me.userControlDataGridaEmployeeProcedures.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaEmployeeProcedures.DataGrid.FillByPage = b
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Insert passes the filter row rather than a grid row, so it needs no current row; the
            ' argument is Nothing when FillByRow was never set.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Update, Delete, View and Copy each require an Active work item and a current row, as
        ' checked by InValidState.
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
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
            m_Controller.Copy(CurrentDataRow)
        End If

    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' The Infragistics exporter writes the grid to the chosen file, which is then opened
            ' with the application the shell associates with that file type.
            Using saveFileDialog As New SaveFileDialog()

            saveFileDialog.DefaultExt = "xls"
            saveFileDialog.Filter = "Excel file (*.xls)|*.xls"

            If saveFileDialog.ShowDialog() = DialogResult.OK Then

                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                exporter.Export(Me.userControlDataGridaEmployeeProcedures.DataGrid, saveFileDialog.FileName)
                End Using

                Process.Start(saveFileDialog.FileName)
            End If
            End Using
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview dialog is bound to the grid print document only on the first Print; later
        ' calls reuse that binding.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ultraPrintPreviewDialog1.ShowDialog(Me)

        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' Records the current row, which is Nothing when no row is current, and then sets the
            ' parent form's DialogResult to OK, which closes a modal form.
            m_RowSelected = CurrentDataRow

            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' Keeps the controller's CurrentRow in step with the grid; when no row is current, the
    ''' controller keeps its previous row.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If CurrentDataRow IsNot Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub
#End Region

#Region "Helper Functions"
    ''' <summary>
    ''' True only when the work item is Active and a current row exists.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso _
        Not CurrentDataRow Is Nothing
    End Function
#End Region

    ''' <summary>
    ''' Maps the grid's current index into the DataView; an index of -1 means no current row and
    ''' yields Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridaEmployeeProcedures.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return userControlDataGridaEmployeeProcedures.DataView(userControlDataGridaEmployeeProcedures.DataGrid.CurrentRowIndex).Row
        End Get
    End Property
End Class
End Namespace
