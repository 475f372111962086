' Presents aTestTypes rows in a grid inside a composite UI smart part, either as a work-with list
' or as a selection list, depending on the WorkWithMode assigned before the control loads. Menu
' commands arrive through LocalCommandHandler methods; most check that the controller's work item
' is Active and that the grid has a current row, then pass that row to the controller to update,
' delete, view or copy it. FillData reloads the grid and hands the resulting DataSet to the work
' item, and it runs on load, on the Refresh and FillAll commands, and whenever the aTestTypes
' update topic is published. Row activation keeps the controller's CurrentRow in step with the
' grid, and in Select mode the chosen row is stored for the host to read through SelectedRow.
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services


Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPartAttribute()> _
Public Class aTestTypesWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements IFilteredView

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Title and description both start from the WorkWithTitle format filled with the
        ' aTestTypes description; SetSmartPartInfoInformation overwrites them when the mode or the
        ' filter row is assigned.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aTestTypesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aTestTypesDescription))


        'Add any initialization after the InitializeComponent() call
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)
        ' Subscribing in the constructor, before any load, means the controller's CurrentRow
        ' follows the grid from the first row activation on.
        AddHandler userControlDataGridaTestTypes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As aTestTypesWorkWithController
    ''' <summary>
    ''' CreateNew makes the object builder construct a fresh controller and assign it through this
    ''' setter; every handler below dereferences m_Controller and so depends on that injection
    ''' having happened.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aTestTypesWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aTestTypesWorkWithController)
            m_Controller = Value
        End Set
    End Property

    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowProviderService As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aTestTypesDataSet)
        selectedRowProviderService = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aTestTypesDataSet)(Me.userControlDataGridaTestTypes.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowProviderService)
    End Sub
#Region " Properties "
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow

    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            ' The mode must be assigned before Load, because Load reads it once to pick the
            ' double-click handler and FillData reads it to pick which work item type receives the
            ' DataSet.
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property


    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            ' FillData sets the grid's fill method to "Fill" regardless of this stored value.
            m_FillByMethod = Value
        End Set
    End Property
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            ' The same row is passed to the controller by the Insert command and read by
            ' GetValueFromRow.
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region
    Private Sub SetSmartPartInfoInformation()
        ' For example, in Select mode the title becomes the Select resource followed by "
        ' aTestTypes " with a trailing space; every other mode uses the Workwith resource.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aTestTypes ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aTestTypes ", Deklarit.Resources.Resources.Workwith)
        End If
        ' The description mirrors the title and is also the caption ShowMessage uses for its
        ' message boxes.
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

#Region " WorkWith methods implementation "
    ''' <summary>
    ''' In Select mode a double-click on a row selects, otherwise a double-click on a row opens
    ''' the update. In-grid delete and update stay off in every mode so changes go through the
    ''' controller.
    ''' </summary>
    Private Sub aTestTypesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' Only one double-click handler is attached, chosen from the mode at load time;
            ' changing WorkWithMode afterwards does not swap it.
            AddHandler userControlDataGridaTestTypes.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridaTestTypes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        'Set some properties at run time 
        'AllowDelete (this property can also be set at design time, but in WorkWithMode.Select
        'this property should be not changeable, so we set it at run time)
        userControlDataGridaTestTypes.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaTestTypes.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        ' With adding also disabled, the grid is read-only to the user, while row filtering and
        ' single-column sorting by header click stay available.
        userControlDataGridaTestTypes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaTestTypes.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaTestTypes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            Dim filter As String = m_FillByMethod
            ' The grid's fill method is reset to "Fill" on every call, so any other fill method
            ' chosen on the user control is replaced before loading.
            userControlDataGridaTestTypes.FillMethod = "Fill"
            userControlDataGridaTestTypes.Fill()
            ' The cast target follows the mode; if the controller's work item is not of the
            ' matching type, the cast throws InvalidCastException, which the Deklarit.Exception
            ' handler below does not catch.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, aTestTypesSelectionListWorkItem).DataSet = Me.userControlDataGridaTestTypes.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, aTestTypesWorkWithWorkItem).DataSet = Me.userControlDataGridaTestTypes.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        ' Prefers the column named by fieldSuperTypeName when the filter row's table has it and
        ' otherwise falls back to fieldName; m_FillByRow must already be set.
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
        ' Double-clicks while the grid is still loading are ignored, and an update opens only when
        ' both an active row and an active cell exist.
        If userControlDataGridaTestTypes.DataGrid.GridLoading Then Exit Sub
        If Not userControlDataGridaTestTypes.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridaTestTypes.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub
    Private Sub DefaultAction()
        If InValidState() Then m_Controller.Update(CurrentDataRow)
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Does nothing on an empty grid; otherwise makes row 0 the active row.
        If userControlDataGridaTestTypes.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridaTestTypes.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridaTestTypes.DataGrid.Rows(0).Activate()
        End If
    End Sub
    ''' <summary>
    ''' Published updates to the aTestTypes business component are delivered on the UI thread, so
    ''' FillData can touch the grid directly when another part of the application saves a change.
    ''' </summary>
    <EventSubscriptionAttribute("topic://NetAdvantage/BusinessComponentUpdated/aTestTypes", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub
#End Region
#Region " Menu items handlers "
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Paging is switched off only for this one fill so that every row loads, and the
            ' previous setting is then restored for later refreshes.
            Dim originalFillByPage As Boolean = userControlDataGridaTestTypes.DataGrid.FillByPage
            userControlDataGridaTestTypes.DataGrid.FillByPage = False
            FillData()
            userControlDataGridaTestTypes.DataGrid.FillByPage = originalFillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then FillData()
    End Sub

    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Insert needs no current row, only an Active work item, and it passes the filter row,
            ' which is Nothing when FillByRow was never set.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then m_Controller.Update(CurrentDataRow)

    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then m_Controller.Delete(CurrentDataRow)
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then m_Controller.View(CurrentDataRow)

    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then m_Controller.Copy(CurrentDataRow)
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The Infragistics exporter writes the grid to the chosen .xls file, and Process.Start
            ' then opens that file with whatever program the shell associates with the extension.
            Using saveFile As New SaveFileDialog
            saveFile.DefaultExt = "xls"
            saveFile.Filter = "Excel file (*.xls)|*.xls"
            If saveFile.ShowDialog() = DialogResult.OK Then
                Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExporter.Export(Me.userControlDataGridaTestTypes.DataGrid, saveFile.FileName)
                End Using
                Process.Start(saveFile.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview dialog is wired to the grid print document on the first Print command,
        ' before the Active check, so later calls skip this setup.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then ultraPrintPreviewDialog1.ShowDialog(Me)
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' CurrentDataRow may be Nothing here when the grid has no current row, and SelectedRow
            ' then returns Nothing.
            m_RowSelected = CurrentDataRow

            ' Setting DialogResult on a parent form that was shown modally closes it, which ends
            ' the selection.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only a real row is pushed to the controller; when no row is current, CurrentRow keeps
        ' its previous value.
        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' Comparisons evaluate left to right, so this reads (CurrentDataRow Is Nothing) <> True,
        ' which is true only when the work item is Active and the grid has a current row.
        Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso CurrentDataRow Is Nothing <> True)
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridaTestTypes.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            ' The grid's current index is used directly as a position in the user control's
            ' DataView; -1 means no current row and yields Nothing.
            Return userControlDataGridaTestTypes.DataView(userControlDataGridaTestTypes.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

End Class
End Namespace
