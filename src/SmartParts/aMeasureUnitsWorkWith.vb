' Hosts the measure-units grid as a list view that works in either "work with" or "select" mode.
' The builder injects the controller, and after build-up a selected-rows service over the grid is
' registered in the controller's work item. The mode must be set before Load, because Load picks
' the double-click handler from it and FillData casts the work item to a type that depends on it.
' Grid row activation keeps the controller's CurrentRow in step. Each command handler checks that
' the work item is active, and row commands also need a current row, before handing off to the
' controller.
Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class aMeasureUnitsWorkWith
    Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' Title and description both start from the WorkWithTitle resource formatted with the
        ' entity description; SetSmartPartInfoInformation overwrites both once WorkWithMode or
        ' FillByRow is set.
        smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, New Object() {StringResources.aMeasureUnitsDescription}), String.Format(Resources.WorkWithTitle, New Object() {StringResources.aMeasureUnitsDescription}))
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)
        ' Subscribed in the constructor rather than in Load, so the controller's CurrentRow
        ' follows row activation from the very first fill.
        AddHandler userControlDataGridaMeasureUnits.DataGrid.AfterRowActivate, New EventHandler(AddressOf Me.DataGrid_AfterRowActivate)
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#Region " Service Agent "

    <CreateNew()> _
    Public Property Controller() As Controllers.aMeasureUnitsWorkWithController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As Controllers.aMeasureUnitsWorkWithController)
            m_Controller = Value
        End Set
    End Property
    ''' <summary>
    ''' Runs after the builder has injected dependencies, which is why m_Controller and its WorkItem
    ''' are available here; other components in that work item can then query the grid's selected
    ''' rows typed as aMeasureUnitsDataSet.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        Dim selectedRowProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aMeasureUnitsDataSet)(userControlDataGridaMeasureUnits.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowProviderService)
    End Sub
#End Region

#Region " Informacion Adicional "
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent or filter row supplied by the caller; InsertHandler passes it to the controller and
    ''' GetValueFromRow reads from it.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private smartPartInfo1 As SmartPartInfo

    Private m_Controller As Controllers.aMeasureUnitsWorkWithController

    ''' <summary>
    ''' Besides refreshing the caption, the stored mode decides the double-click behaviour at Load
    ''' and the work-item cast in FillData.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The caption is the Select or Workwith resource followed by " aMeasureUnits "; Description
    ''' mirrors it, so ShowMessage uses the same text as its caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aMeasureUnits ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aMeasureUnits ", Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title

    End Sub

    Private Sub aMeasureUnitsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The mode is read only here, so it must be set before Load; changing it later does not
        ' swap the double-click handler. In select mode a double-click on a row
        ' selects.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridaMeasureUnits.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else

            AddHandler userControlDataGridaMeasureUnits.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow

        End If

        ' Makes the grid read-only so changes go only through the controller commands, while still
        ' offering a filter row and single-column header sorting.
        userControlDataGridaMeasureUnits.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaMeasureUnits.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaMeasureUnits.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaMeasureUnits.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaMeasureUnits.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        FillData()

    End Sub

    ''' <summary>
    ''' Adapts the grid's DoubleClickRow event to SelectHandler, so in select mode a double-click
    ''' behaves like the Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try

            Dim fillMethod As String = m_FillByMethod

            ' The grid's fill method is reset to "Fill" before every fill, overriding any other
            ' value set on the user control.
            userControlDataGridaMeasureUnits.FillMethod = "Fill"
            userControlDataGridaMeasureUnits.Fill()

            ' The cast must match the mode: select mode expects a selection-list work item, and
            ' every other mode a work-with work item. A mismatch raises InvalidCastException,
            ' which the handler below does not catch.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.aMeasureUnitsSelectionListWorkItem).DataSet = userControlDataGridaMeasureUnits.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.aMeasureUnitsWorkWithWorkItem).DataSet = userControlDataGridaMeasureUnits.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Looks for the super-type column first and falls back to the plain field name; if m_FillByRow
    ''' is Nothing, the Table access throws NullReferenceException.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, _
                                   ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks during a grid load are ignored, and DefaultAction runs only when both an
        ' active row and an active cell exist.
        If userControlDataGridaMeasureUnits.DataGrid.GridLoading Then Return

        If Not Me.userControlDataGridaMeasureUnits.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaMeasureUnits.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If

    End Sub

    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activates the first row only when the grid has at least one, so an empty grid is left
    ''' untouched.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridaMeasureUnits.DataGrid.Rows.Count() > 0 AndAlso Not Me.userControlDataGridaMeasureUnits.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridaMeasureUnits.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' The event broker delivers this on the UI thread; any published update to aMeasureUnits
    ''' refills the grid with the current settings.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aMeasureUnits", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
     Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Paging is switched off for one FillData so every row loads, then the previous
            ' setting is restored. FillData swallows Deklarit.Exception, so the restore still runs
            ' in that case, but any other exception skips it.
            Dim filByPage As Boolean = Me.userControlDataGridaMeasureUnits.DataGrid.FillByPage
            Me.userControlDataGridaMeasureUnits.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaMeasureUnits.DataGrid.FillByPage = filByPage
        End If

    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If

    End Sub

    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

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

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ' The dialog and exporter are disposed by Using; after the export, Process.Start opens
            ' the saved file with whatever program the shell associates with .xls.
            Using objSaveFile As New Windows.Forms.SaveFileDialog

            objSaveFile.DefaultExt = "xls"
            objSaveFile.Filter = "Excel file (*.xls)|*.xls"

            If (objSaveFile.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                Using ultraGridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()

                ultraGridExcelExporter.Export(Me.userControlDataGridaMeasureUnits.DataGrid, objSaveFile.FileName)
                End Using

                System.Diagnostics.Process.Start(objSaveFile.FileName)

            End If
            End Using

        End If

    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The preview is bound to the grid print document on the first Print only, and later calls
        ' reuse it; this setup runs even when the work item is inactive.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The stored row may be Nothing if no row is current. Setting the parent form's
            ' DialogResult closes it when it is shown modally, and the caller then reads
            ' SelectedRow.
            Me.m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' The controller's row is updated only when a row exists, so losing activation leaves the
    ''' previously active row in place.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
            Me.m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' Gate shared by the row commands and DefaultAction: the work item must be active and the grid
    ''' must have a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
               Not CurrentDataRow Is Nothing
    End Function

    ''' <summary>
    ''' Maps the grid's current index to a DataView position, with -1 meaning no row; e.g. index 0
    ''' returns the first row in the view's sorted and filtered order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get

            If (Me.userControlDataGridaMeasureUnits.DataGrid.CurrentRowIndex = -1) Then
                Return Nothing
            Else
                Return Me.userControlDataGridaMeasureUnits.DataView(Me.userControlDataGridaMeasureUnits.DataGrid.CurrentRowIndex).Row
            End If

        End Get
    End Property


#End Region

End Class
End Namespace
