' Shows a read-only grid of contact rows filtered by a company id and an active flag, serving
' either as a selection list or as a work-with view. The constructor builds the smart-part title
' and localizes labels; the builder then injects the controller and, after build-up, registers a
' selected-rows service on the controller's work item. The host assigns WorkWithMode and FillByRow
' before the Load handler runs, because that handler uses them to choose the double-click action,
' copy fixed parameters into the editors and decide whether to fill at once. FillData pushes the
' editor values into the grid control, fills it and hands the resulting DataSet to the work item
' cast for the current mode. Toolbar handlers check that the controller's work item is active
' before doing their main action.
Imports DeKlarit.Practices.CompositeUI.BuilderStrategies
Imports DeKlarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers


Namespace SmartParts

<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()>  _
Public Partial Class vwCompanyInfoContactsUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region "Member Variables"

    ''' <summary>
    ''' Supplies the host's title and description; SetSmartPartInfoInformation rewrites both, and
    ''' ShowMessage uses Description as the message box caption.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    ''' <summary>
    ''' Holds smartPartInfo1 as its only item, so GetSmartPartInfo can simply delegate to it.
    ''' </summary>
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    ''' <summary>
    ''' Injected through Controller; service registration, FillData and every toolbar handler go
    ''' through its WorkItem, so it must be set before any of them runs.
    ''' </summary>
    Private m_Controller As xContactsController
    ''' <summary>
    ''' Set by LoadDefault when FillByRow supplies at least one non-null parameter; the Load handler
    ''' fills automatically only then. Nothing in this class resets it to False.
    ''' </summary>
    Private parameterSeted As Boolean

#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Provisional text made from resource prefixes plus the view description; it is replaced
        ' as soon as WorkWithMode or FillByRow is assigned.
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.vwCompanyInfoContactsDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.vwCompanyInfoContactsDescription)
        Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        Me.infoProvider.Items.Add(Me.smartPartInfo1)

        AddHandler userControlDataGridvwCompanyInfoContacts.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        ' Runs after InitializeComponent because it writes to labels that the designer code
        ' creates.
        Me.Localize()
    End Sub

    Private Sub Localize()
        Me.label1intCompanyID.Text = StringResources.vwCompanyInfoContactsintCompanyIDParameter
        Me.label1blnActive.Text = StringResources.vwCompanyInfoContactsblnActiveParameter

    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo _
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        ' The provider looks up the requested info type among its items, which here means
        ' smartPartInfo1.
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' CreateNew makes ObjectBuilder create a fresh controller and assign it here while the view is
    ''' being built.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As xContactsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As xContactsController)
            m_Controller = Value
        End Set
    End Property

#Region "IFilteredView Members"

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set. Registering under the
    ''' ISelectedRowsProviderService type lets other components in the same work item read the
    ''' grid's selected rows without referring to this view.
    ''' </summary>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()

        'Register the data row provider service
        Dim rowProviderService As DeKlarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwCompanyInfoContactsDataSet) = New DeKlarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwCompanyInfoContactsDataSet)(Me.userControlDataGridvwCompanyInfoContacts.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), rowProviderService)
    End Sub

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Must be set before Load, because the Load handler, LoadDefault and FillData all branch on
    ''' this mode; setting it also refreshes the title at once.
    ''' </summary>
    WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Filled only by SelectHandler, so it stays Nothing until the user selects a row, and it may
    ''' be Nothing even then if the grid has no current row.
    ''' </summary>
    ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    Private m_FillByMethod As String = ""
    WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Private m_FillByRow As DataRow
    ''' <summary>
    ''' A row whose intCompanyID and blnActive columns, when present and non-null, become fixed
    ''' filter values in LoadDefault; it must be set before Load to take effect.
    ''' </summary>
    WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' The title depends only on the mode: Select mode yields the Select resource text followed by
    ''' " xContacts ", and every other mode uses the Workwith resource text. Description is copied
    ''' from Title so that message boxes carry the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

            smartPartInfo1.Title = String.format("{0} xContacts ", deKlarit.Resources.Resources.Select)

        Else
            smartPartInfo1.Title = String.format("{0} xContacts ", deKlarit.Resources.Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub vwCompanyInfoContactsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Handlers are attached at Load rather than in the constructor because WorkWithMode is
        ' assigned after construction. In Select mode a double click on a row selects
        ' the current row.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridvwCompanyInfoContacts.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridvwCompanyInfoContacts.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        'Default grid settings
        Me.userControlDataGridvwCompanyInfoContacts.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        ' Together these overrides stop deletes, edits and new rows in the grid while still
        ' allowing row filtering, outlook-style grouping and single-column sorting.
        Me.userControlDataGridvwCompanyInfoContacts.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridvwCompanyInfoContacts.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridvwCompanyInfoContacts.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridvwCompanyInfoContacts.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridvwCompanyInfoContacts.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' Must come before the parameterSeted test, since LoadDefault is what sets that flag.
        LoadDefault()

        If parameterSeted Then
            ' Paging is switched on only for this automatic fill; FillAll turns it off
            ' temporarily.
            Me.userControlDataGridvwCompanyInfoContacts.DataGrid.FillByPage = True
            FillData()

        End If
    End Sub

    Private Sub LoadDefault()
        ' Defaults to "0" so that FillData's Int32.Parse has a number when no company id is
        ' supplied.
        Me.textintCompanyID.Text = "0"

        If Not m_FillByRow Is Nothing Then
            Dim caption As String = ""
            ' The Contains test avoids indexing a column the row lacks, and the DBNull test skips
            ' null values, leaving the user's editor visible for them.
            If m_FillByRow.Table.Columns.Contains("intCompanyID") AndAlso m_FillByRow("intCompanyID") IsNot DBNull.Value Then
                FormHelperClass.SetValue(Me.textintCompanyID, m_FillByRow("intCompanyID").ToString(), m_FillByRow.Table.Columns("intCompanyID").DataType)
                parameterSeted = True
                ' The editor and label are hidden so that a parameter fixed by the caller cannot
                ' be changed.
                Me.textintCompanyID.Visible = False
                Me.label1intCompanyID.Visible = False
                ' Each value is appended as "," + value + " ". For example, company 12 and active
                ' True give ",12 ,True ", and Substring(1) below drops the leading comma to give
                ' "12 ,True ".
                caption = caption & _
                "," & _
                m_FillByRow("intCompanyID").ToString() & _
                " "
            End If
            If m_FillByRow.Table.Columns.Contains("blnActive") AndAlso m_FillByRow("blnActive") IsNot DBNull.Value Then
                FormHelperClass.SetValue(Me.checkblnActive, m_FillByRow("blnActive").ToString(), m_FillByRow.Table.Columns("blnActive").DataType)
                parameterSeted = True
                Me.checkblnActive.Visible = False
                Me.label1blnActive.Visible = False
                caption = caption & _
                "," & _
                m_FillByRow("blnActive").ToString() & _
                " "
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = deKlarit.Resources.Resources.Select & "vwCompanyInfoContacts " & deKlarit.Resources.Resources.For & " " & caption.Substring(1)
                Else
                    Me.Text = deKlarit.Resources.Resources.Workwith & "vwCompanyInfoContacts " & deKlarit.Resources.Resources.For & " " & caption.Substring(1)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Lets a row double-click in Select mode behave like the Select toolbar command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Reads the company id with the current culture, so the editor's text must parse as an Int32.
    ''' Only Deklarit.Exception is caught and shown in a message box; any other exception propagates
    ''' to the caller.
    ''' </summary>
    Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try

            'Report parameters to Fill Command 

            Me.userControlDataGridvwCompanyInfoContacts.ParameterintCompanyID = Int32.Parse(Me.textintCompanyID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

            Me.userControlDataGridvwCompanyInfoContacts.ParameterblnActive = Me.checkblnActive.Checked

            Me.userControlDataGridvwCompanyInfoContacts.Fill()


            'Update DataSet with current data
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The cast must match the mode: Select mode expects xContactsSelectionListWorkItem
                ' and every other mode expects vwCompanyInfoContactsWorkWithWorkItem. A work item
                ' of another type makes CType throw InvalidCastException.
                CType(m_Controller.WorkItem, xContactsSelectionListWorkItem).DataSet = Me.userControlDataGridvwCompanyInfoContacts.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, vwCompanyInfoContactsWorkWithWorkItem).DataSet = Me.userControlDataGridvwCompanyInfoContacts.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selects the whole numeric value on entry so that typing replaces it rather than inserting
    ''' into it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = _
        DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a detached row (NewRow does not add it to the table) from the current editor values,
    ''' using the same parsing as FillData.
    ''' </summary>
    Private Function GetParameterRow() As System.Data.DataRow
        Dim selectRowParameters As System.Data.DataTable
        Dim selectParameterRow As System.Data.DataRow
        selectRowParameters = GetParameterDataTable()
        selectParameterRow = selectRowParameters.NewRow()
        selectParameterRow("intCompanyID") = Int32.Parse(Me.textintCompanyID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
        selectParameterRow("blnActive") = Me.checkblnActive.Checked
        Return selectParameterRow
    End Function

    ''' <summary>
    ''' Shared, so a caller can build the parameter schema without an instance; the column names
    ''' match those LoadDefault reads from FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As System.Data.DataTable
        Dim instance As DataTable
        Dim column As DataColumn

        instance = New DataTable("Parameters")
        'Create Parameters Columns
        column = New DataColumn("intCompanyID", GetType(Int32))
        instance.Columns.Add(column)
        column = New DataColumn("blnActive", GetType(Boolean))
        instance.Columns.Add(column)
        Return instance
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub

    Private Sub DefaultAction()
    End Sub

    ''' <summary>
    ''' Checks the row count first so that indexing Rows(0) cannot go out of range on an empty grid.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridvwCompanyInfoContacts.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwCompanyInfoContacts.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridvwCompanyInfoContacts.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Its signature matches a ComponentEventArgs event, so it can be subscribed to one; it refills
    ''' the grid with the current parameters.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As DeKlarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#End Region

#Region "Toolbar Commands Handlers"

    ''' <summary>
    ''' Saves FillByPage, turns it off for a single fill, then restores it. For example, after an
    ''' automatic load with paging on, this fills every row at once and then re-enables paging for
    ''' later fills.
    ''' </summary>
    <LocalCommandHandler("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim fillEnabled As Boolean
            fillEnabled = Me.userControlDataGridvwCompanyInfoContacts.DataGrid.FillByPage
            Me.userControlDataGridvwCompanyInfoContacts.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridvwCompanyInfoContacts.DataGrid.FillByPage = fillEnabled

        End If
    End Sub

    <LocalCommandHandler("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Both the dialog and the exporter are disposed by Using; once the file is written,
            ' Process.Start opens it with the program associated with .xls files.
            Using saveDialog As New SaveFileDialog()
            saveDialog.DefaultExt = "xls"
            saveDialog.Filter = "Excel file (*.xls)|*.xls"
            If saveDialog.ShowDialog() = DialogResult.OK Then
                Using ultraGridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                ultraGridExcelExporter.Export(Me.userControlDataGridvwCompanyInfoContacts.DataGrid, saveDialog.FileName)
                End Using
                System.Diagnostics.Process.Start(saveDialog.FileName)
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The first call attaches the grid's print document to the preview dialog and later calls
    ''' reuse it. This setup runs even when the work item is inactive, but the preview is shown only
    ''' when it is active.
    ''' </summary>
    <LocalCommandHandler("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Stores the current row for SelectedRow, then sets the parent form's DialogResult, which
    ''' closes that form when it is shown modally.
    ''' </summary>
    <LocalCommandHandler("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then

        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is active and the grid has a current row.
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function

#Region "GridProperties"

    ''' <summary>
    ''' A CurrentRowIndex of -1 means the grid has no current row; any other value is used directly
    ''' as an index into the control's DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridvwCompanyInfoContacts.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridvwCompanyInfoContacts.DataView(Me.userControlDataGridvwCompanyInfoContacts.DataGrid.CurrentRowIndex).Row
            End If

        End Get
    End Property

#End Region

#End Region

End Class
End Namespace
