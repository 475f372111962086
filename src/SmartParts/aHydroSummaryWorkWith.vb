' Shows aHydroSummary records in a read-only grid, either as a browse list or as a pick list, and
' passes the chosen record to a controller. FillData loads the grid with the plain Fill or with a
' fill filtered by JobID or ChargeTypeID read from FillByRow, then gives the loaded DataSet to the
' controller's work item. The command handlers first check that the work item is active, and most
' of them then pass the grid's current DataRow to the controller. WorkWithMode, FillMethod and
' FillByRow must be set before Load, because Load picks the double-click handler by mode and
' FillData reads all three. Activating a row keeps the controller's CurrentRow in step, and a
' published update event for aHydroSummary refills the grid.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports ValtatiaGeneric

Imports Deklarit.Practices.CompositeUI.ComponentModel

Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.WorkItems

Imports Deklarit.Practices.CompositeUI.Services


Imports Microsoft.Practices.ObjectBuilder


Imports NetAdvantage.Services
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems

Imports Deklarit.Resources

Namespace SmartParts
<SmartPart()> _
Partial Public Class aHydroSummaryWorkWith
    Implements IFilteredView, ISmartPartInfoProvider


    'The Work with mode
    Private m_WorkWithMode As WorkWithMode

    'The row selected when the work with contains a selection grid
    Private m_RowSelected As DataRow


    ''' <summary>
    ''' An empty or unrecognised name makes FillData use the plain "Fill", which loads every record.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Holds the key values for a filtered fill and is also passed to Insert; it must be set
    ''' whenever a FillBy method is chosen.
    ''' </summary>
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' This provider holds the single SmartPartInfo that GetSmartPartInfo returns.
    ''' </summary>
    Private infoProvider As SmartPartInfoProvider
    Private smartPartInfo1 As SmartPartInfo

    Private m_Controller As aHydroSummaryWorkWithController

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Both title and description start from the generic WorkWithTitle text, and
        ' SetSmartPartInfoInformation overwrites them once a mode or row is set.
        Me.smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.aHydroSummaryDescription), String.Format(Resources.WorkWithTitle, StringResources.aHydroSummaryDescription))
        Me.infoProvider = New SmartPartInfoProvider()
        Me.infoProvider.Items.Add(smartPartInfo1)


        ' This handler is wired at construction, whatever the mode, so the controller's CurrentRow
        ' follows the grid from the first activation.
        AddHandler Me.userControlDataGridaHydroSummary.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return (Me.infoProvider.GetSmartPartInfo(smartPartInfoType))
    End Function

#End Region

#Region " WorkWith Command Handlers "
    <CreateNew()> _
    Public Property Controller() As aHydroSummaryWorkWithController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As aHydroSummaryWorkWithController)
            Me.m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after the CreateNew injection, so m_Controller is already set here; the
    ''' service lets other parts of the work item read the grid's selected rows as
    ''' aHydroSummaryDataSet rows.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim Service As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aHydroSummaryDataSet) = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aHydroSummaryDataSet)(Me.userControlDataGridaHydroSummary.DataGrid)

        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), Service)
    End Sub

    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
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
    ''' Setting the row rebuilds the title from the current mode; the row's values do not enter this
    ''' title.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value

            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until SelectHandler stores the current row.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return Me.m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The title depends only on the mode; Description copies it and is then used as the caption by
    ''' ShowMessage.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aHydroSummary ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aHydroSummary ", Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' Handlers are chosen once, at Load, so WorkWithMode must be set before the control loads. In
    ''' Select mode a double-click on a row picks the current row; otherwise a row double-click
    ''' opens it for update.
    ''' </summary>
    Private Sub aHydroSummaryWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        'load fills the grid and sets the constrains for the grid
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridaHydroSummary.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler Me.userControlDataGridaHydroSummary.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If


        ' Deleting, editing and adding in the grid are turned off, so every change goes through
        ' the controller commands, while row filtering stays available.
        Me.userControlDataGridaHydroSummary.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridaHydroSummary.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridaHydroSummary.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridaHydroSummary.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        Me.userControlDataGridaHydroSummary.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' The grid is first filled here, after the double-click handler for the mode is in place.
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' It sets the grid's fill method and its parameters, calls Fill, then publishes the DataSet to
    ''' the work item; only Deklarit.Exception is caught and shown, and other exceptions go to the
    ''' caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Dim myDeklaritException As Deklarit.Exception
        Try
            ' The names match exactly, so any other value, including an empty one, falls to the
            ' plain Fill.
            Select Case Me.m_FillByMethod
                Case "FillByJobID"
                    Me.FillFillByJobID()
                Case "FillByChargeTypeID"
                    Me.FillFillByChargeTypeID()
                Case Else
                    userControlDataGridaHydroSummary.FillMethod = "Fill"
            End Select
            Me.userControlDataGridaHydroSummary.Fill()
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In Select mode the work item must be an aHydroSummarySelectionListWorkItem; in
                ' any other mode it must be an aHydroSummaryWorkWithWorkItem.
                CType(Me.m_Controller.WorkItem, aHydroSummarySelectionListWorkItem).DataSet = Me.userControlDataGridaHydroSummary.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, aHydroSummaryWorkWithWorkItem).DataSet = Me.userControlDataGridaHydroSummary.DataView.Table.DataSet
            End If
        Catch myDeklaritException

            ShowMessage(myDeklaritException.Message)

        End Try

    End Sub
    ''' <summary>
    ''' For example, JobID 42 builds ",42 ", Substring(1) gives "42 ", and the text becomes
    ''' Resources.Workwith + "aHydroSummary " + Resources.For + " 42 ".
    ''' </summary>
    Private Sub FillFillByJobID()
        Dim myWorkWithTitle As String = ""

        userControlDataGridaHydroSummary.FillMethod = "FillByJobID"

        ' The value read from FillByRow must convert to Long.
        userControlDataGridaHydroSummary.FillByJobIDJobID = CType(GetValueFromRow("JobID", "JobID"), Long)
        myWorkWithTitle += "," + userControlDataGridaHydroSummary.FillByJobIDJobID.ToString + " "
        ' The caption is replaced only when FormHelperClass finds no description for the row;
        ' otherwise Me.Text is left unchanged.
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Resources.Select + "aHydroSummary " + Resources.For & " " + myWorkWithTitle.Substring(1)
            Else
                Me.Text = Resources.Workwith + "aHydroSummary " + Resources.For & " " + myWorkWithTitle.Substring(1)
            End If
        End If
    End Sub

    Private Sub FillFillByChargeTypeID()
        Dim myWorkWithTitle As String = ""

        userControlDataGridaHydroSummary.FillMethod = "FillByChargeTypeID"

        ' This works like FillFillByJobID, but with ChargeTypeID as the key.
        userControlDataGridaHydroSummary.FillByChargeTypeIDChargeTypeID = CType(GetValueFromRow("ChargeTypeID", "ChargeTypeID"), Long)
        myWorkWithTitle += "," + userControlDataGridaHydroSummary.FillByChargeTypeIDChargeTypeID.ToString + " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Resources.Select + "aHydroSummary " + Resources.For & " " + myWorkWithTitle.Substring(1)
            Else
                Me.Text = Resources.Workwith + "aHydroSummary " + Resources.For & " " + myWorkWithTitle.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' It prefers the supertype column and falls back to the field name; both callers pass the same
    ''' name twice, so the two branches read the same column. m_FillByRow must not be Nothing.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Double-clicks are ignored while the grid is loading or when there is no active row and cell,
    ''' so a click on a header or on empty space does nothing.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Not userControlDataGridaHydroSummary.DataGrid.GridLoading Then
            If userControlDataGridaHydroSummary.DataGrid.ActiveRow IsNot Nothing AndAlso _
                                     userControlDataGridaHydroSummary.DataGrid.ActiveCell IsNot Nothing Then
                DefaultAction()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shared by the double-click path and UpdateHandler: it opens the current row for update when
    ''' the state is valid.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() = False Then Exit Sub
        m_Controller.Update(CurrentDataRow)
    End Sub

    ''' <summary>
    ''' Activating row 0 raises AfterRowActivate, which passes that row to the controller.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridaHydroSummary.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaHydroSummary.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridaHydroSummary.DataGrid.Rows(0).Activate()
        End If
    End Sub


    ''' <summary>
    ''' The event broker calls this on the UI thread whenever the aHydroSummary business component
    ''' reports an update, so the grid is refilled from the source.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aHydroSummary", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub


    ''' <summary>
    ''' Paging is switched off only for this fill, so every row loads, and the earlier FillByPage
    ''' setting is put back afterwards.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status <> WorkItemStatus.Active Then Exit Sub

        Dim bFillByPage As Boolean = Me.userControlDataGridaHydroSummary.DataGrid.FillByPage
        Me.userControlDataGridaHydroSummary.DataGrid.FillByPage = False
        FillData()
        Me.userControlDataGridaHydroSummary.DataGrid.FillByPage = bFillByPage
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not m_Controller.WorkItem.Status = WorkItemStatus.Active Then Exit Sub
        FillData()
    End Sub


    ''' <summary>
    ''' Passing FillByRow lets the new record carry the current filter keys; it is Nothing when the
    ''' grid is not filtered.
    ''' </summary>
    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not m_Controller.WorkItem.Status = WorkItemStatus.Active Then Exit Sub
        m_Controller.Insert(m_FillByRow)
    End Sub


    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() = False Then Exit Sub
        m_Controller.Update(CurrentDataRow)
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Exit Sub
        m_Controller.Delete(CurrentDataRow)
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() = False Then Exit Sub
        m_Controller.View(CurrentDataRow)
    End Sub


    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() = False Then Exit Sub
        m_Controller.Copy(CurrentDataRow)
    End Sub

    ''' <summary>
    ''' After the export, the saved file is opened with whatever program the shell links to .xls.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then Exit Sub
        Using SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.DefaultExt = "xls"
        SaveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Using ultraGridExcelExporter1 As New UltraGridExcelExporter
            ultraGridExcelExporter1.Export(userControlDataGridaHydroSummary.DataGrid, SaveFileDialog1.FileName)
            End Using

            ' after exporting, launch the app to show the user the results
            System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
        End If
        End Using
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The preview is wired to the grid print document only on the first call, and this happens
        ' before the status check.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then

            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If Not m_Controller.WorkItem.Status = WorkItemStatus.Active Then Exit Sub
        ultraPrintPreviewDialog1.ShowDialog(Me)


    End Sub

    ''' <summary>
    ''' Setting DialogResult on the parent form closes a modal host, and the caller then reads
    ''' SelectedRow; this needs a parent form.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not m_Controller.WorkItem.Status = WorkItemStatus.Active Then Exit Sub
        Me.m_RowSelected = CurrentDataRow

        Me.ParentForm.DialogResult = DialogResult.OK

    End Sub
    ''' <summary>
    ''' Rows with no current index are skipped, so CurrentRow keeps the last valid row.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' True when the work item is active and the grid has a current row; every row command requires
    ''' this.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
            Not CurrentDataRow Is Nothing

    End Function
    ''' <summary>
    ''' CurrentRowIndex is used as a position in the DataView, so it follows the view's sorted and
    ''' filtered order; -1 gives Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridaHydroSummary.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridaHydroSummary.DataView.Item(Me.userControlDataGridaHydroSummary.DataGrid.CurrentRowIndex).Row
            End If
        End Get

    End Property
#End Region

End Class
End Namespace
