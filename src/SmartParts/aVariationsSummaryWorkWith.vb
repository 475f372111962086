' Shows aVariationsSummary rows in a read-only grid, either for browsing them or for picking one
' of them. The host sets WorkWithMode, FillMethod and FillByRow through IFilteredView, and these
' should be set before Load, which wires the double-click action for the mode and runs FillData.
' FillData chooses a fill by job or by charge type, taking the key from FillByRow, or else a plain
' fill; it then loads the grid and passes the resulting DataSet to the controller's work item.
' Command handlers check that the work item is active and hand the grid's current row to the
' controller. Row activation keeps the controller's CurrentRow in step, and a broker topic reloads
' the grid after updates.
Imports System.IO
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports DeKlarit.Win.Helper
Imports ValtatiaGeneric
Imports Microsoft.Practices.CompositeUI.SmartParts



Namespace SmartParts

<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aVariationsSummaryWorkWith
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Title and description reported to the host; SetSmartPartInfoInformation rewrites both
    ''' whenever the mode or the fill row changes.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler, so SelectedRow stays Nothing until a row is picked in Select
    ''' mode.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Empty by default, so FillData takes its Case Else branch and does a plain "Fill".
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Supplies the key for filtered fills and is passed to Insert; the filtered fills read it with
    ''' no Nothing check, so it must be set whenever FillMethod names one of them.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.aVariationsSummaryWorkWithController

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aVariationsSummaryDescription), _
                                         String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aVariationsSummaryDescription))

        ' Wrapping smartPartInfo1 in a provider lets GetSmartPartInfo answer for any requested
        ' info type by delegating to it.
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)
        ' Keeps the controller's CurrentRow following the row activated in the grid.
        AddHandler userControlDataGridaVariationsSummary.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' CreateNew makes ObjectBuilder create a fresh controller and inject it here when the part is
    ''' built.
    ''' </summary>
    <CreateNew()> Public Property Controller() As NetAdvantage.Controllers.aVariationsSummaryWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aVariationsSummaryWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set; this registers the grid's
    ''' selected rows as a service in the controller's work item.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim svc As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of aVariationsSummaryDataSet)(userControlDataGridaVariationsSummary.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), svc)
    End Sub
    ''' <summary>
    ''' Setting the mode immediately retitles the part; the double-click wiring reads the mode only
    ''' once, at Load.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Compared case-sensitively with "FillByJobID" and "FillByChargeTypeID" in FillData; any other
    ''' value gives a plain fill. It takes effect only at the next FillData.
    ''' </summary>
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            'Since the fillby was set, adjust the description and title
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' In Select mode the title becomes the Select resource followed by " aVariationsSummary " with
    ''' a trailing space, and the description copies it.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aVariationsSummary ", Deklarit.Resources.Resources.[Select])
        Else
            smartPartInfo1.Title = String.Format("{0} aVariationsSummary ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub
    ''' <summary>
    ''' The grid is made read-only (no delete, edit or add), but row filtering and single-column
    ''' sorting by header click stay on; the first fill happens here.
    ''' </summary>
    Private Sub aVariationsSummaryWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode a double-click on a row picks the current row.
            AddHandler userControlDataGridaVariationsSummary.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridaVariationsSummary.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        userControlDataGridaVariationsSummary.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaVariationsSummary.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaVariationsSummary.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridaVariationsSummary.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaVariationsSummary.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Only Deklarit.Exception is caught and shown in a message box; any other exception, such as a
    ''' failed key conversion, leaves this method. The work item is cast to the selection-list or
    ''' the work-with type according to the mode, so the cast fails if the mode does not match the
    ''' work item.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            Select Case m_FillByMethod
                Case "FillByJobID"
                    FillFillByJobID()
                Case "FillByChargeTypeID"
                    FillFillByChargeTypeID()
                Case Else
                    userControlDataGridaVariationsSummary.FillMethod = "Fill"
            End Select

            ' Uses whatever FillMethod and key the branches above left on the grid control.
            userControlDataGridaVariationsSummary.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aVariationsSummarySelectionListWorkItem).DataSet = userControlDataGridaVariationsSummary.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aVariationsSummaryWorkWithWorkItem).DataSet = userControlDataGridaVariationsSummary.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For JobID 42, strDescription becomes ",42 " and Substring(1) gives "42 ". The window text is
    ''' replaced only when the fill row yields no description of its own.
    ''' </summary>
    Private Sub FillFillByJobID()
        Dim strDescription As String = ""
        userControlDataGridaVariationsSummary.FillMethod = "FillByJobID"
        ' CLng throws on DBNull or a non-numeric value, and that exception is not caught by
        ' FillData.
        userControlDataGridaVariationsSummary.FillByJobIDJobID = CLng(GetValueFromRow("JobID", "JobID"))
        strDescription = strDescription + "," + userControlDataGridaVariationsSummary.FillByJobIDJobID.ToString + " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = String.Concat(Deklarit.Resources.Resources.[Select], "aVariationsSummary ", Deklarit.Resources.Resources.[For], " ", strDescription.Substring(1))
            Else
                Me.Text = String.Concat(Deklarit.Resources.Resources.Workwith, "aVariationsSummary ", Deklarit.Resources.Resources.[For], " ", strDescription.Substring(1))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as FillFillByJobID, keyed on ChargeTypeID.
    ''' </summary>
    Private Sub FillFillByChargeTypeID()
        Dim strDescription As String = ""
        userControlDataGridaVariationsSummary.FillMethod = "FillByChargeTypeID"
        userControlDataGridaVariationsSummary.FillByChargeTypeIDChargeTypeID = CLng(GetValueFromRow("ChargeTypeID", "ChargeTypeID"))
        strDescription = strDescription + "," + userControlDataGridaVariationsSummary.FillByChargeTypeIDChargeTypeID.ToString + " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = String.Concat(Deklarit.Resources.Resources.[Select], "aVariationsSummary ", Deklarit.Resources.Resources.[For], " ", strDescription.Substring(1))
            Else
                Me.Text = String.Concat(Deklarit.Resources.Resources.Workwith, "aVariationsSummary ", Deklarit.Resources.Resources.[For], " ", strDescription.Substring(1))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefers the supertype column name and falls back to the field name. Both callers pass the
    ''' same name twice, so a missing column reaches the Else branch and the lookup there throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function
    ''' <summary>
    ''' Uses the current title as the message box caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    ''' <summary>
    ''' Ignores double-clicks while the grid is loading, and any without both an active row and an
    ''' active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If userControlDataGridaVariationsSummary.DataGrid.GridLoading Then
            Exit Sub
        End If
        If userControlDataGridaVariationsSummary.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridaVariationsSummary.DataGrid.ActiveCell IsNot Nothing Then
            DefaultAction()
        End If
    End Sub
    ''' <summary>
    ''' In work-with mode, double-clicking a row opens it for update.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub
    ''' <summary>
    ''' Activates the first row only when the grid has at least one row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridaVariationsSummary.DataGrid.Rows.Count > 0 AndAlso userControlDataGridaVariationsSummary.DataGrid.Rows(0) IsNot Nothing Then
            userControlDataGridaVariationsSummary.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid whenever the broker publishes an update for aVariationsSummary. The handler
    ''' runs on the UI thread, so it can touch the grid.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aVariationsSummary", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    ''' <summary>
    ''' Turns off page-by-page loading so the whole set is fetched, then restores the previous
    ''' setting.
    ''' </summary>
    <LocalCommandHandler("FillAll")> Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim currentValue As Boolean = userControlDataGridaVariationsSummary.DataGrid.FillByPage
            userControlDataGridaVariationsSummary.DataGrid.FillByPage = False
            FillData()
            userControlDataGridaVariationsSummary.DataGrid.FillByPage = currentValue
        End If
    End Sub

    <LocalCommandHandler("Refresh")> Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Passes the fill row, which is Nothing for unfiltered lists, not the grid's current row.
    ''' </summary>
    <LocalCommandHandler("Insert")> Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub
    <LocalCommandHandler("View")> Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If
    End Sub
    <LocalCommandHandler("Copy")> Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Using disposes the exporter before Process.Start opens the written file with its associated
    ''' application, and it disposes the dialog afterwards.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Using dialog As New System.Windows.Forms.SaveFileDialog
            dialog.DefaultExt = "xls"
            dialog.Filter = "Excel file (*.xls)|*.xls"

            If dialog.ShowDialog() = DialogResult.OK Then
                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                exporter.Export(userControlDataGridaVariationsSummary.DataGrid, dialog.FileName)
                End Using
                System.Diagnostics.Process.Start(dialog.FileName)
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The preview is attached to the grid print document on the first call; the setup runs even
    ''' when the work item is inactive, but the dialog is shown only when it is active.
    ''' </summary>
    <LocalCommandHandler("Print")> Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult on the parent form closes it when it is shown modally, so the caller
    ''' can then read SelectedRow; CurrentDataRow may be Nothing here.
    ''' </summary>
    <LocalCommandHandler("Select")> Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            'This records the selected row
            m_RowSelected = CurrentDataRow

            'This sets the dialog box return value
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Rows without a current index are ignored, so the controller keeps its last row.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentDataRow IsNot Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' Reads as "in valid state": true only when the work item is active and a current row exists.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

    ''' <summary>
    ''' Uses the grid's CurrentRowIndex directly as a position in the DataView; -1 means no current
    ''' row and gives Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridaVariationsSummary.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return userControlDataGridaVariationsSummary.DataView(userControlDataGridaVariationsSummary.DataGrid.CurrentRowIndex).Row
        End Get
    End Property


End Class

End Namespace
