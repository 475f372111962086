' A CompositeUI view for browsing aContactUserLnk rows, either to work with them or to pick one in
' a selection dialog. The host sets WorkWithMode, FillMethod and FillByRow through IFilteredView
' before the control loads. Load then wires the double-click action, makes the grid read-only and
' calls FillData. FillData picks a fill method by name, copies the key from FillByRow into the
' grid, fills it and hands the resulting DataSet to the controller's work item. Command handlers
' pass the current row to the injected controller, guarded by the work item being Active.
' AfterRowActivate keeps the controller's CurrentRow in step with the grid.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class aContactUserLnkWorkWith
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
        Implements Deklarit.Practices.CompositeUI.IFilteredView

        ''' <summary>
        ''' Title and description shown for this view. Created in the constructor and rewritten by
        ''' SetSmartPartInfoInformation whenever the mode or the parent row is set.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo
        ''' <summary>
        ''' Chooses both the title text and which double-click handler Load attaches. Until the host
        ''' sets it, it holds the enum's default value.
        ''' </summary>
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Assigned only by SelectHandler and exposed through SelectedRow. It stays Nothing until a
        ''' row is selected.
        ''' </summary>
        Private m_RowSelected As DataRow
        ''' <summary>
        ''' Fill method name chosen by the host. The empty default, and any name FillData does not
        ''' recognise, fall back to the unfiltered "Fill".
        ''' </summary>
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Parent row that supplies the filter key for the FillBy methods and is passed to
        ''' controller Insert. It must be set whenever m_FillByMethod names a FillBy method, because
        ''' GetValueFromRow reads it without checking for Nothing.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As SmartPartInfoProvider

        Private m_Controller As NetAdvantage.Controllers.aContactUserLnkWorkWithController

        Public Sub New()
            MyBase.New()
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Title and description are passed as two separate arguments that format to the same
            ' work-with text. They stay that way until SetSmartPartInfoInformation replaces them.
            Me.smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aContactUserLnkDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aContactUserLnkDescription))
            Me.infoProvider = New SmartPartInfoProvider
            ' GetSmartPartInfo answers from this item list, so the view's info comes from
            ' smartPartInfo1.
            Me.infoProvider.Items.Add(smartPartInfo1)
            ' Wired in the constructor rather than in Load, so the controller's CurrentRow follows
            ' row activation from the very first fill.
            AddHandler Me.userControlDataGridaContactUserLnk.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo

            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)

        End Function

        ''' <summary>
        ''' CreateNew asks the CompositeUI builder to create a new controller and inject it through
        ''' this setter when the view is built. Every handler below dereferences m_Controller, so
        ''' they depend on that injection.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.aContactUserLnkWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aContactUserLnkWorkWithController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Marked to run after build-up, by which point Controller has been injected. It registers
        ''' a service over the inner grid in the controller work item's services, under
        ''' ISelectedRowsProviderService, so other parts of that work item can ask for the grid's
        ''' selected rows.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim service As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aContactUserLnkDataSet)
            service = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aContactUserLnkDataSet)(Me.userControlDataGridaContactUserLnk.DataGrid)
            Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
        End Sub

        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                ' Storing the mode and rebuilding the title happen together. Load reads the mode
                ' only once, so changing it after Load updates the title but not the double-click
                ' action.
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                ' Only stored here; it takes effect on the next FillData call.
                m_FillByMethod = Value
            End Set
        End Property

        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                m_FillByRow = Value
                ' Refreshes the title as well, although the title text depends only on the mode.
                ' The row itself is used by FillData, GetValueFromRow and InsertHandler.
                SetSmartPartInfoInformation()
            End Set
        End Property
        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Builds the title as "&lt;Select text&gt; aContactUserLnk " in Select mode and
        ''' "&lt;Workwith text&gt; aContactUserLnk " otherwise. The description copies the title,
        ''' and ShowMessage uses it as its caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} aContactUserLnk ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} aContactUserLnk ", Deklarit.Resources.Resources.Workwith)
            End If
            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title

        End Sub
        ''' <summary>
        ''' The double-click action is chosen once, here, so WorkWithMode must be set before the
        ''' control loads. In Select mode, a double-click on a row selects the current
        ''' row; otherwise only a row double-click opens it for update.
        ''' </summary>
        Private Sub aContactUserLnkWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridaContactUserLnk.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler Me.userControlDataGridaContactUserLnk.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If
            ' Editing, deleting and adding rows directly in the grid are turned off, so changes go
            ' only through the controller's commands. Row filtering and multi-column sorting by
            ' header click stay available.
            Me.userControlDataGridaContactUserLnk.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaContactUserLnk.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaContactUserLnk.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridaContactUserLnk.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridaContactUserLnk.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            Me.FillData()
        End Sub

        ''' <summary>
        ''' Lets a row double-click in Select mode behave exactly like the Select command, including
        ''' its check that the work item is Active.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Steps run in this order: choose the fill method and set key values, then fill, then
        ''' publish the DataSet to the work item. The cast depends on the mode: Select mode expects
        ''' an aContactUserLnkSelectionListWorkItem and other modes expect an
        ''' aContactUserLnkWorkWithWorkItem. Only Deklarit.Exception is caught and shown to the
        ''' user; any other exception propagates to the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try

                Select Case Me.m_FillByMethod
                    Case "FillByContactID"
                        Me.FillFillByContactID()
                    Case "FillByUserID"
                        Me.FillFillByUserID()
                    Case Else
                        ' Resetting FillMethod to "Fill" clears a FillBy method left over from an
                        ' earlier call, so an unrecognised name gives an unfiltered list.
                        Me.userControlDataGridaContactUserLnk.FillMethod = "Fill"
                End Select

                ' Fill must come after the key properties are set, because the grid reads them
                ' during the fill.
                Me.userControlDataGridaContactUserLnk.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aContactUserLnkSelectionListWorkItem).DataSet = Me.userControlDataGridaContactUserLnk.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aContactUserLnkWorkWithWorkItem).DataSet = Me.userControlDataGridaContactUserLnk.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                Me.ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Sets the ContactID filter and may build a caption from the key. For example, ContactID
        ''' 42 makes description ",42 ", and Substring(1) gives "42 ". The form text then becomes
        ''' the Select or Workwith text plus "aContactUserLnk ", the For text, a space and "42 ".
        ''' </summary>
        Private Sub FillFillByContactID()
            Dim description As String = ""
            Me.userControlDataGridaContactUserLnk.FillMethod = "FillByContactID"
            ' CLng throws if the parent row holds DBNull in this column.
            Me.userControlDataGridaContactUserLnk.FillByContactIDContactID = CLng(GetValueFromRow("ContactID", "ContactID"))
            description = description & "," & Me.userControlDataGridaContactUserLnk.FillByContactIDContactID.ToString() & " "
            ' The key-based caption is used only when FormHelperClass returns empty text for the
            ' parent row; otherwise the form text is left as it was.
            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "aContactUserLnk " & Deklarit.Resources.Resources.For & " " & description.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "aContactUserLnk " & Deklarit.Resources.Resources.For & " " & description.Substring(1)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Same as FillFillByContactID, but for UserID. UserID 7, for example, ends the caption
        ''' with "7 ".
        ''' </summary>
        Private Sub FillFillByUserID()
            Dim description As String = ""
            Me.userControlDataGridaContactUserLnk.FillMethod = "FillByUserID"
            Me.userControlDataGridaContactUserLnk.FillByUserIDUserID = CLng(GetValueFromRow("UserID", "UserID"))
            description = description & "," & Me.userControlDataGridaContactUserLnk.FillByUserIDUserID.ToString() & " "
            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "aContactUserLnk " & Deklarit.Resources.Resources.For & " " & description.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "aContactUserLnk " & Deklarit.Resources.Resources.For & " " & description.Substring(1)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Prefers the column named fieldSuperTypeName and falls back to fieldName. Both callers
        ''' pass the same name twice, so both branches read the same column. If neither column
        ''' exists, DataRow.Item throws ArgumentException.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow.Item(fieldSuperTypeName)
            Else
                Return m_FillByRow.Item(fieldName)
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            ' The message box has only an OK button and takes its caption from the current
            ' description.
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Sub

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Double-clicks are ignored while the grid is loading. A double-click that leaves no
            ' active row or no active cell also does nothing.
            If Me.userControlDataGridaContactUserLnk.DataGrid.GridLoading Then Return
            If Me.userControlDataGridaContactUserLnk.DataGrid.ActiveRow IsNot Nothing AndAlso Me.userControlDataGridaContactUserLnk.DataGrid.ActiveCell IsNot Nothing Then
                Me.DefaultAction()
            End If
        End Sub

        Private Sub DefaultAction()
            ' Uses the same check as the Update command, so a double-click and the Update command
            ' open the same row.
            If Me.InValidState() Then
                Me.m_Controller.Update(Me.CurrentDataRow())
            End If
        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activates the first row when the grid has any rows; an empty grid is left alone.
            If Me.userControlDataGridaContactUserLnk.DataGrid.Rows.Count > 0 AndAlso Me.userControlDataGridaContactUserLnk.DataGrid.Rows(0) IsNot Nothing Then
                Me.userControlDataGridaContactUserLnk.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Runs on the UI thread whenever the aContactUserLnk update topic is published. It reloads
        ''' with the current fill method and key, so the grid shows the changes.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aContactUserLnk", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            Me.FillData()
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim fb As Boolean = Me.userControlDataGridaContactUserLnk.DataGrid.FillByPage
                Me.userControlDataGridaContactUserLnk.DataGrid.FillByPage = False
                Me.FillData()
                Me.userControlDataGridaContactUserLnk.DataGrid.FillByPage = fb
            End If
        End Sub

        ''' <summary>
        ''' Reloads with the same fill method and filter key.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.FillData()
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Needs only an Active work item, not a current row. It passes the parent row, which
            ' is Nothing in an unfiltered view, rather than the row under the cursor.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.m_Controller.Insert(Me.m_FillByRow)
            End If
        End Sub

        ''' <summary>
        ''' Update, Delete, View and Copy all pass CurrentDataRow to the controller, and only when
        ''' InValidState is true.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState() Then
                Me.m_Controller.Update(Me.CurrentDataRow)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState() Then
                Me.m_Controller.Delete(Me.CurrentDataRow)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState() Then
                Me.m_Controller.View(Me.CurrentDataRow)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState() Then
                Me.m_Controller.Copy(Me.CurrentDataRow)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Asks for a .xls path and exports the whole grid to it. It then opens the file with
            ' Process.Start, which uses the shell's association for .xls files. Cancelling the
            ' dialog does nothing.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                Using SaveFileDialog As New SaveFileDialog
                SaveFileDialog.DefaultExt = "xls"
                SaveFileDialog.Filter = "Excel file (*.xls)|*.xls"

                If SaveFileDialog.ShowDialog() = DialogResult.OK Then
                    Using ultraExcelExporter1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    ultraExcelExporter1.Export(Me.userControlDataGridaContactUserLnk.DataGrid, SaveFileDialog.FileName)
                    End Using
                    Process.Start(SaveFileDialog.FileName)
                End If
                End Using
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

            ' The preview document is attached the first time Print runs and reused after that.
            ' This setup runs even when the work item is not Active, but the dialog is shown only
            ' when it is.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then

                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""

            End If

            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The stored row can be Nothing if no row is current. Setting the parent form's
            ' DialogResult to OK closes a modal form, and the host then reads SelectedRow.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' When there is no current row, the controller keeps its previous CurrentRow.
            If Not Me.CurrentDataRow Is Nothing Then
                Me.m_Controller.CurrentRow = Me.CurrentDataRow
            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is Active and a current row exists; every row-based command
        ''' checks it first.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
        End Function

        ''' <summary>
        ''' Reads the inner control's DataView by grid index, so the index counts rows in view
        ''' order, sorted and filtered, not table order. A value of -1 means no current row.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If Me.userControlDataGridaContactUserLnk.DataGrid.CurrentRowIndex = -1 Then Return Nothing
                Return Me.userControlDataGridaContactUserLnk.DataView(Me.userControlDataGridaContactUserLnk.DataGrid.CurrentRowIndex).Row
            End Get
        End Property
    End Class
End Namespace
