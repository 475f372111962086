' Shows aWorkSummary records in a grid, either to browse and act on them or to pick one record and
' close the host dialog. The host sets WorkWithMode, FillMethod and FillByRow;
' aWorkSummaryWorkWith_Load then wires double-click by mode, makes the grid read-only and calls
' FillData. FillData loads every row or only those matching a JobID or ChargeTypeID taken from
' FillByRow, then hands the loaded DataSet to the work item. Most command handlers act only while
' the controller's work item is active, and pass the grid's current row to the controller. Row
' activation keeps the controller's CurrentRow in step, and a published update event reloads the
' grid.
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Resources
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports System.Windows.Forms

Namespace SmartParts
<SmartPart()> _
Public Class aWorkSummaryWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

#Region "Private Variables"
    ' Holds the Row to be selected
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Stays Nothing until SelectHandler runs; callers read it through SelectedRow once the dialog
    ''' has closed.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Empty by default, so FillData falls through to the plain "Fill" case unless the host names a
    ''' filtered method.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row that supplies the filter key; it must be set before FillData runs with
    ''' "FillByJobID" or "FillByChargeTypeID", because GetValueFromRow reads its Table and columns.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    ' Title of the parent form
    Dim smartPartInfo1 As SmartPartInfo
#End Region
    ''' <summary>
    ''' Answers from the provider built in the constructor, which holds only smartPartInfo1.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Title and description both start from the WorkWithTitle format;
        ' SetSmartPartInfoInformation replaces them as soon as the mode or the fill row is set.
        smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.aWorkSummaryDescription), String.Format(Resources.WorkWithTitle, StringResources.aWorkSummaryDescription))
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)
        ' Subscribed in the constructor, so the controller's CurrentRow is tracked from the first
        ' activation; the handler uses m_Controller, so the controller must be injected before any
        ' row activates.
        AddHandler userControlDataGridaWorkSummary.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub
#Region "Commons"

    ' Created Controller
    Private m_Controller As aWorkSummaryWorkWithController
    ''' <summary>
    ''' ObjectBuilder creates and injects a fresh controller when this view is built, before any
    ''' OnBuiltUp method runs.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aWorkSummaryWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aWorkSummaryWorkWithController)
            m_Controller = Value
        End Set
    End Property
    ' Initialize the Selected row service in the WorkItem
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()

        ' Publishes the grid's selection as an ISelectedRowsProviderService in the controller's
        ' work item; this runs after build-up, when m_Controller has already been injected.
        Dim service As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aWorkSummaryDataSet)(userControlDataGridaWorkSummary.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)

    End Sub
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            ' Changing the mode retitles the view at once, so the title always matches the last
            ' mode set.
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

#End Region

#Region "Form Events"

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            ' The title does not depend on the row itself, but recomputing here keeps it current
            ' whichever property the host sets last.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Private Sub SetSmartPartInfoInformation()
        ' For example, in Select mode the title becomes the Select resource followed by "
        ' aWorkSummary ", and the description mirrors it so message boxes use the same caption.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aWorkSummary ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aWorkSummary ", Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
    ''' <summary>
    ''' In Select mode a double-click confirms the row as the selection; otherwise it opens the row
    ''' for update. Delete, update and add-new are turned off in the grid because changes go through
    ''' the controller commands, while row filtering and multi-band header sorting stay on.
    ''' </summary>
    Private Sub aWorkSummaryWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridaWorkSummary.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridaWorkSummary.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        userControlDataGridaWorkSummary.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaWorkSummary.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaWorkSummary.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaWorkSummary.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaWorkSummary.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMultiBand
        FillData()
    End Sub
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub
    ''' <summary>
    ''' Chooses the grid's fill method from m_FillByMethod, loads it, then gives the DataSet to the
    ''' work item. The cast follows the mode, so Select mode needs an
    ''' aWorkSummarySelectionListWorkItem and any other mode needs an aWorkSummaryWorkWithWorkItem,
    ''' or CType raises InvalidCastException. Only Deklarit.Exception is caught and shown to the
    ''' user.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            ' according to the Flag indicating the Child Table, we fill the grid
            Select Case m_FillByMethod
                Case "FillByJobID"
                    FillFillByJobID()
                Case "FillByChargeTypeID"
                    FillFillByChargeTypeID()
                Case Else
                    userControlDataGridaWorkSummary.FillMethod = "Fill"
            End Select
            userControlDataGridaWorkSummary.Fill()
            'end parameters
            ' bind the Dataview inside the CustomGrid to the Grid
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, aWorkSummarySelectionListWorkItem).DataSet = userControlDataGridaWorkSummary.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, aWorkSummaryWorkWithWorkItem).DataSet = userControlDataGridaWorkSummary.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the parent's JobID, converted with CLng, as the fill parameter. The caption is built
    ''' from it: JobID 42 gives ",42 ", and Substring(1) drops the leading comma to leave "42 ". The
    ''' caption is replaced only when the fill row has an empty description.
    ''' </summary>
    Private Sub FillFillByJobID()
        Dim strFill As String = ""
        userControlDataGridaWorkSummary.FillMethod = "FillByJobID"

        'begin SPs parameter assigment
        userControlDataGridaWorkSummary.FillByJobIDJobID = CLng(GetValueFromRow("JobID", "JobID"))
        strFill = strFill & "," & userControlDataGridaWorkSummary.FillByJobIDJobID.ToString & " "

        'end parameters

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = String.Concat(Resources.Select, "aWorkSummary ", Resources.For, " ", strFill.Substring(1))
            Else
                Me.Text = String.Concat(Resources.Workwith, "aWorkSummary ", Resources.For, " ", strFill.Substring(1))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same steps as FillFillByJobID, but keyed by ChargeTypeID; for example, ChargeTypeID 7 yields
    ''' the caption suffix "7 ".
    ''' </summary>
    Private Sub FillFillByChargeTypeID()
        Dim strFill As String = ""
        userControlDataGridaWorkSummary.FillMethod = "FillByChargeTypeID"

        'begin SPs parameter assigment
        userControlDataGridaWorkSummary.FillByChargeTypeIDChargeTypeID = CLng(GetValueFromRow("ChargeTypeID", "ChargeTypeID"))
        strFill = strFill & "," & userControlDataGridaWorkSummary.FillByChargeTypeIDChargeTypeID.ToString & " "

        'end parameters

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = String.Concat(Resources.Select, "aWorkSummary ", Resources.For, " ", strFill.Substring(1))
            Else
                Me.Text = String.Concat(Resources.Workwith, "aWorkSummary ", Resources.For, " ", strFill.Substring(1))
            End If
        End If
    End Sub
    ' Gets the Field Value from the M_FillByRow
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        ' Prefers the supertype column name and falls back to the plain field name; in both calls
        ' shown the two names are the same, so one column is read.
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return (m_FillByRow(fieldSuperTypeName))
        End If
        Return (m_FillByRow(fieldName))
    End Function
    Private Sub ShowMessage(ByVal msg As String)
        ' Uses the current description as the caption, so the box title follows the mode.
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        ' Ignores double-clicks while the grid is still loading, so no action runs against a
        ' half-filled row set.
        If userControlDataGridaWorkSummary.DataGrid.GridLoading Then
            Return
        End If
        ' Both an active row and an active cell are required, so a double-click on empty grid
        ' space does nothing.
        If Not Me.userControlDataGridaWorkSummary.DataGrid.ActiveRow Is Nothing _
            AndAlso Not Me.userControlDataGridaWorkSummary.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub
    Private Sub DefaultAction()
        ' The update opens only when the work item is active and a current row exists.
        If Me.InValidState Then m_Controller.Update(Me.CurrentDataRow)
    End Sub
    Private Sub DataGrid_SetFocus()
        ' Activates the first row when the grid has any rows; with zero rows nothing changes.
        If userControlDataGridaWorkSummary.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridaWorkSummary.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridaWorkSummary.DataGrid.Rows(0).Activate()
        End If
    End Sub
    ''' <summary>
    ''' Runs on the UI thread when an aWorkSummary business component update is published, reloading
    ''' the grid with the same fill method and parameters.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aWorkSummary", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        Me.FillData()

    End Sub
#End Region
#Region "Local Commands Handlers"
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Saves the paging setting, turns paging off so this one FillData loads every row,
            ' then restores the saved value.
            Dim _fillByPage As Boolean = userControlDataGridaWorkSummary.DataGrid.FillByPage
            userControlDataGridaWorkSummary.DataGrid.FillByPage = False
            Me.FillData()
            userControlDataGridaWorkSummary.DataGrid.FillByPage = _fillByPage
        End If
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub
    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Insert needs no current row; it passes the parent fill row, which is Nothing in an
            ' unfiltered list.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub
    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub
    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then m_Controller.Delete(Me.CurrentDataRow)
    End Sub
    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then m_Controller.View(Me.CurrentDataRow)
    End Sub
    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then m_Controller.Copy(Me.CurrentDataRow)
    End Sub
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The grid is exported to the chosen .xls file and then opened with Process.Start,
            ' which launches the program the shell associates with that file type; cancelling the
            ' dialog skips both steps.
            Using saveFileDialog As New SaveFileDialog()
            saveFileDialog.DefaultExt = "xls"
            saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
            If (saveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                exporter.Export(Me.userControlDataGridaWorkSummary.DataGrid, saveFileDialog.FileName)
                End Using
                System.Diagnostics.Process.Start(saveFileDialog.FileName)
            End If
            End Using
        End If
    End Sub
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' se prepara la grilla para imprimir
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then ultraPrintPreviewDialog1.ShowDialog(Me)

    End Sub

#End Region
#Region "Workwith Mode Handlers"
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The row can be Nothing when the grid has no current row. Setting DialogResult on the
            ' parent form closes it when it is shown modally, and the host then reads SelectedRow.
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
#End Region

#Region "Grid Events"
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Rows only update the controller when one maps to a current data row, so an index of -1
        ' leaves the controller's last row in place.
        If Not Me.CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub
#End Region
#Region "Helper Fuctions"
    Private Function InValidState() As Boolean
        ' Returns False for an inactive work item or a grid with no current row, such as an empty
        ' grid, so every command guarded by it does nothing in those cases.
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
    End Function
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no current row; any other value is used as a position
            ' in the control's DataView, and the underlying DataRow is returned.
            If Me.userControlDataGridaWorkSummary.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return Me.userControlDataGridaWorkSummary.DataView.Item(Me.userControlDataGridaWorkSummary.DataGrid.CurrentRowIndex).Row
        End Get
    End Property
#End Region

End Class
End Namespace
