' A Composite UI smart part that lists suburbs in an Infragistics grid, filtered by one text
' parameter named strSuburb. The container sets WorkWithMode and FillByRow and injects a
' controller; after build-up the control registers a selected-rows provider service on the
' controller's work item. On load it attaches the double-click behaviour for the current mode,
' makes the grid read-only, copies any suburb value from FillByRow into the text box, and fills
' the grid only when such a value was found. FillData passes the text box value to the grid, fills
' it, and gives the resulting DataSet to the work item type that matches the mode. Command
' handlers check that the work item is active before filling, exporting, previewing or selecting.
Imports System.Drawing.Printing
Imports System.IO
Imports ValtatiaGeneric
Imports System.Data.Common
Imports NetAdvantage.WorkItems
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.WinForms
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controllers

Namespace SmartParts


    <SmartPart()> _
    Public Class vwcSuburbsUserControl
        Inherits System.Windows.Forms.UserControl
        Implements IFilteredView, ISmartPartInfoProvider

        ''' <summary>
        ''' Builds the smart part info from resource strings and attaches the row-activation
        ''' handler. Mode-dependent handlers are attached later, in the Load handler.
        ''' </summary>
        Public Sub New()

            components = Nothing
            Me.m_FillByMethod = ""
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.vwcSuburbsDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.vwcSuburbsDescription)
            ' The provider holds the same smartPartInfo1 instance that SetSmartPartInfoInformation
            ' later edits. Title changes made after construction are therefore seen by anyone who
            ' asks for the info.
            infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            infoProvider.Items.Add(Me.smartPartInfo1)
            AddHandler Me.userControlDataGridvwcSuburbs.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
            Me.Localize()
        End Sub

        Private Sub Localize()
            Me.label1strSuburb.Text = StringResources.vwcSuburbsstrSuburbParameter
        End Sub

#Region "SmartParts"

        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

        ''' <summary>
        ''' Hands the request to the provider, which looks up the registered info item for the
        ''' requested type.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region


        Private m_Controller As NetAdvantage.Controllers.xSuburbsController

        ''' <summary>
        ''' CreateNew makes ObjectBuilder create and inject a fresh controller when this control is
        ''' built. Every command handler and FillData dereference m_Controller.WorkItem, so they
        ''' depend on this injection having happened.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.xSuburbsController
            Get
                Return Me.m_Controller
            End Get

            Set(ByVal Value As NetAdvantage.Controllers.xSuburbsController)
                Me.m_Controller = Value
            End Set
        End Property


        ''' <summary>
        ''' Set to True only in LoadDefault, when FillByRow carries a non-null strSuburb, and never
        ''' reset. It decides whether Load fills the grid automatically.
        ''' </summary>
        Private parameterSeted As Boolean


        ''' <summary>
        ''' Runs after build-up, so m_Controller is already injected here. The grid is wrapped so
        ''' the work item can ask for its selected rows through ISelectedRowsProviderService.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim callService As New UltraGridSelectedRowsProviderService(Of vwcSuburbsDataSet)(Me.userControlDataGridvwcSuburbs.DataGrid)

            Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), callService)
        End Sub

        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Load reads this value to choose the double-click handler, and LoadDefault reads it to
        ''' choose the caption, so it must be set before the control loads. Setting it also
        ''' recomputes the smart part title.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Private m_FillByMethod As String
        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        Private m_FillByRow As DataRow
        ''' <summary>
        ''' Only LoadDefault reads this row, during Load, so a row assigned after the control has
        ''' loaded does not change the parameter shown.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property


        ''' <summary>
        ''' Filled only by SelectHandler. It stays Nothing until a selection is made, or when no
        ''' grid row was current at that moment.
        ''' </summary>
        Private m_RowSelected As DataRow
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return Me.m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Select mode gets the Select prefix, and every other mode gets Work with. The description
        ''' copies the title, and ShowMessage uses it as the message box caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} xSuburbs ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} xSuburbs ", Deklarit.Resources.Resources.Workwith)
            End If

            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
        End Sub

        Private Sub vwcSuburbsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The handlers are attached here rather than in the constructor, so WorkWithMode must
            ' be set before the control loads. Select mode selects on a double-click on a
            ' row; other modes use the row double-click handler.
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                AddHandler Me.userControlDataGridvwcSuburbs.DataGrid.DoubleClickRow, AddressOf Select_Click

            Else
                AddHandler Me.userControlDataGridvwcSuburbs.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            ' The grid is browse-only: deleting, editing and adding rows are off, while row
            ' filtering, group-by and single-column header sorting stay on.
            Me.userControlDataGridvwcSuburbs.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridvwcSuburbs.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridvwcSuburbs.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            Me.userControlDataGridvwcSuburbs.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridvwcSuburbs.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridvwcSuburbs.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            ' LoadDefault must run first, because it sets parameterSeted from FillByRow. Without a
            ' supplied parameter the grid stays empty until Refresh or FillAll is invoked.
            LoadDefault()
            If parameterSeted Then
                Me.userControlDataGridvwcSuburbs.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Resets the text box, then takes the suburb from FillByRow when it is present. Example:
        ''' if strSuburb is "Elm", the text box gets "Elm" and is hidden with its label,
        ''' parameterStr becomes ",Elm ", and the caption ends with "Elm ".
        ''' </summary>
        Private Sub LoadDefault()

            textstrSuburb.Text = ""

            If (Not (m_FillByRow Is Nothing)) Then
                Dim parameterStr As String = ""

                ' A row from a table without a strSuburb column, or one holding DBNull, is
                ' ignored. The text box then stays empty and parameterSeted keeps its previous
                ' value.
                If (m_FillByRow.Table.Columns.Contains("strSuburb") AndAlso Not m_FillByRow("strSuburb") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textstrSuburb, m_FillByRow("strSuburb").ToString(), m_FillByRow.Table.Columns("strSuburb").DataType)
                    parameterSeted = True

                    ' The input is hidden because the caller has fixed the value, so the user
                    ' cannot change the filter.
                    Me.textstrSuburb.Visible = False
                    Me.label1strSuburb.Visible = False
                    parameterStr += "," & m_FillByRow("strSuburb").ToString & " "
                End If

                If (parameterSeted) Then
                    If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                        ' Substring(1) removes the leading comma that is added before each value.
                        Me.Text = Deklarit.Resources.Resources.Select + "vwcSuburbs " & Deklarit.Resources.Resources.For & " " + parameterStr.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith + "vwcSuburbs " & Deklarit.Resources.Resources.For & " " + parameterStr.Substring(1)
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Copies the text box into the grid's parameter, fills the grid, then casts the work item
        ''' to the selection-list type in Select mode or to the work-with type otherwise. Only
        ''' Deklarit.Exception is caught and shown; other exceptions, such as a cast to the wrong
        ''' work item type, propagate to the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData

            Try
                Me.userControlDataGridvwcSuburbs.ParameterstrSuburb = Me.textstrSuburb.Text
                Me.userControlDataGridvwcSuburbs.Fill()
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    ' Gives the work item the DataSet behind the grid's view, so other parts of
                    ' the work item can use the loaded data.
                    CType(Me.m_Controller.WorkItem, xSuburbsSelectionListWorkItem).DataSet = Me.userControlDataGridvwcSuburbs.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, vwcSuburbsWorkWithWorkItem).DataSet = Me.userControlDataGridvwcSuburbs.DataView.Table.DataSet
                End If

            Catch exc As Deklarit.Exception
                Me.ShowMessage(exc.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            System.Windows.Forms.MessageBox.Show(msg, Me.smartPartInfo1.Description, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The cast assumes this handler is attached only to UltraNumericEditor controls.
            ' Selecting all text on entry lets typing replace the old value.
            Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            editor.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a detached row shaped by GetParameterDataTable. NewRow does not add the row to
        ''' the table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim table As DataTable = GetParameterDataTable()
            Dim row As DataRow = table.NewRow
            row("strSuburb") = textstrSuburb.Text
            Return row
        End Function

        ''' <summary>
        ''' Shared, so a caller can build a parameter row of the same shape, with one string column
        ''' strSuburb, without an instance of the control.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim table As DataTable = New DataTable("Parameters")

            Dim column As DataColumn = New DataColumn("strSuburb", GetType(System.String))
            table.Columns.Add(column)
            Return table
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        ''' <summary>
        ''' Activates the first row only when the grid has at least one row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If (Me.userControlDataGridvwcSuburbs.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwcSuburbs.DataGrid.Rows(0) Is Nothing) Then
                Me.userControlDataGridvwcSuburbs.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Refills whatever the work item's status is, unlike the Refresh command, which checks for
        ''' an active work item first.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Saves the paging flag and turns it off so that FillData loads every row, then
                ' restores the flag so later refreshes page as before.
                Dim fillByPage As Boolean = Me.userControlDataGridvwcSuburbs.DataGrid.FillByPage
                Me.userControlDataGridvwcSuburbs.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridvwcSuburbs.DataGrid.FillByPage = fillByPage
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub


        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Cancelling the dialog does nothing. On OK the grid's current contents are
                ' exported, and Process.Start opens the file with the application the shell
                ' associates with .xls.
                Using saveFileDialog1 As System.Windows.Forms.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
                saveFileDialog1.DefaultExt = "xls"
                saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
                If saveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    exporter.Export(Me.userControlDataGridvwcSuburbs.DataGrid, saveFileDialog1.FileName)
                    End Using

                    System.Diagnostics.Process.Start(saveFileDialog1.FileName)
                End If
                End Using
            End If
        End Sub


        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' On the first call the preview dialog is attached to the grid print document and
            ' given its names. This setup runs even when the work item is inactive, but the dialog
            ' is shown only when it is active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            ' Stores the current row, which may be Nothing, then sets the parent form's
            ' DialogResult to OK. On a form shown modally this closes it, and the caller can then
            ' read SelectedRow.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Not (CurrentDataRow Is Nothing)) Then
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is active and the grid has a current row.
            Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        ' This property exists to let you pick up the curent DataRow so you access its data - for example the content of a the Name column
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no current row. Any other index is looked up in the
                ' DataView, so the row returned is the one at that position in the view, not in
                ' the table.
                If Me.userControlDataGridvwcSuburbs.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridvwcSuburbs.DataView.Item(Me.userControlDataGridvwcSuburbs.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

    End Class
End Namespace
