' Provides the list screen for aChargeType records, used either to manage records or to pick one
' in a selection dialog. Object building injects a new controller and then registers a
' selected-rows service on the controller's work item. The host sets WorkWithMode, FillMethod and
' FillByRow through IFilteredView before loading. On Load the grid is made read-only, filtering
' and single-column sorting are turned on, and the data is filled. The resulting DataSet is handed
' to the work item whose type matches the mode. Command handlers and row events all resolve the
' grid's current position to a DataRow and pass it to the controller. Each command first checks
' that the work item is active.
Imports ValtatiaGeneric
Imports ValtatiaGeneric.aChargeTypeDataSet
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Resources
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Extensibility
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports NetAdvantage.Controllers
Imports Infragistics.Win.Printing

Namespace SmartParts
    <SmartPart()> _
     Public Class aChargeTypeWorkWith
        Implements ISmartPartInfoProvider
        Implements IFilteredView

        Private smartPartInfo1 As SmartPartInfo

        Public Sub New()
            InitializeComponent()

            ' Title and description start from the generic work-with format.
            ' SetSmartPartInfoInformation replaces both when the mode or filter row is set.
            smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aChargeTypeDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aChargeTypeDescription))
            infoProvider = New SmartPartInfoProvider

            ' GetSmartPartInfo answers from this provider, so this single info object is what the
            ' workspace reads.
            infoProvider.Items.Add(Me.smartPartInfo1)
            ' Wired in the constructor so the controller's current row follows row activation from
            ' the first activation on.
            AddHandler Me.userControlDataGridaChargeType.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        Private m_Controller As aChargeTypeWorkWithController

        ''' <summary>
        ''' ObjectBuilder creates a new controller and injects it, and every member that reaches
        ''' Controller.WorkItem depends on that injection.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aChargeTypeWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aChargeTypeWorkWithController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after injection, when Controller is set. Other parts of the work item can then get
        ''' the grid's selected rows through ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
        Sub AddSelectedRowProviderService()

            Dim Service As UltraGridSelectedRowsProviderService(Of aChargeTypeDataSet) = New UltraGridSelectedRowsProviderService(Of aChargeTypeDataSet)(Me.userControlDataGridaChargeType.DataGrid)

            Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), Service)

        End Sub

        ''' <summary>
        ''' Must be set before Load. The load handler picks the double-click handler only once, from
        ''' the mode at that moment.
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

        ''' <summary>
        ''' The stored row is passed unchanged to Controller.Insert, and it is Nothing if the host
        ''' never sets it.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Set only by SelectHandler, so it stays Nothing until a selection is made.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property


        ''' <summary>
        ''' The title becomes the Select or Workwith resource followed by the entity name, and the
        ''' description is set to the same text.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aChargeType ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aChargeType ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

#Region " private fields "
        Private infoProvider As SmartPartInfoProvider
        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        Private m_FillByRow As DataRow
#End Region

#Region " FilteredView "


        ''' <summary>
        ''' The grid is locked against in-place delete, update and add, so changes go only through
        ''' the controller commands.
        ''' </summary>
        Private Sub aChargeTypeWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In Select mode only a double-click on a row selects.
                AddHandler Me.userControlDataGridaChargeType.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler Me.userControlDataGridaChargeType.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If
            Me.userControlDataGridaChargeType.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaChargeType.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaChargeType.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            Me.userControlDataGridaChargeType.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridaChargeType.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            FillData()
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Refills the grid, then gives its DataSet to the work item. The work item is cast
        ''' according to the mode, so a mismatch between mode and work item type throws
        ''' InvalidCastException. Only Deklarit.Exception is caught and shown; other exceptions
        ''' reach the caller.
        ''' </summary>
        Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Dim TempFillMethod As String = m_FillByMethod
                ' The fill method is reset to "Fill" on every call, whatever FillMethod was set
                ' to.
                Me.userControlDataGridaChargeType.FillMethod = "Fill"
                Me.userControlDataGridaChargeType.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, WorkItems.aChargeTypeSelectionListWorkItem).DataSet = userControlDataGridaChargeType.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, WorkItems.aChargeTypeWorkWithWorkItem).DataSet = userControlDataGridaChargeType.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try

        End Sub


        ''' <summary>
        ''' Prefers the super-type column name when the filter row's table has it. For example, with
        ''' names "ChargeTypeId" and "Id", the value comes from "ChargeTypeId" only if that column
        ''' exists. m_FillByRow must not be Nothing here.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function


        Private Sub ShowMessage(ByVal msg As String)
            ' The dialog caption follows the current mode-dependent description.
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

#End Region

#Region " DoubleClick "

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Double-clicks that arrive while the grid is still loading are ignored.
            If Me.userControlDataGridaChargeType.DataGrid.GridLoading Then Return
            ' Acts only when the grid has both an active row and an active cell.
            If Not Me.userControlDataGridaChargeType.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaChargeType.DataGrid.ActiveCell Is Nothing Then
                DefaultAction()
            End If
        End Sub


        ''' <summary>
        ''' Opens the current row for update, the same action as the Update command.
        ''' </summary>
        Private Sub DefaultAction()
            If Not InValidState() Then Return
            m_Controller.Update(CurrentDataRow)
        End Sub

#End Region

#Region " DataGrid Events "


        Private Sub DataGrid_SetFocus()
            ' Activates the first row only when the grid has at least one row.
            If Me.userControlDataGridaChargeType.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaChargeType.DataGrid.Rows.Item(0) Is Nothing Then
                Me.userControlDataGridaChargeType.DataGrid.Rows.Item(0).Activate()
            End If
        End Sub

#End Region

#Region " Event Subscription "
        ''' <summary>
        ''' Runs on the UI thread whenever an aChargeType business component reports an update, so
        ''' the grid reloads with saved changes.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aChargeType", Thread:=ThreadOption.UserInterface)> _
          Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            Me.FillData()
        End Sub

#End Region

#Region "Command Handler Methods"


        ''' <summary>
        ''' Paging is switched off only for this one fill so that it loads every row, and then the
        ''' earlier setting is restored.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Not Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            Dim FillByPage As Boolean = Me.userControlDataGridaChargeType.DataGrid.FillByPage
            Me.userControlDataGridaChargeType.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaChargeType.DataGrid.FillByPage = FillByPage
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Not Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            FillData()
        End Sub

        ''' <summary>
        ''' Needs no current row; the controller gets the filter row, which may be Nothing.
        ''' </summary>
        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Not Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            Controller.Insert(m_FillByRow)
        End Sub

        ''' <summary>
        ''' InValidState returns True when the command may go ahead, meaning the work item is active
        ''' and a current row exists.
        ''' </summary>
        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Not InValidState() Then Return
            Controller.Update(CurrentDataRow)
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Not InValidState() Then Return
            Controller.Delete(CurrentDataRow)
        End Sub

        <LocalCommandHandler("View")> _
       Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If Not InValidState() Then Return
            Controller.View(CurrentDataRow)
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Not InValidState() Then Return
            Controller.Copy(CurrentDataRow)
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

            If Me.Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' The dialog is disposed when the block ends, whether or not a file was chosen.
                Using dialogo = New SaveFileDialog
                dialogo.DefaultExt = "xls"
                dialogo.Filter = "Excel file (*.xls)|*.xls"
                If dialogo.ShowDialog() = DialogResult.OK Then
                    ' The exporter is disposed before the file is opened, so the written workbook
                    ' is complete when the shell opens it in its default application.
                    Using objExcel = New UltraGridExcelExporter
                    objExcel.Export(Me.userControlDataGridaChargeType.DataGrid, dialogo.FileName)
                    End Using
                    System.Diagnostics.Process.Start(dialogo.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview is wired to the grid print document only on the first call, and later
            ' calls reuse it. The wiring happens even if the work item is inactive, but the
            ' preview is shown only when it is active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Me.ultraPrintPreviewDialog1.ShowDialog(Me)

        End Sub

        <LocalCommandHandler("Select")> _
          Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Not Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            ' The stored row is Nothing if no row is current. Setting DialogResult on a modally
            ' shown parent form closes it, returning control to whoever opened the selection.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End Sub


        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            ' When no row is current, the controller keeps its previous CurrentRow.
            If Not CurrentDataRow Is Nothing Then
                Controller.CurrentRow = CurrentDataRow
            End If
        End Sub
#End Region

#Region "Helper Function"

        Private Function InValidState() As Boolean
            Return Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function


        ''' <summary>
        ''' Same mapping as the inner control's CurrentDataRow: -1 gives Nothing, and otherwise the
        ''' index is used to read the row from the view.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If Me.userControlDataGridaChargeType.DataGrid.CurrentRowIndex = -1 Then Return Nothing
                Return (Me.userControlDataGridaChargeType.DataView.Item(Me.userControlDataGridaChargeType.DataGrid.CurrentRowIndex).Row)
            End Get
        End Property

#End Region

    End Class
End Namespace
