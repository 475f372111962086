' A Windows Forms user control that lists aOrderSuppliers rows in a grid and passes the user's
' commands on the current row to an injected controller. The host sets WorkWithMode, FillMethod
' and FillByRow before the data is loaded. FillData chooses the grid's fill method from
' FillMethod, loads the grid, and hands the resulting DataSet to the controller's work item, which
' is cast to the selection or work-with work item type depending on the mode. Command handlers and
' grid events read the current row through CurrentDataRow and act only while the work item is
' Active. In Select mode, choosing a row stores it for SelectedRow and sets the parent form's
' DialogResult to OK.
Imports ValtatiaGeneric.Resources

Imports Deklarit.Resources

Imports DeKlarit.Practices.CompositeUI

Imports Deklarit.Practices.CompositeUI.BuilderStrategies

Imports ComponentEventArgs = DeKlarit.Practices.CompositeUI.ComponentEventArgs

Imports System.Windows.Forms

Imports DeKlarit.Windows.DataUI.Win.Helper.FormHelperClass

Imports System.ComponentModel

Imports EventBrokerAttribute = Microsoft.Practices.CompositeUI.EventBroker.EventSubscriptionAttribute
Imports ThreadOption = Microsoft.Practices.CompositeUI.EventBroker.ThreadOption

Imports SmartPartAttribute = Microsoft.Practices.CompositeUI.SmartParts.SmartPartAttribute

Imports CreateNewAttribute = Microsoft.Practices.ObjectBuilder.CreateNewAttribute

Imports System.Windows.Forms.MessageBox

Namespace SmartParts

<SmartPart()> _
Public Class aOrderSuppliersWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements IFilteredView, Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider

#Region "Implementation of ISmartPartInfoProvider"

    ''' <summary>
    ''' Delegates to the provider filled in the constructor, whose only item is smartPartInfo1, so
    ''' later title changes are made on that same object.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Title and description both start as the WorkWithTitle format filled with the entity
        ' description. SetSmartPartInfoInformation replaces them once WorkWithMode or FillByRow is
        ' set.
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.aOrderSuppliersDescription), String.Format(Resources.WorkWithTitle, StringResources.aOrderSuppliersDescription))
        Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        Me.infoProvider.Items.Add(Me.smartPartInfo1)
        ' AfterRowActivate is wired in the constructor rather than on Load, so the controller's
        ' CurrentRow follows row activations from construction on.
        AddHandler userControlDataGridaOrderSuppliers.DataGrid.AfterRowActivate, New System.EventHandler(AddressOf Me.DataGrid_AfterRowActivate)
    End Sub

    Private m_Controller As [NetAdvantage].Controllers.aOrderSuppliersWorkWithController
    <CreateNew()> _
    Public Property Controller() As [NetAdvantage].Controllers.aOrderSuppliersWorkWithController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As [NetAdvantage].Controllers.aOrderSuppliersWorkWithController)
            Me.m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Registers the grid as the work item's ISelectedRowsProviderService so other parts of the
    ''' work item can read its selected rows. It dereferences m_Controller, so it must run after the
    ''' Controller property has been set.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim service As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aOrderSuppliersDataSet)(Me.userControlDataGridaOrderSuppliers.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
    End Sub

    Private m_WorkWithMode As WorkWithMode
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' The empty default means no filter. FillData falls back to the plain "Fill" method for any
    ''' value other than the exact string "FillByOrderID".
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Supplies the filter key values. It is read only when m_FillByMethod is "FillByOrderID", and
    ''' in that case it must not be Nothing.
    ''' </summary>
    Private m_FillByRow As DataRow


    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            Me.m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The title prefix depends on the mode. In Select mode it becomes the Select resource followed
    ''' by " aOrderSuppliers ". The description copies the title, so message boxes from ShowMessage
    ''' use the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aOrderSuppliers ", Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aOrderSuppliers ", Resources.Workwith)
        End If

        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

    Private Sub aOrderSuppliersWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The double-click handler is chosen once, when the control loads, so WorkWithMode must
        ' already be set by then.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode, a double-click on a row selects the current row and
            ' closes the host form.
            AddHandler userControlDataGridaOrderSuppliers.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridaOrderSuppliers.DataGrid.DoubleClickRow, New Infragistics.Win.UltraWinGrid.DoubleClickRowEventHandler(AddressOf DataGrid_DoubleClickRow)
        End If

        ' Editing in the grid is turned off; inserts, updates and deletes go only through the
        ' controller commands below.
        userControlDataGridaOrderSuppliers.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaOrderSuppliers.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaOrderSuppliers.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaOrderSuppliers.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridaOrderSuppliers.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' The comparison is exact and case-sensitive; an unknown method name loads the grid
            ' unfiltered.
            Select Case m_FillByMethod
                Case "FillByOrderID"
                    FillFillByOrderID()
                Case Else
                    Me.userControlDataGridaOrderSuppliers.FillMethod = "Fill"
            End Select
            ' Runs only after FillMethod and any filter parameters have been set on the grid
            ' control.
            Me.userControlDataGridaOrderSuppliers.Fill()

            ' The cast must match the work item type created for the current mode. Only
            ' Deklarit.Exception is caught below, so any other exception, including a failed cast,
            ' propagates to the caller.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, [NetAdvantage].WorkItems.aOrderSuppliersSelectionListWorkItem).DataSet = Me.userControlDataGridaOrderSuppliers.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, [NetAdvantage].WorkItems.aOrderSuppliersWorkWithWorkItem).DataSet = Me.userControlDataGridaOrderSuppliers.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub FillFillByOrderID()
        Dim FillByDescription As String = ""
        Me.userControlDataGridaOrderSuppliers.FillMethod = "FillByOrderID"
        ' The key is read through GetValueFromRow and converted to Long, so the filter row's
        ' OrderID column must not hold DBNull.
        Me.userControlDataGridaOrderSuppliers.FillByOrderIDOrderID = CType(GetValueFromRow("OrderID", "OrderID"), Long)
        ' Each key is appended with a leading comma. For OrderID 42 this gives ",42 ", and
        ' Substring(1) below strips the comma to leave "42 ".
        FillByDescription = FillByDescription + "," + Me.userControlDataGridaOrderSuppliers.FillByOrderIDOrderID.ToString + " "
        ' The control's Text is replaced only when GetDescription returns an empty string for the
        ' filter row.
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Resources.Select + "aOrderSuppliers " + Resources.For + " " + FillByDescription.Substring(1)
            Else
                Me.Text = Resources.Workwith + "aOrderSuppliers " + Resources.For + " " + FillByDescription.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefers the supertype column name and falls back to the field name. Here both names are
    ''' "OrderID", so either branch reads the same column. If the column is missing, Item throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function


    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks that arrive while the grid is still loading are ignored.
        If userControlDataGridaOrderSuppliers.DataGrid.GridLoading Then
            Exit Sub
        End If

        ' Requires both an active row and an active cell before the row is opened for update.
        If Not (Me.userControlDataGridaOrderSuppliers.DataGrid.ActiveRow Is Nothing) AndAlso Not (Me.userControlDataGridaOrderSuppliers.DataGrid.ActiveCell Is Nothing) Then
            DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' A double-click in work-with mode does the same as the Update command.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            Me.m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub

    Private Sub DataGrid_SetFocus()
        If Not Me.userControlDataGridaOrderSuppliers.DataGrid.Rows.Count <= 0 Then
            If Not Me.userControlDataGridaOrderSuppliers.DataGrid.Rows.Item(0) Is Nothing Then
                Me.userControlDataGridaOrderSuppliers.DataGrid.Rows.Item(0).Activate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid whenever an aOrderSuppliers business component is published as updated. The
    ''' handler runs on the UI thread, so FillData can touch the grid.
    ''' </summary>
    <EventBroker("topic://NetAdvantage/BusinessComponentUpdated/aOrderSuppliers", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Paging is turned off so that FillData loads every row. The previous FillByPage setting
        ' is restored afterwards.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim configInactiveRows As Boolean = userControlDataGridaOrderSuppliers.DataGrid.FillByPage
            userControlDataGridaOrderSuppliers.DataGrid.FillByPage = False
            FillData()
            userControlDataGridaOrderSuppliers.DataGrid.FillByPage = configInactiveRows
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub


    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Passes the filter row as it stands; it is Nothing when no filter row was set.
            Me.m_Controller.Insert(Me.m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Me.m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Me.m_Controller.Delete(Me.CurrentDataRow)
        End If
    End Sub


    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Me.m_Controller.View(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Me.m_Controller.Copy(Me.CurrentDataRow)
        End If
    End Sub


    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The Using blocks dispose the dialog and the exporter once they have been used.
            Using saveDialog As New SaveFileDialog()

            saveDialog.DefaultExt = "xls"
            saveDialog.Filter = "Excel file (*.xls)|*.xls"

            If (saveDialog.ShowDialog() = DialogResult.OK) Then
                Using excelExp As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                excelExp.Export(userControlDataGridaOrderSuppliers.DataGrid, saveDialog.FileName)
                End Using
                ' Opens the exported file with the program the shell associates with it. This
                ' happens only after the exporter has been disposed.
                System.Diagnostics.Process.Start(saveDialog.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The preview dialog is linked to the grid print document on the first Print command.
        ' After that Document is no longer Nothing, so this setup runs only once.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"

            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Stores the current row, which may be Nothing when the grid has no current row, so
            ' SelectedRow can return it after the dialog closes.
            m_RowSelected = Me.CurrentDataRow
            ' Setting DialogResult on a modally shown parent form closes that form with OK.
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' Keeps the controller's CurrentRow in step with the grid. Activations that leave no current
    ''' row are skipped, so the previous row stays in place.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then
            Me.m_Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the work item is Active and a current row exists. Every row-level command,
    ''' and the double-click default action, is gated by this check.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Me.CurrentDataRow IsNot Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means there is no current row.
            If Me.userControlDataGridaOrderSuppliers.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' The grid's row index is used directly as a position in the DataView, so the grid's
            ' row order must match the view's order for the right row to be returned.
            Return Me.userControlDataGridaOrderSuppliers.DataView.Item(Me.userControlDataGridaOrderSuppliers.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

End Class

End Namespace
