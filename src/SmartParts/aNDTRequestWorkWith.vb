' Lists aNDTRequest records in a Composite UI shell, either all of them or only those for the
' WeldID of a parent row, and hands the loaded DataSet to its work item. The mode set through
' IFilteredView decides the title, what a double-click does, and which work item type FillData
' casts to. Action-menu commands check that the work item is Active and usually that a grid row is
' current, then pass that row to the controller. FillMethod, FillByRow and WorkWithMode should be
' set before Load, because Load attaches handlers by mode and runs the first fill. In selection
' mode the current row is recorded and the parent form's DialogResult is set to OK, and the caller
' then reads SelectedRow.
Imports NetAdvantage.WorkItems
Imports System.IO
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class aNDTRequestWorkWith
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    Public Sub New()
        MyBase.New()

        'Llamada requerida por el Diseñador de Windows Forms.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

        SmartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aNDTRequestDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aNDTRequestDescription))

        ' The provider holds the same SmartPartInfo1 instance that later title changes modify, so
        ' GetSmartPartInfo reflects those changes.
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        infoProvider.Items.Add(SmartPartInfo1)

        ' Subscribing event handlers

        AddHandler userControlDataGridaNDTRequest.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

    End Sub

#Region " Smart Part Info "

    Private SmartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

#End Region

#Region " Controller "

    Private m_Controller As NetAdvantage.Controllers.aNDTRequestWorkWithController
    ''' <summary>
    ''' CreateNew makes ObjectBuilder create and inject a new controller when this view is built;
    ''' every command handler dereferences it.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aNDTRequestWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aNDTRequestWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here; the grid's selected
    ''' rows are exposed to the work item as an ISelectedRowsProviderService.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()

        Dim UltraGridSelectedRowService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aNDTRequestDataSet)(userControlDataGridaNDTRequest.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), UltraGridSelectedRowService)

    End Sub

#End Region

#Region " Public Properties "

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' An empty value reaches Case Else in FillData, which loads every row with "Fill".
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row that supplies WeldID for the filtered fill; it is Nothing unless the caller sets
    ''' it, and InsertHandler passes it on as is.
    ''' </summary>
    Private m_FillByRow As DataRow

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

    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Only SelectHandler assigns this, so it stays Nothing until a selection is made.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region

#Region " Form Events "

    ''' <summary>
    ''' Any mode other than Select gets the work-with wording; Select mode yields "&lt;Select
    ''' text&gt; aNDTRequest ". The description copies the title so ShowMessage uses the same
    ''' caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            SmartPartInfo1.Title = String.Format("{0} aNDTRequest ", Deklarit.Resources.Resources.Select)
        Else
            SmartPartInfo1.Title = String.Format("{0} aNDTRequest ", Deklarit.Resources.Resources.Workwith)
        End If

        SmartPartInfo1.Description = SmartPartInfo1.Title

    End Sub

    Private Sub aNDTRequestWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' These handlers are attached only once, on Load. WorkWithMode must therefore be set
        ' before the control loads. In selection mode, a double-click on a row
        ' selects. Otherwise, a double-click on a row opens it for update.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridaNDTRequest.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridaNDTRequest.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        ' The grid is read-only, so changes go only through the controller commands; row filtering
        ' and single-column sorting stay available.
        userControlDataGridaNDTRequest.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaNDTRequest.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaNDTRequest.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaNDTRequest.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaNDTRequest.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' The first data load runs after the grid options are applied.
        FillData()

    End Sub

    ''' <summary>
    ''' Lets DoubleClickRow reuse SelectHandler; the DoubleClickRowEventArgs is passed through as
    ''' plain EventArgs.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Chooses the fill method, runs Fill, then publishes the DataSet to the work item. The cast
    ''' must match the mode: Select expects aNDTRequestSelectionListWorkItem and other modes
    ''' aNDTRequestWorkWithWorkItem; a mismatch raises InvalidCastException, which is not caught
    ''' here.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

        Try
            ' Only "FillByWeldID" is recognised; any other value falls back to the unfiltered
            ' Fill.
            Select Case m_FillByMethod

                Case "FillByWeldID"
                    FillFillByWeldID()

                Case Else
                    userControlDataGridaNDTRequest.FillMethod = "Fill"

            End Select

            ' Runs whichever method FillMethod names, using the parameters set above.
            userControlDataGridaNDTRequest.Fill()


            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aNDTRequestSelectionListWorkItem).DataSet = userControlDataGridaNDTRequest.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aNDTRequestWorkWithWorkItem).DataSet = userControlDataGridaNDTRequest.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception

            ' Because the DataSet assignment follows Fill inside the Try, a failed fill leaves the
            ' work item's DataSet unchanged.
            ShowMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Suffix is built as ",&lt;id&gt; " and Substring(1) drops the leading comma; for WeldID 42
    ''' the caption ends "&lt;For&gt; 42 ". The caption changes only when the parent row's
    ''' description comes back empty.
    ''' </summary>
    Private Sub FillFillByWeldID()

        Dim Suffix As String = ""

        userControlDataGridaNDTRequest.FillMethod = "FillByWeldID"
        ' m_FillByRow must be set for this mode; CLng raises InvalidCastException if the column
        ' holds DBNull or a non-numeric value.
        userControlDataGridaNDTRequest.FillByWeldIDWeldID = CLng(GetValueFromRow("WeldID", "WeldID"))
        Suffix &= "," & userControlDataGridaNDTRequest.FillByWeldIDWeldID.ToString & " "

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aNDTRequest " & Deklarit.Resources.Resources.For & " " & Suffix.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aNDTRequest " & Deklarit.Resources.Resources.For & " " & Suffix.Substring(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prefers the column named by fieldSuperTypeName and falls back to fieldName; both are
    ''' "WeldID" here, so the same column is read either way. A missing column makes the DataRow
    ''' indexer throw ArgumentException.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    ''' <summary>
    ''' Uses the view's description as the caption, so the message box title follows the current
    ''' mode.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, SmartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


#End Region

#Region " Grid Events "

    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks that arrive while the grid is still loading are ignored.
        If userControlDataGridaNDTRequest.DataGrid.GridLoading Then Return

        ' Both an active row and an active cell must exist before the row is opened.
        If userControlDataGridaNDTRequest.DataGrid.ActiveRow IsNot Nothing AndAlso Not (userControlDataGridaNDTRequest.DataGrid.ActiveCell Is Nothing) Then
            DefaultAction()
        End If

    End Sub

    ''' <summary>
    ''' Has the same effect as the Update command, so a double-click opens the current row for
    ''' update.
    ''' </summary>
    Private Sub DefaultAction()

        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If

    End Sub

    Private Sub DataGrid_SetFocus()
        ' An empty grid is left alone; otherwise the first row becomes active.
        If userControlDataGridaNDTRequest.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridaNDTRequest.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridaNDTRequest.DataGrid.Rows(0).Activate()
        End If
    End Sub


#End Region

#Region " EventBroker "

    ''' <summary>
    ''' Reloads whenever an aNDTRequest update is published on this topic;
    ''' ThreadOption.UserInterface makes the broker call this on the UI thread, where the grid may
    ''' be touched.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aNDTRequest", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#End Region

#Region " Action Menu "

    ''' <summary>
    ''' Paging is switched off so that one FillData call loads every row, and the previous
    ''' FillByPage setting is then restored.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim bFillByPage As Boolean
            bFillByPage = userControlDataGridaNDTRequest.DataGrid.FillByPage
            userControlDataGridaNDTRequest.DataGrid.FillByPage = False

            FillData()

            userControlDataGridaNDTRequest.DataGrid.FillByPage = bFillByPage

        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Commands are ignored unless the work item is Active.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Passes the parent filter row, which is Nothing for an unfiltered list.
            m_Controller.Insert(m_FillByRow)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' InValidState requires an Active work item and a current grid row.
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If InValidState() Then
            m_Controller.Delete(CurrentDataRow)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)

        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The save dialog defaults to .xls; after the export, Process.Start opens the file
            ' with the program the system associates with that extension.
            Using Excel As New System.Windows.Forms.SaveFileDialog
            Excel.DefaultExt = "xls"
            Excel.Filter = "Excel file (*.xls)|*.xls"

            If Excel.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Using excelLibExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                excelLibExporter.Export(userControlDataGridaNDTRequest.DataGrid, Excel.FileName)
                End Using
                System.Diagnostics.Process.Start(Excel.FileName)
            End If
            End Using

        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The print document is attached on the first print only; later calls reuse it.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If


        ' The preview opens only when the work item is Active, even though the setup above runs
        ' regardless.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(CType(Me, System.Windows.Forms.IWin32Window))
        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' CurrentDataRow is Nothing when no row is current, yet DialogResult is still set to
            ' OK, so the caller can see OK with SelectedRow being Nothing.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

#End Region

#Region " Other Handlers "

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Keeps the controller's CurrentRow in step with the grid; activations with no current row
        ' leave it unchanged.
        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

#End Region

#Region " Helper "

    Private Function InValidState() As Boolean
        ' Every row-based command and DefaultAction rely on this check before handing
        ' CurrentDataRow to the controller.
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means no current row; otherwise the index is applied to the DataView, not to the
            ' underlying table, so index 2 returns the row at position 2 of the view.
            If userControlDataGridaNDTRequest.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridaNDTRequest.DataView.Item(userControlDataGridaNDTRequest.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

End Class
End Namespace
