' Lists xCompanyTypes records in a grid that runs in either select mode or work-with mode, and
' routes the composite UI's local commands (Refresh, FillAll, Insert, Update, Delete, View, Copy,
' ExportExcel, Print, Select) to an injected controller. The builder first injects Controller,
' then the OnBuiltUp method registers a selected-rows service; the IFilteredView setters must set
' the mode and FillByRow before Load picks the double-click handler and fills the grid. Row
' commands act on the row found by CurrentDataRow, and every row activation pushes that row to the
' controller. In select mode the chosen row is kept for SelectedRow and the hosting dialog is
' closed with OK.
Imports ValtatiaGeneric
Imports Deklarit.Controls.DeklaritDataGrid
Imports NetAdvantage.WorkItems

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class xCompanyTypesWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IFilteredView
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider


    ''' <summary>
    ''' The same SmartPartInfo object is returned by GetSmartPartInfo and updated later by
    ''' SetSmartPartInfoInformation, so title changes reach whoever holds it.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    ''' <summary>
    ''' Starts at the enum's default value until the WorkWithMode setter runs; Load, FillData and
    ''' SetSmartPartInfoInformation all branch on it.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode

    ''' <summary>
    ''' Set only by SelectHandler and read through SelectedRow; it stays Nothing until a select
    ''' happens.
    ''' </summary>
    Private m_RowSelected As System.Data.DataRow
    Private m_FillByMethod As String = ""

    ''' <summary>
    ''' Supplied through FillByRow; InsertHandler passes it to the controller and GetValueFromRow
    ''' reads from it.
    ''' </summary>
    Private m_FillByRow As System.Data.DataRow
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.xCompanyTypesWorkWithController

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Set the Title and Description
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xCompanyTypesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xCompanyTypesDescription))
        'Create a new instance of a SmartPartInfoProvider.
        Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        'Add the SmartPartInfo objects to the Items property of the provider.
        Me.infoProvider.Items.Add(Me.smartPartInfo1)

        ' Registered after InitializeComponent because the inner grid is created there; it runs
        ' for the whole life of the control, whatever the mode.
        AddHandler Me.userControlDataGridxCompanyTypes.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' CreateNew makes the ObjectBuilder create and inject a new controller; most handlers read
    ''' m_Controller.WorkItem, so they rely on this injection having happened.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> Public Property Controller() As NetAdvantage.Controllers.xCompanyTypesWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xCompanyTypesWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here; the grid is wrapped in
    ''' a service and registered under ISelectedRowsProviderService in the controller's work item,
    ''' where other parts can ask it for the selected rows.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        Dim fAddService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xCompanyTypesDataSet)(Me.userControlDataGridxCompanyTypes.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), fAddService)
    End Sub

#Region "Public properties"

    '*--------------------------------------------------------------------*
    '*WorkWithMode property
    '*--------------------------------------------------------------------*
    WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)

            Me.m_WorkWithMode = Value
            ' Rebuilds the title right away, so the displayed caption matches the mode as soon as
            ' it is set.
            SetSmartPartInfoInformation()
        End Set
    End Property

    '*--------------------------------------------------------------------*
    '*FillMethod property
    '*--------------------------------------------------------------------*
    WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)

            ' Only stored; FillData below sets the inner control's FillMethod to "Fill" no matter
            ' what this holds.
            Me.m_FillByMethod = Value


        End Set
    End Property

    '*--------------------------------------------------------------------*
    '*FillByRow property
    '*--------------------------------------------------------------------*
    WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            ' Refreshes the title as well, although the title text depends only on the mode.
            SetSmartPartInfoInformation()
        End Set
    End Property

    '*--------------------------------------------------------------------*
    '*SelectedRow Property
    '*--------------------------------------------------------------------*
    ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get

            Return Me.m_RowSelected

        End Get

    End Property

#End Region

#Region "Private Methods"

    '*--------------------------------------------------------------------*
    '*Set smartPartInfo information: Title and description
    '*--------------------------------------------------------------------*
    Private Sub SetSmartPartInfoInformation()
        ' In select mode, for example, the title becomes the Select resource text, a space,
        ' "xCompanyTypes" and a trailing space; the description is then set to the same string.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} xCompanyTypes ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} xCompanyTypes ", Deklarit.Resources.Resources.Workwith)
        End If
        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

#End Region

#Region "Events overrides"

    '*--------------------------------------------------------------------*
    '*OnEvents overrides
    '*--------------------------------------------------------------------*
    Private Sub xCompanyTypesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The mode is read only once, at Load, so it must be set beforehand; changing it later
        ' does not swap the double-click handler.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' Select mode listens to DoubleClickRow, so it fires only when a row is under the
            ' pointer.
            AddHandler Me.userControlDataGridxCompanyTypes.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridxCompanyTypes.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If
        ' The grid is made read-only (no delete, edit or add-new), while row filtering and
        ' single-column sorting on header click stay available; changes to records go through the
        ' controller commands instead.
        Me.userControlDataGridxCompanyTypes.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridxCompanyTypes.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridxCompanyTypes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridxCompanyTypes.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridxCompanyTypes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' Filling happens after the handler and layout setup, so the first data load already uses
        ' these settings.
        Me.FillData()

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Adapts the grid's double-click event to the Select command, so double-clicking behaves
        ' the same as the Select command.
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Dim fMethod As String
        Try
            fMethod = Me.m_FillByMethod

            ' The fill method is forced to "Fill" before every load, so each refresh goes through
            ' that method.
            Me.userControlDataGridxCompanyTypes.FillMethod = "Fill"


            Me.userControlDataGridxCompanyTypes.Fill()


            ' After the fill, the grid's DataSet is handed to the work item; the cast target
            ' depends on the mode, so the controller's work item must be a selection-list work
            ' item in select mode and a work-with work item otherwise, or CType throws.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, xCompanyTypesSelectionListWorkItem).DataSet = Me.userControlDataGridxCompanyTypes.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, xCompanyTypesWorkWithWorkItem).DataSet = Me.userControlDataGridxCompanyTypes.DataView.Table.DataSet
            End If


        Catch ex As Deklarit.Exception
            ' Only Deklarit.Exception is caught here and shown in an information box captioned
            ' with the current description; other exceptions propagate to the caller.
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        ' Prefers the column named fieldSuperTypeName when the filter row's table has it, and
        ' falls back to fieldName otherwise; m_FillByRow must have been set first.
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Events DataGrid methods"

    '*--------------------------------------------------------------------*
    '*DataGrid row double click
    '*--------------------------------------------------------------------*
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        ' Double-clicks that arrive while the grid is still loading are ignored, so no action runs
        ' against a partly filled grid.
        If Me.userControlDataGridxCompanyTypes.DataGrid.GridLoading Then
            Return
        End If
        ' Both an active row and an active cell are needed, so clicks that land off the cells do
        ' not open the record.
        If Not Me.userControlDataGridxCompanyTypes.DataGrid.ActiveRow Is Nothing AndAlso _
            Not Me.userControlDataGridxCompanyTypes.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub

    '*--------------------------------------------------------------------*
    '*Default action for datagrid
    '*--------------------------------------------------------------------*
    Private Sub DefaultAction()
        If Me.InValidState Then
            ' In work-with mode the default double-click action is Update on the current row.
            Me.m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub

    '*--------------------------------------------------------------------*
    '*Set Focus the first Grid row
    '*--------------------------------------------------------------------*
    Private Sub DataGrid_SetFocus()

        ' Activates the first row only when the grid has at least one row; the count check also
        ' stops Rows(0) from being read on an empty grid.
        If Me.userControlDataGridxCompanyTypes.DataGrid.Rows.Count > 0 AndAlso _
            Not Me.userControlDataGridxCompanyTypes.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridxCompanyTypes.DataGrid.Rows(0).Activate()
        End If
    End Sub


#End Region

#Region "Command Handlers"
    '*--------------------------------------------------------------------*
    '*Refresh command
    '*--------------------------------------------------------------------*
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscriptionAttribute("topic://NetAdvantage/BusinessComponentUpdated/xCompanyTypes", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        ' Reloads whenever a BusinessComponentUpdated event for xCompanyTypes is published, and
        ' runs on the UI thread; unlike the Refresh command, it does not check the work item
        ' status.
        Me.FillData()
    End Sub

    '*--------------------------------------------------------------------*
    '*FillAll pages command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            Dim fByPage As Boolean

            ' The paging setting is saved, turned off for one full fill, and then restored, so
            ' only this command loads every page and later fills page again as before.
            fByPage = Me.userControlDataGridxCompanyTypes.DataGrid.FillByPage

            Me.userControlDataGridxCompanyTypes.DataGrid.FillByPage = False

            Me.FillData()

            Me.userControlDataGridxCompanyTypes.DataGrid.FillByPage = fByPage

        End If
    End Sub

    '*--------------------------------------------------------------------*
    '*Refresh command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub

    '*--------------------------------------------------------------------*
    '*Insert command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Passes the FillByRow filter row (Nothing if it was never set), so the controller can
            ' pre-fill the new record from the current filter.
            Me.m_Controller.Insert(Me.m_FillByRow)
        End If

    End Sub

    '*--------------------------------------------------------------------*
    '*Update command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)


        ' InValidState requires an active work item and a current row, so Update, Delete, View and
        ' Copy never pass Nothing to the controller.
        If Me.InValidState Then
            Me.m_Controller.Update(Me.CurrentDataRow)
        End If

    End Sub

    '*--------------------------------------------------------------------*
    '*Delete command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)


        If Me.InValidState Then
            Me.m_Controller.Delete(Me.CurrentDataRow)
        End If

    End Sub

    '*--------------------------------------------------------------------*
    '*View command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)


        If Me.InValidState Then
            Me.m_Controller.View(Me.CurrentDataRow)
        End If

    End Sub


    '*--------------------------------------------------------------------*
    '*Copy command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)


        If Me.InValidState Then
            Me.m_Controller.Copy(Me.CurrentDataRow)
        End If

    End Sub


    '*--------------------------------------------------------------------*
    '*ExportExcel command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' If the user cancels the save dialog, nothing is exported; both the dialog and the
        ' exporter are disposed by their Using blocks.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim fileToSave As String
            Using fileDlg As New SaveFileDialog()
            fileDlg.DefaultExt = "xls"
            fileDlg.Filter = "Excel file (*.xls)|*.xls"

            If fileDlg.ShowDialog() = DialogResult.OK Then
                Using obj As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                fileToSave = fileDlg.FileName
                ' Exports the grid as displayed, so the grid's filtering and sorting are carried
                ' into the file.
                obj.Export(Me.userControlDataGridxCompanyTypes.DataGrid, fileToSave)
                End Using
                'Suministra el archivo al programa asociado
                System.Diagnostics.Process.Start(fileToSave)

            End If
            End Using
        End If
    End Sub

    '*--------------------------------------------------------------------*
    '*Print command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The preview dialog is linked to the grid print document only on the first Print; later
        ' calls find Document already set and skip this setup, which runs even when the work item
        ' is not active.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            '---Grid Printing -- Define
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""

        End If

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            Me.ultraPrintPreviewDialog1.ShowDialog(Me)

        End If

    End Sub

    '*--------------------------------------------------------------------*
    '*Select command
    '*--------------------------------------------------------------------*
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' CurrentDataRow may be Nothing if no row is current; callers read the result through
            ' SelectedRow.
            Me.m_RowSelected = CurrentDataRow
            ' Setting DialogResult on a form shown modally closes it, so the caller of ShowDialog
            ' gets OK and can then read SelectedRow.
            Me.ParentForm.DialogResult = DialogResult.OK

        End If


    End Sub
#End Region

#Region "Current Row"

    '*--------------------------------------------------------------------*
    '*CurrentRow event
    '*--------------------------------------------------------------------*
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An activation that leaves no current row is not passed on, so the controller keeps the
        ' last non-null row it received.
        If Not Me.CurrentDataRow Is Nothing Then
            Me.m_Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub
#End Region

#Region "Methods"

#Region "Properties"
    ''' <summary>
    ''' Same mapping as in the inner user control: -1 means no current row, and any other index is a
    ''' position in the sorted and filtered DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If Me.userControlDataGridxCompanyTypes.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridxCompanyTypes.DataView(Me.userControlDataGridxCompanyTypes.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    Private Function InValidState() As Boolean

        ' AndAlso checks the work item status first, so the current row is looked up only when the
        ' work item is active.
        Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso _
                    Not Me.CurrentDataRow Is Nothing

    End Function

#End Region

#End Region

End Class
End Namespace
