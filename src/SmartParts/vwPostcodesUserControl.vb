' Shows the vwPostcodes rows in a read-only grid, filtered by one postcode number, either for
' browsing or for picking a row in a selection dialog. The host sets WorkWithMode and FillByRow
' first. Load then wires the double-click action for the current mode, locks the grid and calls
' LoadDefault, which copies the preset postcode into a hidden text box. When a postcode was
' preset, FillData runs at once: it fills the grid and hands the resulting DataSet to the
' controller's work item, cast to the type that matches the mode. The command handlers act only
' while that work item is Active. Select stores the current row and closes the parent form with
' OK.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Resources
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win
Imports System.Data

Namespace SmartParts
    <SmartPart()> _
    Public Class vwPostcodesUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider
        Implements IFilteredView
#Region " SmartPart"
        ''' <summary>
        ''' Read at Load, in LoadDefault and in FillData. Until the host sets it, it holds the
        ''' enum's default value.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Preset filter supplied by the host. LoadDefault reads only its strPostcodeNumber column,
        ''' and only when that column exists and is not DBNull.
        ''' </summary>
        Private m_FillByRow As DataRow
        ''' <summary>
        ''' Built in the constructor around smartPartInfo1, so GetSmartPartInfo answers from the
        ''' same object whose Title and Description SetSmartPartInfoInformation rewrites.
        ''' </summary>
        Private infoProvider As SmartPartInfoProvider

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        Private m_Controller As NetAdvantage.Controllers.xPostcodesController

        ''' <summary>
        ''' CreateNew makes ObjectBuilder inject a fresh controller at build-up. Its WorkItem is the
        ''' status gate for every command handler and receives the DataSet in FillData.
        ''' </summary>
        <CreateNew()> Public Property Controller() As NetAdvantage.Controllers.xPostcodesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xPostcodesController)
                m_Controller = Value
            End Set
        End Property


        ' Add selected row provider when the user control is built up.
        <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
            ' The service wraps the grid so that other parts of the work item can read its
            ' selected rows. It is registered under the interface type. OnBuiltUp runs after
            ' injection, so m_Controller is already set here.
            Dim srpServiceXc As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwPostcodesDataSet)(userControlDataGridvwPostcodes.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), srpServiceXc)
        End Sub


        ''' <summary>
        ''' Setting the mode retitles the part immediately. It must also be set before Load, because
        ''' Load chooses the double-click handler from it.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Also retitles, although the title itself depends only on the mode. The row is consumed
        ''' later, in LoadDefault at Load time.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Gives a title of the Select or Workwith resource text followed by "xPostcodes ".
        ''' Description copies it so the caption of ShowMessage boxes matches the title.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                smartPartInfo1.Title = String.Format("{0} xPostcodes ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xPostcodes ", Resources.Workwith)
            End If

            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' Becomes True only in LoadDefault, when FillByRow carries a non-null postcode, and is
        ''' never reset. It decides whether Load fills the grid automatically.
        ''' </summary>
        Dim parameterSeted As Boolean

        Private Sub vwPostcodesUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

            ' Handlers are chosen once, at Load, so WorkWithMode must be set before the control
            ' loads. In Select mode a double click on a row picks the current row.
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                AddHandler userControlDataGridvwPostcodes.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridvwPostcodes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' Users can filter, group by dragging headers and sort on a single column, but cannot
            ' add, edit or delete rows.
            Me.userControlDataGridvwPostcodes.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            Me.userControlDataGridvwPostcodes.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            Me.userControlDataGridvwPostcodes.DataGrid.DisplayLayout.Override.AllowAddNew = UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridvwPostcodes.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            Me.userControlDataGridvwPostcodes.DataGrid.DisplayLayout.ViewStyleBand = UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridvwPostcodes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            ' LoadDefault must run before the check below because it is what sets parameterSeted.
            ' Without a preset postcode the grid stays empty until a Refresh or FillAll command
            ' runs.
            LoadDefault()
            If (parameterSeted) Then
                userControlDataGridvwPostcodes.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub

        Private Sub LoadDefault()

            Me.textstrPostcodeNumber.Text = ""

            If Not (m_FillByRow Is Nothing) Then
                Dim selectText As String = ""
                ' If the column is missing or DBNull, the text box stays empty and visible and no
                ' automatic fill happens.
                If (m_FillByRow.Table.Columns.Contains("strPostcodeNumber") AndAlso Not m_FillByRow("strPostcodeNumber") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textstrPostcodeNumber, m_FillByRow("strPostcodeNumber").ToString(), m_FillByRow.Table.Columns("strPostcodeNumber").DataType)
                    parameterSeted = True
                    ' The value is fixed by the caller, so the input and its label are hidden and
                    ' the user cannot change the filter.
                    Me.textstrPostcodeNumber.Visible = False
                    Me.label1strPostcodeNumber.Visible = False
                    ' Each preset value is appended as ",value ", and Substring(1) later drops the
                    ' leading comma. For example, postcode 2000 gives ",2000 ", and the caption
                    ' then ends with "For 2000 ".
                    selectText = selectText + "," + m_FillByRow("strPostcodeNumber").ToString() + " "

                End If
                If (parameterSeted) Then
                    If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                        Me.Text = Resources.Select + "vwPostcodes " + Resources.For + " " + selectText.Substring(1)
                    Else
                        Me.Text = Resources.Workwith + "vwPostcodes " + Resources.For + " " + selectText.Substring(1)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Routes a double click through the same path as the Select command, including its Active
        ''' check.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)

            SelectHandler(sender, e)

        End Sub

        ''' <summary>
        ''' The parameter is always taken from the text box, whether it was preset by LoadDefault or
        ''' left empty. The cast must match the mode: Select mode expects
        ''' xPostcodesSelectionListWorkItem and every other mode expects
        ''' vwPostcodesWorkWithWorkItem.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Me.userControlDataGridvwPostcodes.ParameterstrPostcodeNumber = Me.textstrPostcodeNumber.Text
                Me.userControlDataGridvwPostcodes.Fill()
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    DirectCast(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.xPostcodesSelectionListWorkItem).DataSet = userControlDataGridvwPostcodes.DataView.Table.DataSet
                Else
                    DirectCast(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.vwPostcodesWorkWithWorkItem).DataSet = userControlDataGridvwPostcodes.DataView.Table.DataSet

                End If

            Catch exc As Deklarit.Exception
                ' Only Deklarit exceptions become an information box. Any other exception,
                ' including a failed cast above, propagates to the caller.
                ShowMessage(exc.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selects the whole content on entry so that typing replaces the old number. The sender is
        ''' converted to an UltraNumericEditor, so it must be one.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim numEditor As UltraWinEditors.UltraNumericEditor
            numEditor = sender
            numEditor.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds an unattached row in the Parameters schema holding the current text box value.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim pdt As DataTable = GetParameterDataTable()
            Dim pRow As DataRow
            pRow = pdt.NewRow()
            pRow("strPostcodeNumber") = Me.textstrPostcodeNumber.Text
            Return pRow
        End Function


        ''' <summary>
        ''' Each call returns a new one-column table. The column name matches the one LoadDefault
        ''' looks for in FillByRow.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim pdt As New DataTable("Parameters")
            Dim dc As DataColumn

            dc = New DataColumn("strPostcodeNumber", GetType(System.String))
            pdt.Columns.Add(dc)
            Return pdt
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activates the first grid row only when the grid has at least one row.
            If (Me.userControlDataGridvwPostcodes.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwPostcodes.DataGrid.Rows(0) Is Nothing) Then
                Me.userControlDataGridvwPostcodes.DataGrid.Rows(0).Activate()
            End If
        End Sub
        ''' <summary>
        ''' Has an event-handler signature so it can be attached to component events. It refills the
        ''' grid with the current parameter.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            Me.FillData()
        End Sub
#End Region
#Region " Commands Handler"
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Turns paging off for one complete load, then restores whatever setting was in
                ' effect before.
                Dim fillByPage As Boolean = Me.userControlDataGridvwPostcodes.DataGrid.FillByPage
                Me.userControlDataGridvwPostcodes.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridvwPostcodes.DataGrid.FillByPage = fillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
           Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
           Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' The export finishes inside the inner Using block before Process.Start opens the
                ' file with the program the shell associates with .xls.
                Using dlg As New SaveFileDialog()
                dlg.DefaultExt = "xls"
                dlg.Filter = "Excel file (*.xls)|*.xls"
                If (dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                    Using _ultraGridExcelExporter1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    ' save the Spreadsheet...
                    _ultraGridExcelExporter1.Export(Me.userControlDataGridvwPostcodes.DataGrid, dlg.FileName)
                    End Using
                    Process.Start(dlg.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog is attached to the grid print document on first use. This setup
            ' runs even when the work item is not Active.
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

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' CurrentDataRow may be Nothing when the grid has no current row. Setting
                ' DialogResult on a form shown with ShowDialog closes it, and the caller then
                ' reads SelectedRow.
                Me.m_RowSelected = Me.CurrentDataRow
                CType(Me.ParentForm, Form).DialogResult = DialogResult.OK
            End If
        End Sub


        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If (Me.CurrentDataRow Is Nothing) Then
                Return
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only while the work item is Active and the grid has a current row.
            Return ((Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) AndAlso (Not Me.CurrentDataRow Is Nothing))
        End Function

#End Region

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means there is no current row. Any other value is used
                ' directly as a position in the DataView.
                If Me.userControlDataGridvwPostcodes.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Return Me.userControlDataGridvwPostcodes.DataView(Me.userControlDataGridvwPostcodes.DataGrid.CurrentRowIndex).Row
            End Get
        End Property
        Private Sub Localize()
            label1strPostcodeNumber.Text = StringResources.vwPostcodesstrPostcodeNumberParameter
        End Sub

        Public Sub New()

            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' The constructor gives an initial title from the Providerfor and WorkWithTitle texts,
            ' which SetSmartPartInfoInformation replaces once WorkWithMode or FillByRow is set.
            ' smartPartInfo1 must exist before infoProvider takes it.
            smartPartInfo1 = New SmartPartInfo(Resources.Providerfor + " " + StringResources.vwPostcodesDescription, Resources.WorkWithTitle + " " + StringResources.vwPostcodesDescription)
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            ' This handler is attached once here regardless of mode, unlike DoubleClickRow, which
            ' Load wires according to WorkWithMode.
            AddHandler Me.userControlDataGridvwPostcodes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            Localize()
        End Sub

    End Class

End Namespace
