' Shows attachment rows in a grid filtered by one foreign ID. The grid serves as a selection list
' or as a work-with view, depending on the mode the host sets. The host sets WorkWithMode and
' FillByRow before the control loads. On load, LoadDefault copies intForeignID from that row into
' a hidden editor, and only when it did so is the grid filled right away. FillData parses the
' editor value into the grid's parameter, fills the grid and hands the resulting DataSet to the
' controller's work item, cast by mode. The fill, refresh, export, select and print-preview
' commands act only while that work item is active.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.WinGridHelper
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.EventTopicNames
Imports Deklarit.Win.Helper
Imports Deklarit.Resources
Imports ValtatiaGeneric
Imports ValtatiaGeneric.DomainObjects
Imports NetAdvantage.Controllers
Imports NetAdvantage.Events
Imports NetAdvantage.Forms
Imports NetAdvantage.WorkItems
Imports Infragistics.Win.Printing
Imports System.Globalization

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class sAttachmentUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' One SmartPartInfo is exposed through infoProvider; its title is replaced by
            ' SetSmartPartInfoInformation as soon as WorkWithMode or FillByRow is set.
            smartPartInfo1 = New SmartPartInfo(Resources.Providerfor + " " + StringResources.sAttachmentDescription, Resources.WorkWithTitle + " " + StringResources.sAttachmentDescription)
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            AddHandler userControlDataGridsAttachment.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            Localize()
        End Sub

        Private Sub Localize()
            label1intForeignID.Text = StringResources.sAttachmentintForeignIDParameter
        End Sub

        ''' <summary>
        ''' Besides being served through GetSmartPartInfo, its Description is the caption
        ''' ShowMessage uses for message boxes.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo

        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' The mode is read once in the load handler to choose the double-click handler, so it must
        ''' be set before the control loads; FillData reads it again on each fill to pick the work
        ''' item type.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Holds the row stored by SelectHandler; the host reads it back through SelectedRow after
        ''' the dialog returns OK, and it stays Nothing until a selection is made.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Source row for the filter; only its intForeignID column is consulted, in LoadDefault.
        ''' </summary>
        Private m_FillByRow As DataRow
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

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
        ''' In Select mode the title becomes the Select resource word followed by " xAttachment ";
        ''' every other mode uses the Workwith word. Description is copied from it so message
        ''' captions match.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xAttachment ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xAttachment ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' The grid is made read-only (no delete, update or add), with row filtering, group-by
        ''' layout and single-column sort on header click.
        ''' </summary>
        Private Sub sAttachmentUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridsAttachment.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridsAttachment.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If
            userControlDataGridsAttachment.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridsAttachment.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridsAttachment.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridsAttachment.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridsAttachment.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridsAttachment.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            ' LoadDefault must run before the check because it is the only code that sets
            ' parameterSeted.
            LoadDefault()
            ' Without a fill row carrying a non-null intForeignID, nothing is loaded here and the
            ' grid waits for the Refresh or FillAll command.
            If parameterSeted Then
                userControlDataGridsAttachment.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Set to True only by LoadDefault and never reset.
        ''' </summary>
        Private parameterSeted As Boolean

        ''' <summary>
        ''' Example: a fill row with intForeignID 42 in Select mode gives strParameters ",42 ",
        ''' Substring(1) gives "42 ", and Me.Text becomes the Select word &amp; "sAttachment " &amp;
        ''' the For word &amp; " 42 ".
        ''' </summary>
        Private Sub LoadDefault()
            ' The editor defaults to 0, so FillData still has an integer to parse when no fill row
            ' supplies one.
            textintForeignID.Text = "0"
            If Not m_FillByRow Is Nothing Then
                Dim strParameters As String = ""
                ' The Contains test lets rows from tables without the column pass through
                ' untouched; a DBNull value also leaves the editor at 0 and parameterSeted
                ' unchanged.
                If m_FillByRow.Table.Columns.Contains("intForeignID") AndAlso Not m_FillByRow("intForeignID") Is DBNull.Value Then
                    FormHelperClass.SetValue(textintForeignID, m_FillByRow("intForeignID").ToString(), m_FillByRow.Table.Columns("intForeignID").DataType)
                    parameterSeted = True
                    ' The value comes from the caller, so the user is not offered the editor or
                    ' its label.
                    textintForeignID.Visible = False
                    label1intForeignID.Visible = False
                    strParameters &= "," & m_FillByRow("intForeignID").ToString() & " "
                End If
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & "sAttachment " & Deklarit.Resources.Resources.For & " " & strParameters.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "sAttachment " & Deklarit.Resources.Resources.For & " " & strParameters.Substring(1)
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' The editor value is parsed with the current culture. Only Deklarit.Exception is caught
        ''' and shown; other exceptions, such as a FormatException from a non-integer value, reach
        ''' the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Me.userControlDataGridsAttachment.ParameterintForeignID = Integer.Parse((Me.textintForeignID.Value).ToString, CultureInfo.CurrentCulture)
                userControlDataGridsAttachment.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The cast matches the mode, so the controller's work item must be the
                    ' selection-list type in Select mode and the work-with type otherwise.
                    CType(Controller.WorkItem, xAttachmentSelectionListWorkItem).DataSet = userControlDataGridsAttachment.DataView.Table.DataSet
                Else
                    CType(Controller.WorkItem, sAttachmentWorkWithWorkItem).DataSet = userControlDataGridsAttachment.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            ' Selecting all text on entry lets typing replace the whole number.
            CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
        End Sub

        ''' <summary>
        ''' NewRow gives a row with the parameter schema that is not added to the table; its value
        ''' is parsed the same way as in FillData.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim parameterTable As DataTable = GetParameterDataTable()
            Dim parameterRow As DataRow = parameterTable.NewRow()
            parameterRow.Item("intForeignID") = Integer.Parse((Me.textintForeignID.Value).ToString, CultureInfo.CurrentCulture)
            Return parameterRow
        End Function

        ''' <summary>
        ''' Shared so the parameter schema, a single Int32 column named intForeignID, can be
        ''' obtained without an instance.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim parameterTable As New DataTable("Parameters")
            Dim parameterColumn As DataColumn
            parameterColumn = New DataColumn("intForeignID", GetType(System.Int32))
            parameterTable.Columns.Add(parameterColumn)
            Return parameterTable
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        Private Sub DataGrid_SetFocus()
            ' The count test prevents indexing Rows(0) on an empty grid.
            If userControlDataGridsAttachment.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridsAttachment.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridsAttachment.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Event-handler signature that ignores its arguments and simply refills.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub
#Region "Local Command Handlers"

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' FillByPage is saved, turned off for one FillData call, then restored, so this
            ' command loads with paging off without changing the grid's normal paging setting.
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim bytFillByPage As Boolean = userControlDataGridsAttachment.DataGrid.FillByPage
                userControlDataGridsAttachment.DataGrid.FillByPage = False
                FillData()
                userControlDataGridsAttachment.DataGrid.FillByPage = bytFillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The chosen path receives the grid's rows as an .xls file, which is then opened
                ' with the program the shell associates with that file.
                Using filediag As New SaveFileDialog()
                filediag.DefaultExt = "xls"
                filediag.Filter = "Excel file (*.xls)|*.xls"

                If filediag.ShowDialog() = DialogResult.OK Then
                    Using excelExport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    excelExport.Export(userControlDataGridsAttachment.DataGrid, filediag.FileName)
                    End Using

                    ' This launches the excel application and shows the 
                    ' spreadsheet that was saved to disk in the previous step. 
                    Process.Start(filediag.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' On the first call the preview dialog is wired to the grid print document and its
            ' names blanked; this runs even when the work item is inactive, and later calls reuse
            ' the wiring.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' CurrentDataRow may be Nothing when no grid row is current, so the host can
                ' receive OK with no selected row.
                m_RowSelected = CurrentDataRow
                ' Setting DialogResult on the parent form closes it when it was shown modally.
                DirectCast(Me.ParentForm, Form).DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is active and a grid row is current.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' The grid's current index is used directly as a DataView position; for example,
                ' index 2 returns DataView(2).Row, while -1 means no current row and yields
                ' Nothing.
                If userControlDataGridsAttachment.DataGrid.CurrentRowIndex <> -1 Then
                    Return userControlDataGridsAttachment.DataView(userControlDataGridsAttachment.DataGrid.CurrentRowIndex).Row
                Else
                    Return Nothing
                End If

            End Get
        End Property
#End Region

        Private infoProvider As SmartPartInfoProvider
        ''' <summary>
        ''' Delegates to infoProvider, which holds only smartPartInfo1.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        Private m_Controller As xAttachmentController
        ''' <summary>
        ''' CreateNew makes ObjectBuilder create the controller when this control is built up; every
        ''' command handler and FillData read Controller.WorkItem.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As xAttachmentController
            Get
                Return m_Controller
            End Get
            Set(ByVal value As xAttachmentController)
                m_Controller = value
            End Set
        End Property

        ''' <summary>
        ''' Runs after build-up, when Controller has been injected. It registers a provider over
        ''' this grid's selected rows in the work item's services under
        ''' ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim selectedRowService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.sAttachmentDataSet)(userControlDataGridsAttachment.DataGrid)
            Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowService)
        End Sub

    End Class
End Namespace
