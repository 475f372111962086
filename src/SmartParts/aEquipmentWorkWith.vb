' A Composite UI smart part that lists aEquipment records in the wrapped grid control and routes
' local commands to an injected aEquipmentWorkWithController. The builder creates the controller,
' then registers a selected-rows service on its work item; the load handler wires double-click
' according to WorkWithMode, makes the grid read-only with filtering and single-column sorting,
' and calls FillData. FillData reloads the grid and hands its DataSet to the work item, whose
' concrete type depends on WorkWithMode. Row activation pushes the current DataRow to the
' controller, and in Select mode SelectHandler stores that row and closes the parent form with OK.
' WorkWithMode must be set before the load handler runs, which reads it once to choose the
' double-click handler.
Option Strict On
Option Explicit On
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage

Imports Deklarit.Win.Events.WinFormEventsAutoWire
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Win.Events
Imports Deklarit.Resources
Imports Deklarit

Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports Deklarit.Win.ClipboardUtilities

Namespace SmartParts
<SmartPartAttribute(), _
Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1303")> Public Class aEquipmentWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Title and description both start as the formatted work-with title; the provider holds
        ' this single info object, and SetSmartPartInfoInformation later overwrites it in place.
        m_SmartPartInfo = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aEquipmentDescription), _
                                                          String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aEquipmentDescription))
        m_SmartPartInfoProvider = New SmartPartInfoProvider()
        m_SmartPartInfoProvider.Items.Add(m_SmartPartInfo)
        AddHandler userControlDataGridaEquipment.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return m_SmartPartInfoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#Region "PROPERTIES "

    ''' <summary>
    ''' Until set, this holds the enum's default value; it is compared against Select by the load
    ''' handler, FillData and the title logic.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler and exposed as SelectedRow; it stays Nothing until a Select
    ''' succeeds.
    ''' </summary>
    Private m_RowSelected As System.Data.DataRow

    Private m_SmartPartInfo As SmartPartInfo
    Private m_SmartPartInfoProvider As SmartPartInfoProvider
    Private m_Controller As aEquipmentWorkWithController
    ''' <summary>
    ''' CreateNew makes ObjectBuilder inject a fresh controller when the view is built; every
    ''' handler dereferences it.
    ''' </summary>
    <CreateNew()> Public Property Controller() As aEquipmentWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aEquipmentWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set; other components in the
    ''' controller's work item can then look up ISelectedRowsProviderService to read this grid's
    ''' selected rows.
    ''' </summary>
    <OnBuiltUpAttribute()> _
    Public Sub AddSelectedRowProviderService()
        Dim dataGridSelectedRowsProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aEquipmentDataSet)(userControlDataGridaEquipment.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), dataGridSelectedRowsProviderService)
    End Sub


    ''' <summary>
    ''' Changing the mode rewrites the title at once, but after the load handler has run it no
    ''' longer changes the double-click wiring.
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
    Private m_FillByMethod As String = ""
    Private m_FillByRow As System.Data.DataRow
    ''' <summary>
    ''' Passed as context to the controller's Insert; setting it also refreshes the title.
    ''' </summary>
    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
    ''' <summary>
    ''' In Select mode the title is the Select resource text followed by " aEquipment ", otherwise
    ''' the Workwith text; the description mirrors it and becomes ShowMessage's caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            m_SmartPartInfo.Title = _
                String.Format("{0} aEquipment ", Deklarit.Resources.Resources.Select)
        Else
            m_SmartPartInfo.Title = _
                String.Format("{0} aEquipment ", Deklarit.Resources.Resources.Workwith)
        End If
        m_SmartPartInfo.Description = m_SmartPartInfo.Title
    End Sub

#End Region



    Private Sub aEquipmentWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Select mode makes a double-click pick the row and close the form; any other mode makes
        ' it run DefaultAction.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' DoubleClickRow fires only for a double-click on a row, so SelectHandler stores the
            ' row the user double-clicked.
            AddHandler userControlDataGridaEquipment.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridaEquipment.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        ' Edits, deletes and new rows are disabled in the grid, so changes go only through the
        ' controller commands; filtering is on and a header click sorts by one column.
        userControlDataGridaEquipment.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        userControlDataGridaEquipment.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        userControlDataGridaEquipment.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaEquipment.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        userControlDataGridaEquipment.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        FillData()

    End Sub
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#Region "PUBLIC Methods"

    ''' <summary>
    ''' The grid's own FillByPage still decides paging. The work item must be
    ''' aEquipmentSelectionListWorkItem in Select mode and aEquipmentWorkWithWorkItem otherwise, or
    ''' CType throws, and only Deklarit.Exception is caught and shown.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try

            Dim fillMethod As String = m_FillByMethod

            userControlDataGridaEquipment.FillMethod = "Fill"
            userControlDataGridaEquipment.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, aEquipmentSelectionListWorkItem).DataSet = userControlDataGridaEquipment.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, aEquipmentWorkWithWorkItem).DataSet = userControlDataGridaEquipment.DataView.Table.DataSet
            End If
        Catch de As Deklarit.Exception
            ShowMessage(de.Message)
        End Try
    End Sub
#End Region


#Region "PRIVATE Methods"
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        End If
        Return m_FillByRow(fieldName)
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_SmartPartInfo.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Opens the current row for update, but only when the work item is active and a current row
    ''' exists.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub
    Private Sub DataGrid_SetFocus()
        If userControlDataGridaEquipment.DataGrid.Rows.Count > 0 AndAlso userControlDataGridaEquipment.DataGrid.Rows(0) IsNot Nothing Then
            userControlDataGridaEquipment.DataGrid.Rows(0).Activate()
        End If
    End Sub
#End Region

#Region "EVENT HANDLING / WORKWITDG EVENTS "
    ''' <summary>
    ''' Double-clicks are ignored while the grid is loading, and need both an active row and an
    ''' active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        If userControlDataGridaEquipment.DataGrid.GridLoading Then
        ElseIf userControlDataGridaEquipment.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridaEquipment.DataGrid.ActiveCell IsNot Nothing Then
            DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' Reloads whenever the update topic is published; the subscription runs on the UI thread so
    ''' the grid can be touched, and unlike the command handlers it does not check work item status.
    ''' </summary>
    <EventSubscriptionAttribute("topic://NetAdvantage/BusinessComponentUpdated/aEquipment", _
                                  Thread:=ThreadOption.UserInterface)> _
     Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    ''' <summary>
    ''' Paging is switched off so FillData loads every row, then the previous FillByPage value is
    ''' restored; with paging on, the next Refresh pages again.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim filltAtStartup As Boolean = userControlDataGridaEquipment.DataGrid.FillByPage
            userControlDataGridaEquipment.DataGrid.FillByPage = False
            FillData()
            userControlDataGridaEquipment.DataGrid.FillByPage = filltAtStartup
        End If
    End Sub

    ''' <summary>
    ''' Like the other command handlers, it does nothing unless the controller's work item is
    ''' Active.
    ''' </summary>
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Needs no current row; FillByRow is passed as is and may be Nothing if never set.
    ''' </summary>
    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    ''' <summary>
    ''' Update, Delete, View and Copy all require InValidState and act on the row currently shown in
    ''' the grid.
    ''' </summary>
    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the dialog does nothing; otherwise the grid is exported to the chosen file, which
    ''' Process.Start then opens with the shell's associated application.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using dlg As New SaveFileDialog
            dlg.DefaultExt = "xls"
            dlg.Filter = "Excel file (*.xls)|*.xls"
            If dlg.ShowDialog() = DialogResult.OK Then
                Using report As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                report.Export(Me.userControlDataGridaEquipment.DataGrid, dlg.FileName)
                End Using
                System.Diagnostics.Process.Start(dlg.FileName)
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The print document is attached on first use even when the work item is inactive; the preview
    ''' is shown only when it is active.
    ''' </summary>
    <LocalCommandHandler("Print")> _
     Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' CurrentDataRow may be Nothing; setting DialogResult closes a modally shown parent form,
    ''' after which the caller reads SelectedRow.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Keeps the controller's CurrentRow in step with the grid; when no row is current the
    ''' controller keeps its previous row.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentDataRow IsNot Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub


    ''' <summary>
    ''' True only when the work item is Active and a current row exists.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
                                 CurrentDataRow IsNot Nothing)
    End Function

    ''' <summary>
    ''' A CurrentRowIndex of -1 yields Nothing; otherwise index 0 returns the first row of the
    ''' wrapper's DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If userControlDataGridaEquipment.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridaEquipment.DataView(userControlDataGridaEquipment.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

End Class

End Namespace
