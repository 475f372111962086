' Turns the aProcesses grid control into a smart part for browsing records or choosing one of
' them. The mode is set through IFilteredView, and its value at Load decides what a row
' double-click does: in Select mode it picks the row and closes the parent dialog, otherwise it
' opens the row for update. The command handlers, the broker refresh and Load all reach the grid
' through FillData. FillData hands the filled DataSet to the controller's work item, whose type
' must match the mode. Commands ask the injected controller to act on the row under the grid's
' current index. They do nothing unless its work item is Active.
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
<SmartPart()> _
Partial Public Class aProcessesWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Created in the constructor with the formatted WorkWithTitle text.
    ''' SetSmartPartInfoInformation overwrites its Title and Description when the mode or filter row
    ''' is set.
    ''' </summary>
    Private smartPartInfo1 As _
            Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

#Region "Constructors"

    ''' <summary>
    ''' Constructor 
    ''' </summary>
    ''' <remarks>n/a</remarks>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.smartPartInfo1 = _
            New Microsoft.Practices.CompositeUI.SmartParts. _
            SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, _
                StringResources.aProcessesDescription), _
                    String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources. _
                    aProcessesDescription))

        'Add this part info to the list of parts info provided by
        'this smart part
        Me.infoProvider = New SmartPartInfoProvider
        Me.infoProvider.Items.Add(Me.smartPartInfo1)

        ' Wired here, not at Load, so the controller's CurrentRow follows row activation from the
        ' start.
        AddHandler userControlDataGridaProcesses.DataGrid.AfterRowActivate, _
            AddressOf DataGrid_AfterRowActivate

    End Sub

#End Region

#Region "Implement ISmartPartInfoProvider"

    Private infoProvider As SmartPartInfoProvider
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As _
        Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements _
        Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo

        ' The answer comes from the provider built in the constructor, which holds only
        ' smartPartInfo1.
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)

    End Function

#End Region

#Region "Properties"

    Private m_Controller As NetAdvantage.Controllers.aProcessesWorkWithController

    ''' <summary>
    ''' Filled in by the object builder with a new controller. Every command, FillData and
    ''' AddSelectedRowProviderService read m_Controller.WorkItem through it.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aProcessesWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aProcessesWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs once the control is built up. It reads m_Controller.WorkItem, so the controller must
    ''' already be injected by then. Other parts of the work item can then get the grid's selected
    ''' rows as ISelectedRowsProviderService.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()

        Dim selectedRowsProviderService As New Deklarit. _
            Practices.CompositeUI.NetAdvantage.Services. _
            UltraGridSelectedRowsProviderService(Of ValtatiaGeneric. _
            aProcessesDataSet)(Me.userControlDataGridaProcesses. _
            DataGrid)

        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services. _
                ISelectedRowsProviderService), selectedRowsProviderService)

    End Sub

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Write-only. The Load handler reads the stored value to wire double-click and FillData reads
    ''' it to cast the work item. Set it before Load, because a later change retitles the part but
    ''' does not rewire the grid.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode _
        Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property


#Region "Declarations for fillbyproperty"

    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Stored through IFilteredView.FillMethod. FillData still sets the grid's fill method to
    ''' "Fill".
    ''' </summary>
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow

#End Region

#Region "Properties Fill By"
    Public WriteOnly Property FillMethod() As String _
        Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' The row passed to the controller's Insert. Nothing is passed if this was never set.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow _
        Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Set only by SelectHandler. It stays Nothing until a row is chosen.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow _
        Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The title becomes, for example, the Select resource text followed by " aProcesses " with a
    ''' trailing space. Description copies it, so message boxes use the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aProcesses ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aProcesses ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub aProcessesWorkWith_Load(ByVal sender As _
            System.Object, ByVal e As System.EventArgs)

        ' In a selection list, a double-click on a row selects. Otherwise only a
        ' double-click on a row opens it for update.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            'If the grid is being used as a selection grid
            'Doubleclick a row makes the select method
            AddHandler Me.userControlDataGridaProcesses.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            'Allow doubleclick row to be used
            AddHandler userControlDataGridaProcesses.DataGrid. _
            DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Makes the grid read-only for users: no delete, edit or add. Changes go through the
        ' controller commands instead. Filtering stays on, and a header click sorts by that one
        ' column.
        With userControlDataGridaProcesses.DataGrid.DisplayLayout.Override
            'Di not allow the user to delete
            .AllowDelete = Infragistics.Win.DefaultableBoolean.False
            'Do not allow the user to update
            .AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            'Do not allow the user to add new rows
            .AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .HeaderClickAction = Infragistics.Win.UltraWinGrid. _
                                 HeaderClickAction.SortSingle
        End With
        FillData()

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Always fills with the "Fill" method. The filled DataSet is then assigned to the work item.
    ''' In Select mode the work item must be an aProcessesSelectionListWorkItem, otherwise an
    ''' aProcessesWorkWithWorkItem, or CType throws InvalidCastException. Only Deklarit.Exception is
    ''' caught, and it is shown to the user.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

        Try
            'Saving fill method information
            Dim currentFillMethod As String = Me.m_FillByMethod

            Me.userControlDataGridaProcesses.FillMethod = "Fill"

            'Fill the grid
            Me.userControlDataGridaProcesses.Fill()

            'Especifico el dataset
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, WorkItems.aProcessesSelectionListWorkItem). _
                    DataSet = Me.userControlDataGridaProcesses.DataView.Table. _
                    DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.aProcessesWorkWithWorkItem). _
                       DataSet = Me.userControlDataGridaProcesses.DataView.Table. _
                       DataSet
            End If


        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, _
                    ByVal fieldName As String) As Object

        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If

    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Does nothing while the grid is loading, or when the double-click leaves no active row or no
    ''' active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics. _
        Win.UltraWinGrid.DoubleClickRowEventArgs)

        If userControlDataGridaProcesses.DataGrid.GridLoading Then Exit Sub

        If Me.userControlDataGridaProcesses.DataGrid. _
                    ActiveRow Is Nothing OrElse _
            userControlDataGridaProcesses.DataGrid.ActiveCell _
                    Is Nothing Then Return

        DefaultAction()
    End Sub

    ''' <summary>
    ''' Goes through the same Active-and-row check as the Update command before calling the
    ''' controller.
    ''' </summary>
    Private Sub DefaultAction()
        If Me.InValidState() Then Me.m_Controller.Update(Me.CurrentDataRow)
    End Sub


    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridaProcesses.DataGrid.Rows.Count > 0 AndAlso _
            Me.userControlDataGridaProcesses.DataGrid.Rows.Item(0) IsNot Nothing Then
            Me.userControlDataGridaProcesses.DataGrid.Rows.Item(0).Activate()
        End If
    End Sub

#End Region

#Region "Update Info"

    ''' <summary>
    ''' Reached through the event broker whenever an aProcesses business component reports an
    ''' update. The call is marshalled to the UI thread, so the grid can be refilled directly.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription( _
        "topic://NetAdvantage/BusinessComponentUpdated/aProcesses", _
        Thread:=Microsoft.Practices.CompositeUI.EventBroker. _
        ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As _
        Deklarit.Practices.CompositeUI.ComponentEventArgs)

        'Refill the data
        Me.FillData()

    End Sub

#End Region

#Region "Grid Actions"

#Region "Metodos de datos"

    'begin handle commands
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Turns paging off for a single fill so every row loads. The previous FillByPage value is
        ' restored afterwards.
        If Not Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
        Dim fillByPage As Boolean = Me.userControlDataGridaProcesses. _
            DataGrid.FillByPage
        Me.userControlDataGridaProcesses.DataGrid.FillByPage = False
        FillData()
        Me.userControlDataGridaProcesses.DataGrid.FillByPage = fillByPage
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If Not Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
        FillData()

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
        ' Unlike Update, Delete, View and Copy, this needs no current row.
        Me.m_Controller.Insert(Me.m_FillByRow)
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.InValidState() Then Exit Sub
        Me.m_Controller.Update(Me.CurrentDataRow)
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.InValidState() Then Exit Sub
        Me.m_Controller.Delete(Me.CurrentDataRow)
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.InValidState() Then Exit Sub
        Me.m_Controller.View(Me.CurrentDataRow)
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.InValidState() Then Exit Sub
        Me.m_Controller.Copy(Me.CurrentDataRow)

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If Not Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
        ' The dialog and exporter are disposed by their Using blocks. Process.Start then opens the
        ' saved file with whatever program is associated with .xls.
        Using saveFileDialog1 As New System.Windows.Forms.SaveFileDialog

        'Filtros del control 
        saveFileDialog1.DefaultExt = "xls"
        saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            Using ultraGridExcelExporter As New Infragistics.Win.UltraWinGrid. _
                                              ExcelExport.UltraGridExcelExporter
            ultraGridExcelExporter.Export(Me.userControlDataGridaProcesses. _
                DataGrid, saveFileDialog1.FileName)
            End Using
            System.Diagnostics.Process.Start(saveFileDialog1.FileName)

        End If
        End Using

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The print document is attached only on the first call, so later calls reuse the same
        ' dialog setup. The dialog opens only while the work item is Active.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = _
               "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = _
                ""
            Me.ultraPrintPreviewDialog1.Text = _
                ""
        End If
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting DialogResult to OK on the parent form closes it when it is shown modally. The
        ' caller then reads SelectedRow.
        If Not Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Exit Sub
        Me.m_RowSelected = Me.CurrentDataRow()
        Me.ParentForm.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' When no row is current, the controller keeps its previous CurrentRow.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If Me.CurrentDataRow IsNot Nothing Then
            Me.m_Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is Active and the grid has a current row. Update, Delete, View,
    ''' Copy and the double-click action all depend on this check.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = _
            Microsoft.Practices.CompositeUI.WorkItemStatus.Active _
            AndAlso Me.CurrentDataRow IsNot Nothing
    End Function

#End Region

#Region "Properties smartPart"

    ''' <summary>
    ''' Same lookup as the wrapped control's own CurrentDataRow. The grid's current row index is
    ''' used as a position in the DataView, so -1 gives Nothing and index 0 gives the first row in
    ''' view order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridaProcesses.DataGrid.CurrentRowIndex = -1 _
            Then
                Return Nothing
            Else
                Return Me.userControlDataGridaProcesses.DataView( _
               userControlDataGridaProcesses.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

#End Region


End Class
End Namespace
