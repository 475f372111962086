' Shows aWelds rows in a read-only grid and routes the user's row commands to the controller. The
' rows are either the full list or a list filtered by a weld type or spool key read from a parent
' row. The host sets WorkWithMode, FillMethod and FillByRow before the control loads. Load then
' wires up double-click and calls FillData, which picks the grid's fill method, fills the grid and
' gives the resulting DataSet to the controller's work item. The command handlers and row
' activation find their row through CurrentDataRow. In Select mode the chosen row is kept for
' SelectedRow and the parent form closes with OK.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports DeKlarit.Net.SteelManufacturingSystem.Library

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services

Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class aWeldsWorkWith
        Implements ISmartPartInfoProvider, IFilteredView

#Region "Private Constructor"

        Public Sub New()
            MyBase.New()

            components = Nothing
            ' With the fill method cleared, FillData takes its Case Else branch and runs the plain
            ' Fill until the host assigns one of the recognised FillBy names.
            m_FillByMethod = ""

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aWeldsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aWeldsDescription))
            ' Title and description start as the same formatted text; the WorkWithMode and
            ' FillByRow setters later overwrite both through SetSmartPartInfoInformation.
            infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)

            ' Row activation is hooked here, once per instance, whereas the double-click handler
            ' is chosen later at Load because it depends on the mode.
            AddHandler userControlDataGridaWelds.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub
#End Region

#Region "Attributes"

        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Assigned only by SelectHandler and read back by the host through SelectedRow; it stays
        ''' Nothing until a row is selected.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String
        ''' <summary>
        ''' Parent row that supplies the filter key; it must be set whenever FillMethod names a
        ''' FillBy method, because GetValueFromRow dereferences it without a check.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As aWeldsWorkWithController
#End Region

#Region "SmartPartInfo Provider Methods"

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
#End Region

#Region "Controller"

        ''' <summary>
        ''' The CreateNew attribute has ObjectBuilder create a controller and inject it through this
        ''' setter while the smart part is built.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aWeldsWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aWeldsWorkWithController)
                m_Controller = Value
            End Set
        End Property

#End Region

#Region "Services"
        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller is already set here; the grid-backed
        ''' service is registered in the work item under ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim serviceProvider As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aWeldsDataSet) = _
                New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aWeldsDataSet)(Me.userControlDataGridaWelds.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), serviceProvider)
        End Sub

#End Region

#Region "DeKlarit Custom Properties"
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                ' Changing the mode immediately retitles the smart part between the Select and
                ' Work With captions.
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                ' Refreshes the title as well, although the title text depends only on the mode.
                SetSmartPartInfoInformation()
            End Set
        End Property


        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

#End Region

#Region "Methods"
        ''' <summary>
        ''' Chooses the caption prefix from the mode and copies the same text into Description,
        ''' which ShowMessage later uses as its message box caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub
#End Region

#Region "Event Handlers"
        Private Sub aWeldsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' These handlers are attached once at Load, so WorkWithMode must be set before the
            ' control loads. In Select mode a double-click on a row picks the current
            ' row; otherwise a double-click on a row opens it for update.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridaWelds.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridaWelds.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' Deleting, editing and adding are turned off in the grid itself, so every change has
            ' to go through the controller commands below; filtering and multi-column sort stay
            ' available.
            userControlDataGridaWelds.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            userControlDataGridaWelds.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            userControlDataGridaWelds.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            userControlDataGridaWelds.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            userControlDataGridaWelds.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            FillData()
        End Sub
        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectHandler(sender, e)
        End Sub
#End Region

#Region "Private Methods"

        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try

                ' Only these two names select a filtered load; any other value, including an
                ' unknown one, falls back to the unfiltered Fill.
                Select Case m_FillByMethod
                    Case "FillByWeldTypeID"
                        FillFillByWeldTypeID()
                    Case "FillBySpoolID"
                        FillFillBySpoolID()
                    Case Else
                        userControlDataGridaWelds.FillMethod = "Fill"
                End Select

                ' Fill runs with whatever FillMethod and key properties the branch above set on
                ' the grid control.
                userControlDataGridaWelds.Fill()

                ' The work item is cast to the type that matches the mode, so the mode must agree
                ' with the work item the controller was created in.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, aWeldsSelectionListWorkItem).DataSet = userControlDataGridaWelds.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, aWeldsWorkWithWorkItem).DataSet = userControlDataGridaWelds.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ' Only Deklarit.Exception is caught and shown to the user; any other exception
                ' leaves this method.
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Sub FillFillByWeldTypeID()
            Dim label As String = ""

            userControlDataGridaWelds.FillMethod = "FillByWeldTypeID"
            ' The key is converted with CLng, so the parent row's value must be convertible to a
            ' Long.
            userControlDataGridaWelds.FillByWeldTypeIDWeldTypeID = CLng(GetValueFromRow("WeldTypeID", "WeldTypeID"))
            ' The label is built with a leading comma that Substring(1) later strips. For example,
            ' key 42 gives ",42 " and then "42 ", so the caption ends in "For 42 ".
            label += "," + userControlDataGridaWelds.FillByWeldTypeIDWeldTypeID.ToString() + " "

            ' The window text is replaced with the key-based caption only when
            ' FormHelperClass.GetDescription returns an empty string for the parent row.
            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "aWelds " + Deklarit.Resources.Resources.For + " " + label.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "aWelds " + Deklarit.Resources.Resources.For + " " + label.Substring(1)
                End If
            End If
        End Sub

        Private Sub FillFillBySpoolID()
            Dim label As String = ""

            userControlDataGridaWelds.FillMethod = "FillBySpoolID"
            ' Same pattern as the weld type filter, but the key is taken from the parent row's
            ' SpoolID column.
            userControlDataGridaWelds.FillBySpoolIDSpoolID = CLng(GetValueFromRow("SpoolID", "SpoolID"))
            label += "," + userControlDataGridaWelds.FillBySpoolIDSpoolID.ToString() + " "

            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "aWelds " + Deklarit.Resources.Resources.For + " " + label.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "aWelds " + Deklarit.Resources.Resources.For + " " + label.Substring(1)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Looks up the column named by the first argument and falls back to the second; both
        ''' callers pass the same name, so both lookups read the same column.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow.Item(fieldSuperTypeName)
            End If
            Return m_FillByRow.Item(fieldName)
        End Function
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
#End Region

#Region "EventHandlers"
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Double-clicks that arrive while the grid is still loading are ignored.
            If userControlDataGridaWelds.DataGrid.GridLoading Then
                Exit Sub
            End If

            ' The update opens only when the grid has both an active row and an active cell.
            If (userControlDataGridaWelds.DataGrid.ActiveRow IsNot Nothing AndAlso Not userControlDataGridaWelds.DataGrid.ActiveCell Is Nothing) Then
                DefaultAction()
            End If
        End Sub

        Private Sub DefaultAction()
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        Private Sub DataGrid_SetFocus()
            If userControlDataGridaWelds.DataGrid.Rows.Count > 0 AndAlso userControlDataGridaWelds.DataGrid.Rows.Item(0) IsNot Nothing Then
                userControlDataGridaWelds.DataGrid.Rows.Item(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' The event broker delivers this on the UI thread whenever an aWelds component update is
        ''' published, and the grid reloads without checking the work item status.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aWelds", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' The grid's paging setting is saved, paging is switched off so FillData loads
                ' every row, and the saved setting is then restored.
                Dim byPage As Boolean = userControlDataGridaWelds.DataGrid.FillByPage
                userControlDataGridaWelds.DataGrid.FillByPage = False
                FillData()
                userControlDataGridaWelds.DataGrid.FillByPage = byPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Passes the parent filter row, which is Nothing when the list is unfiltered,
                ' instead of the current grid row; no current row is required.
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Update, Delete, View and Copy all need an active work item and a current row, and
            ' both are checked by InValidState.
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
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' The dialog is disposed by Using; the exporter writes the grid as it is shown,
                ' including its current filter and sort.
                Using dialog As New SaveFileDialog
                dialog.DefaultExt = "xls"
                dialog.Filter = "Excel file (*.xls)|*.xls"
                If dialog.ShowDialog() = DialogResult.OK Then
                    Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    exporter.Export(userControlDataGridaWelds.DataGrid, dialog.FileName)
                    End Using
                    ' Process.Start opens the saved file with the application registered for its
                    ' extension.
                    System.Diagnostics.Process.Start(dialog.FileName)
                End If
                End Using
            End If
        End Sub


        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The print document is attached to the preview dialog on the first print only; later
            ' calls reuse it.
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

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The selection may be Nothing if no row is current. Setting DialogResult on the
                ' parent form closes it when it is shown modally, and the caller can then read
                ' SelectedRow.
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

        ''' <summary>
        ''' Keeps the controller's CurrentRow in step with the grid; if no row is current, the
        ''' controller keeps its previous row.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If (CurrentDataRow IsNot Nothing) Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' The work item must be active and a current row must exist; the command handlers act
            ' only when both hold.
            Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no current row. Any other index is used directly as a
                ' position in the DataView, so index 3 returns the row behind the fourth
                ' DataRowView, which assumes the grid and the view share the same order.
                If userControlDataGridaWelds.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridaWelds.DataView(userControlDataGridaWelds.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

    End Class
End Namespace
