' Shows a filterable, read-only list of user records in a composite UI shell. Three filter inputs
' (name, description, active flag) are copied into the grid control's parameters, the grid fills
' itself, and the resulting DataSet is handed to the controller's work item. The host sets
' WorkWithMode and optionally FillByRow before the load routine runs. LoadDefault then copies that
' row's non-null values into the filters, hides those filters and, if any value was copied, starts
' a paged fill at once. In Select mode a double-click or the Select command stores the current row
' in SelectedRow and closes the parent form with OK.
Imports Deklarit.Interface
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI.Commands

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPartAttribute()> _
Partial Public Class vwUsersUserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.

        ' Add any initialization after the InitializeComponent() call.
        'Modifications after code generator execution
        '********************************************
        InitializeComponent()
        ' These resource-based title and description are provisional: setting WorkWithMode or
        ' FillByRow replaces both through SetSmartPartInfoInformation.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.vwUsersDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.vwUsersDescription)
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        ' smartPartInfo1 is the only item registered, so it is the object GetSmartPartInfo hands
        ' to the shell for a matching type.
        infoProvider.Items.Add(smartPartInfo1)
        AddHandler userControlDataGridvwUsers.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()

    End Sub
    Private Sub Localize()
        label1strName.Text = StringResources.vwUsersstrNameParameter
        label1strDescription.Text = StringResources.vwUsersstrDescriptionParameter
        label1blnIsActive.Text = StringResources.vwUsersblnIsActiveParameter
    End Sub
    Public Overloads Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' The CreateNew attribute has the object builder create and inject a controller. FillData and
    ''' every command handler dereference m_Controller.WorkItem, so they need this to be set.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> Public Property Controller() As NetAdvantage.Controllers.xUsersController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As NetAdvantage.Controllers.xUsersController)
            m_Controller = value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is available here. The work item can then
    ''' resolve ISelectedRowsProviderService to a provider that reads this grid's selected rows.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        Dim SelectedRowsProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwUsersDataSet)(userControlDataGridvwUsers.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), SelectedRowsProviderService)
    End Sub

    ''' <summary>
    ''' Set this before the load routine runs, because the double-click handler is chosen there only
    ''' once.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            Me.m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' The row is only stored here; LoadDefault reads it during load to preset and lock the
    ''' filters.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until SelectHandler runs while the work item is Active, and may still be
    ''' Nothing if no grid row was current.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
    ''' <summary>
    ''' Produces the title "&lt;Select&gt; xUsers " or "&lt;Workwith&gt; xUsers " from the resource
    ''' prefix. The description mirrors the title and is also used as the caption of ShowMessage's
    ''' message box.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xUsers ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xUsers ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.xUsersController
    ''' <summary>
    ''' Set to True only by LoadDefault, when FillByRow supplies at least one non-null filter value;
    ''' it decides whether the grid fills on load.
    ''' </summary>
    Private parameterSeted As Boolean
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private Sub vwUsersUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler is wired once per load, so a later change of WorkWithMode does not rewire
        ' the double-click.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridvwUsers.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridvwUsers.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' These settings make the grid read-only (no delete, update or add-new), while still
        ' allowing row filtering, Outlook-style group-by and single-column sorting on a header
        ' click.
        userControlDataGridvwUsers.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridvwUsers.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridvwUsers.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridvwUsers.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridvwUsers.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridvwUsers.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' LoadDefault must run before the parameterSeted check, because it is the only code that
        ' sets that flag.
        LoadDefault()

        'No Fill At Start Up
        If parameterSeted Then
            userControlDataGridvwUsers.DataGrid.FillByPage = True
            Me.FillData()
        End If

    End Sub
    ''' <summary>
    ''' Clears the text filters only; the checkbox keeps its current state unless FillByRow supplies
    ''' blnIsActive.
    ''' </summary>
    Private Sub LoadDefault()
        textstrName.Text = ""
        textstrDescription.Text = ""

        ' With no FillByRow, all filters stay visible and editable and nothing fills on load.
        If Not m_FillByRow Is Nothing Then
            Dim txtTitle As String
            txtTitle = ""
            ' A missing column or a DBNull value is skipped. Each supplied value is written to its
            ' filter, the filter and its label are hidden so the user cannot change it, and the
            ' value is appended to the title fragment.
            If m_FillByRow.Table.Columns.Contains("strName") AndAlso Not m_FillByRow("strName") Is System.DBNull.Value Then
                FormHelperClass.SetValue(textstrName, m_FillByRow("strName").ToString, m_FillByRow.Table.Columns("strName").DataType)
                parameterSeted = True
                textstrName.Visible = False
                label1strName.Visible = False
                ' Example: strName "ann" and blnIsActive True build ",ann ,True ". Substring(1)
                ' below drops the leading comma and leaves "ann ,True ".
                txtTitle += "," + m_FillByRow("strName").ToString + " "
            End If
            If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not m_FillByRow("strDescription") Is System.DBNull.Value Then
                FormHelperClass.SetValue(textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
                parameterSeted = True
                textstrDescription.Visible = False
                label1strDescription.Visible = False
                txtTitle += "," + m_FillByRow("strDescription").ToString + " "
            End If
            If m_FillByRow.Table.Columns.Contains("blnIsActive") AndAlso Not m_FillByRow("blnIsActive") Is System.DBNull.Value Then
                FormHelperClass.SetValue(checkblnIsActive, m_FillByRow("blnIsActive").ToString, m_FillByRow.Table.Columns("blnIsActive").DataType)
                parameterSeted = True
                checkblnIsActive.Visible = False
                label1blnIsActive.Visible = False
                txtTitle += "," + m_FillByRow("blnIsActive").ToString + " "
            End If
            ' txtTitle is non-empty here, because within this routine parameterSeted is only set
            ' together with an append. That keeps Substring(1) within range.
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "vwUsers " + Deklarit.Resources.Resources.For + " " + txtTitle.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "vwUsers " + Deklarit.Resources.Resources.For + " " + txtTitle.Substring(1)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Routes the Select-mode double-click through SelectHandler, so it gets the same Active-status
    ''' check as the Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub
    ''' <summary>
    ''' Always reads the current filter controls, including hidden ones preset by LoadDefault,
    ''' before calling Fill. Only Deklarit.Exception is caught and shown; any other exception,
    ''' including a failed cast of the work item, propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            userControlDataGridvwUsers.ParameterstrName = textstrName.Text
            userControlDataGridvwUsers.ParameterstrDescription = textstrDescription.Text
            userControlDataGridvwUsers.ParameterblnIsActive = checkblnIsActive.Checked
            userControlDataGridvwUsers.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item must be of the type that matches the mode, or this cast throws;
                ' the filled table's DataSet becomes the work item's data.
                CType(m_Controller.WorkItem, xUsersSelectionListWorkItem).DataSet = userControlDataGridvwUsers.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, vwUsersWorkWithWorkItem).DataSet = userControlDataGridvwUsers.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim textBox As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        textBox = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        textBox.SelectAll()
    End Sub

    ''' <summary>
    ''' NewRow creates a row in the parameter table's shape without adding it to the table, and
    ''' fills it with the current filter values.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dataTable As DataTable = GetParameterDataTable()
        Dim r As DataRow = dataTable.NewRow
        r("strName") = textstrName.Text
        r("strDescription") = textstrDescription.Text
        r("blnIsActive") = checkblnIsActive.Checked

        Return r
    End Function
    ''' <summary>
    ''' The column names and types match the ones LoadDefault looks for, so a row from this table
    ''' can be passed back in as FillByRow to preset the filters.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim c As DataColumn
        Dim t As New DataTable("Parameters")

        c = New DataColumn("strName", GetType(System.String))
        t.Columns.Add(c)
        c = New DataColumn("strDescription", GetType(System.String))
        t.Columns.Add(c)
        c = New DataColumn("blnIsActive", GetType(System.Boolean))
        t.Columns.Add(c)

        Return t
    End Function
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)


    End Sub
    Private Sub DefaultAction()

    End Sub
    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has rows, so an empty result leaves nothing
        ' active.
        If userControlDataGridvwUsers.DataGrid.Rows.Count > 0 AndAlso (Not userControlDataGridvwUsers.DataGrid.Rows(0) Is Nothing) Then
            userControlDataGridvwUsers.DataGrid.Rows(0).Activate()
        End If
    End Sub
    ''' <summary>
    ''' Unlike RefreshHandler, this refills without checking the work item's status.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Fill-all turns paging off for a single fill so every matching row is loaded, then
            ' restores whatever paging setting was in effect before.
            Dim b As Boolean = Me.userControlDataGridvwUsers.DataGrid.FillByPage
            Me.userControlDataGridvwUsers.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridvwUsers.DataGrid.FillByPage = b
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Cancelling the dialog does nothing. On OK the grid is exported to the chosen file,
            ' and Process.Start then opens that file through the shell's file association.
            Using ofd As New SaveFileDialog
            ofd.DefaultExt = "xls"
            ofd.Filter = "Excel file (*.xls)|*.xls"
            If (ofd.ShowDialog = DialogResult.OK) Then
                Using ue As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                ue.Export(Me.userControlDataGridvwUsers.DataGrid, ofd.FileName)
                End Using
                Process.Start(ofd.FileName)
            End If
            End Using
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview dialog is linked to the grid print document only on the first print request.
        ' This setup runs even when the work item is not Active, but the preview is only shown
        ' when it is.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            CType(ultraPrintPreviewDialog1, System.Windows.Forms.Control).Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Sets DialogResult to OK on the parent form, which closes it when it was shown
            ' modally; the caller then reads SelectedRow.
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)

        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub


    Private Function InValidState() As Boolean
        ' True only when the work item is Active and the grid has a current row.
        Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no current row, so the property returns Nothing. Any
            ' other value is used as a position in DataView to get the underlying DataRow.
            If userControlDataGridvwUsers.DataGrid.CurrentRowIndex = -1 Then

                Return Nothing
            Else

                Return userControlDataGridvwUsers.DataView.Item(userControlDataGridvwUsers.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class
End Namespace
