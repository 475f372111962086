' A smart part that lists salutation rows in a read-only grid, filtered by one string parameter,
' and works in either Select or work-with mode. The hosting code sets WorkWithMode, FillMethod and
' FillByRow through IFilteredView, and ObjectBuilder injects the controller, whose work item then
' receives a selected-rows service for this grid. On Load the double-click handler is chosen by
' mode and LoadDefault copies any filter value from FillByRow into the hidden text box. If it
' finds one, FillData fills the grid at once and hands the resulting DataSet to the work item,
' cast to a type chosen by mode. The command handlers gate their main action on the work item
' being Active, and Select stores the current row and closes the parent form with OK.
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports DeKlarit.Win.Helper
Imports Deklarit.Resources

Namespace SmartParts

    <SmartPart()> Partial Public Class vwSaluteUserControl
        Implements ISmartPartInfoProvider
        Implements IFilteredView

        ''' <summary>
        ''' The only info object this control publishes: it is added to infoProvider in the
        ''' constructor, and SetSmartPartInfoInformation later overwrites its Title and Description.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo

        ''' <summary>
        ''' The mode drives three things: the title text, the double-click handler wired at Load,
        ''' and the work item type that FillData casts to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' When this row has a non-null strSalute column, LoadDefault turns that value into a fixed
        ''' filter that the user cannot edit.
        ''' </summary>
        Private m_FillByRow As DataRow

        Private infoProvider As SmartPartInfoProvider

        Private m_Controller As NetAdvantage.Controllers.xSalutationController
        ''' <summary>
        ''' LoadDefault sets this flag when FillByRow supplies a filter value, and Load then fills
        ''' the grid immediately instead of waiting for a command.
        ''' </summary>
        Private parameterSeted As Boolean

#Region "SteelManufacturingSystem Template Code"

        Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
            ' This first title and description come from resource strings; setting WorkWithMode or
            ' FillByRow replaces both with the mode-based title.
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.vwSaluteDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.vwSaluteDescription)
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            ' AfterRowActivate is hooked in the constructor, so it is active before Load and does
            ' not depend on the mode.
            AddHandler Me.userControlDataGridvwSalute.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
            Localize()
        End Sub

        Private Sub Localize()
            Me.label1strSalute.Text = StringResources.vwSalutestrSaluteParameter
        End Sub

#Region "Implementation of ISmartPartInfoProvider "

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            ' Delegates to the provider, which holds smartPartInfo1, so callers see the title as
            ' last set by SetSmartPartInfoInformation.
            Return (infoProvider.GetSmartPartInfo(smartPartInfoType))
        End Function

#End Region

#Region "Add Services"

        ''' <summary>
        ''' CreateNew asks ObjectBuilder to inject a newly built controller.
        ''' AddSelectedRowProviderService and every command handler dereference m_Controller, so
        ''' they rely on this injection having happened first.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.xSalutationController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xSalutationController)
                m_Controller = Value
            End Set
        End Property

        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            ' Wraps this control's grid so other parts of the same work item can read its selected
            ' rows by asking for ISelectedRowsProviderService; the service is registered under
            ' that interface type.
            Dim selectedRowsProviderService As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwSaluteDataSet) = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwSaluteDataSet)(Me.userControlDataGridvwSalute.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowsProviderService)
        End Sub


#End Region

        WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                ' Setting the mode retitles the smart part at once, but the double-click wiring
                ' only follows the mode in force when Load runs.
                SetSmartPartInfoInformation()
            End Set
        End Property

        WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                ' The title is recomputed here, but it depends only on the mode; the row itself is
                ' read later by LoadDefault.
                SetSmartPartInfoInformation()
            End Set
        End Property

        ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                ' Holds the row captured by SelectHandler; it stays Nothing until a Select
                ' succeeds while the work item is active.
                SelectedRow = m_RowSelected
            End Get

        End Property

#Region "Form Event Handlers"
        Private Sub SetSmartPartInfoInformation()
            ' For example, in Select mode the title becomes the Select resource plus " xSalutation
            ' ". Description copies the title, so ShowMessage uses the same caption.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} xSalutation ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} xSalutation ", Deklarit.Resources.Resources.Workwith)
            End If
            Me.smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub vwSaluteUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' In Select mode a double-click on a row selects the current row. The
            ' handler is chosen once, at load, from the mode set at that time.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridvwSalute.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler Me.userControlDataGridvwSalute.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            ' The grid becomes read-only (no delete, update or add-new), while row filtering,
            ' group-by banding and single-column header sorting stay available.
            Me.userControlDataGridvwSalute.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridvwSalute.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridvwSalute.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridvwSalute.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridvwSalute.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridvwSalute.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' LoadDefault must run before the check below because it is what sets parameterSeted.
            ' With no filter row, the grid stays empty until a Refresh or FillAll command.
            Me.LoadDefault()
            If Me.parameterSeted Then
                ' The automatic first fill is paged; FillAll switches paging off temporarily to
                ' load everything.
                Me.userControlDataGridvwSalute.DataGrid.FillByPage = True
                Me.FillData()
            End If
        End Sub

        Private Sub LoadDefault()
            ' The filter is cleared first. If FillByRow is Nothing, lacks the column or holds
            ' DBNull, the text box stays empty and visible.
            Me.textstrSalute.Text = ""


            If Not Me.m_FillByRow Is Nothing Then
                Dim FillByFields As String
                FillByFields = ""

                If Me.m_FillByRow.Table.Columns.Contains("strSalute") Then
                    If Me.m_FillByRow("strSalute") IsNot System.DBNull.Value Then
                        ' The value is set using the column's own data type, then the text box and
                        ' its label are hidden, so the fixed filter cannot be edited.
                        FormHelperClass.SetValue(textstrSalute, m_FillByRow("strSalute").ToString, m_FillByRow.Table.Columns("strSalute").DataType)
                        parameterSeted = True
                        Me.textstrSalute.Visible = False
                        Me.label1strSalute.Visible = False
                        ' Each matched value is appended with a leading comma. For example, "Mr"
                        ' gives ",Mr ", and Substring(1) below drops the comma, giving a title
                        ' such as the Select resource + "vwSalute " + the For resource + " Mr ".
                        FillByFields = FillByFields & "," & m_FillByRow("strSalute").ToString() & " "
                    End If
                End If

                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & "vwSalute " & Deklarit.Resources.Resources.For & " " & FillByFields.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "vwSalute " & Deklarit.Resources.Resources.For & " " & FillByFields.Substring(1)
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' In Select mode a double-click goes through the same path as the Select command, so
            ' it is also gated on the work item being active.
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' The filter is re-read from the text box on every call. The cast after the fill throws
        ''' InvalidCastException unless the work item type matches the current mode, and that
        ''' exception is not caught here.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Me.userControlDataGridvwSalute.ParameterstrSalute = Me.textstrSalute.Text
                Me.userControlDataGridvwSalute.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xSalutationSelectionListWorkItem).DataSet = Me.userControlDataGridvwSalute.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.vwSaluteWorkWithWorkItem).DataSet = Me.userControlDataGridvwSalute.DataView.Table.DataSet
                End If
            Catch ex As DeKlarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            ' The cast throws if the sender is not an UltraNumericEditor. Selecting all on entry
            ' lets typing replace the whole value.
            Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            editor.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a detached row holding the current text box value; the row is never added to its
        ''' table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dt As DataTable = GetParameterDataTable()
            Dim row As DataRow = dt.NewRow
            row("strSalute") = Me.textstrSalute.Text
            GetParameterRow = row
        End Function

        ''' <summary>
        ''' Returns a new, empty table on every call, with one string column named strSalute.
        ''' </summary>
        Shared Function GetParameterDataTable() As DataTable
            Dim col As DataColumn
            Dim dt As New DataTable("Parameters")

            col = New DataColumn("strSalute", GetType(System.String))
            dt.Columns.Add(col)

            GetParameterDataTable = dt
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

#End Region

#Region "Action Helpers"
        Private Sub DataGrid_SetFocus()
            ' Activates the first row only when the grid has at least one row.
            If Me.userControlDataGridvwSalute.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwSalute.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridvwSalute.DataGrid.Rows(0).Activate()
            End If
        End Sub

#End Region

#Region "IMessageHandlers"

        ''' <summary>
        ''' Refills the grid whatever the work item's status, unlike the command handlers below.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            Me.FillData()
        End Sub
#End Region

#Region "ICommandHandlers"


        ''' <summary>
        ''' The paging flag is saved and cleared so that FillData loads every row, then restored, so
        ''' later fills page again.
        ''' </summary>
        <LocalCommandHandler("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Dim FillByPage As Boolean = Me.userControlDataGridvwSalute.DataGrid.FillByPage
                Me.userControlDataGridvwSalute.DataGrid.FillByPage = False

                Me.FillData()

                Me.userControlDataGridvwSalute.DataGrid.FillByPage = FillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Me.FillData()
            End If
        End Sub

        ''' <summary>
        ''' Cancelling the dialog does nothing. After the export, Process.Start opens the saved file
        ''' with whatever application the system associates with .xls.
        ''' </summary>
        <LocalCommandHandler("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Using objSave As New SaveFileDialog()
                objSave.DefaultExt = "xls"
                objSave.Filter = "Excel file (*.xls)|*.xls"
                If objSave.ShowDialog() = DialogResult.OK Then
                    Using objExcel As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    objExcel.Export(Me.userControlDataGridvwSalute.DataGrid, objSave.FileName)
                    End Using
                    System.Diagnostics.Process.Start(objSave.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The print document is attached to the preview dialog the first time this runs and
            ' reused afterwards. This setup happens even when the work item is inactive; only
            ' showing the dialog is gated.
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
        ''' CurrentDataRow is Nothing when the grid has no current row. Setting the parent form's
        ''' DialogResult closes a modal form, and the caller then reads SelectedRow.
        ''' </summary>
        <LocalCommandHandler("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

#End Region

#Region "Grid Events"

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.CurrentDataRow Is Nothing Then
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is active and the grid has a current row.
            Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no current row; otherwise the index is applied to the
                ' control's DataView to get the underlying DataRow.
                If Me.userControlDataGridvwSalute.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridvwSalute.DataView(Me.userControlDataGridvwSalute.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

#End Region

    End Class

End Namespace
