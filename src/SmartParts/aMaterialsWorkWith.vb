' Hosts the aMaterials grid control as a list view that either lets the user work with records or
' pick one from a list, depending on WorkWithMode. Local command handlers check that the
' controller's WorkItem is active, read the grid's current row and hand it to the injected
' controller for update, delete, view or copy, while insert receives the filter row instead.
' Filling the grid publishes its DataSet to the WorkItem, and an event-broker subscription refills
' it when the aMaterials update topic fires. The mode must be set before Load, because Load wires
' the double-click action once and performs the first fill.
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
<SmartPart()> _
Partial Public Class aMaterialsWorkWith
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' The same instance is added to the info provider and later retitled by
    ''' SetSmartPartInfoInformation.
    ''' </summary>
    Private smartPartInfo1 As SmartPartInfo

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Title and description start identical, both formatted from the work-with resource;
        ' SetSmartPartInfoInformation overwrites them once a mode or filter row is assigned.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aMaterialsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aMaterialsDescription))
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        'When a row is selected pass the Current Data Row to the properly Controller
        AddHandler Me.userControlDataGridaMaterials.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    End Sub

#Region "ISmartPartInfoProvider Implementation"
    'This methods delegates the functionality of GetSmartPartInfo to the infoProvider member.
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region "Properties"
    Private m_Controller As Controllers.aMaterialsWorkWithController
    Private infoProvider As SmartPartInfoProvider

    ''' <summary>
    ''' AddSelectedRowProviderService and the command handlers dereference m_Controller without a
    ''' null check, so the view must be built up through ObjectBuilder rather than created with New
    ''' alone.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As Controllers.aMaterialsWorkWithController
        Set(ByVal Value As Controllers.aMaterialsWorkWithController)
            m_Controller = Value
        End Set
        Get
            Return m_Controller
        End Get
    End Property
#End Region

#Region "OnBuildUp methods"
    ''' <summary>
    ''' Runs after build-up and dereferences the injected controller; it registers the grid's
    ''' selected rows in the controller's WorkItem services under ISelectedRowsProviderService, so
    ''' other components can ask that WorkItem for the rows currently selected.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUpAttribute()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowsSvc As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aMaterialsDataSet) _
                                            (userControlDataGridaMaterials.DataGrid)
        'This service is registered as an ISelectedRowsProviderService, to obtain a List of aMaterialsDataSet

        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowsSvc)

    End Sub
#End Region

#Region "Properties for Modes"
    ''' <summary>
    ''' Load and FillData branch on this value, so it has to be assigned before the control loads.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode

    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode _
    Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            'This property is in the interface IFilteredView . This allows to use DeklaritForms
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Private m_RowSelected As DataRow
    Public WriteOnly Property FillMethod() As String _
         Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod

        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as the row passed to the controller's Insert and read by GetValueFromRow; assigning
    ''' it also refreshes the title.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow _
        Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' Nothing until SelectHandler runs, and still Nothing if no row was current at that moment.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            'It is defined in the interface IFilteredView
            Return Me.m_RowSelected
        End Get
    End Property


    ''' <summary>
    ''' Only Select mode gets the Select title and every other mode the work-with title; the
    ''' description is kept equal to it, which also makes it the caption of ShowMessage boxes.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            Me.smartPartInfo1.Title = String.Format("{0} aMaterials ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aMaterials ", Deklarit.Resources.Resources.Workwith)
        End If

        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub
#End Region

#Region "Methods"

    ''' <summary>
    ''' Picks the double-click action from the mode at load time: in Select mode it records the
    ''' current row and closes the dialog, in any other mode it opens the row through the
    ''' controller's Update.
    ''' </summary>
    Private Sub aMaterialsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Handles the different type of Commands according to the WorkWithMode (WorkWith or SelectFromList )
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            ' In SelectFromList a double-click on a row selects the current row and
            ' closes the dialog.
            AddHandler Me.userControlDataGridaMaterials.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridaMaterials.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' In-place deletes, edits and new rows are turned off, while users can still filter rows
        ' and sort by one column at a time from the headers.
        Me.userControlDataGridaMaterials.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridaMaterials.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridaMaterials.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridaMaterials.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridaMaterials.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        FillData()

    End Sub


    ''' <summary>
    ''' Adapts the grid's double-click event to SelectHandler, so a double-click passes the same
    ''' Active-status check as the Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Fills through the wrapper with the Fill method, then hands the underlying DataSet to the
    ''' WorkItem. The cast target follows the mode: a Select-mode view needs a selection-list
    ''' WorkItem and any other mode a work-with WorkItem, or the cast throws. Only Deklarit
    ''' exceptions are caught and shown to the user.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try

            Dim sFillByMethod As String = m_FillByMethod 'ya no tiene sentido
            Me.userControlDataGridaMaterials.FillMethod = "Fill"
            Me.userControlDataGridaMaterials.Fill()

            'This control is used when we work directly with a DataGrid
            'Selected rows are exposed as a service through the Controller. 
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aMaterialsSelectionListWorkItem).DataSet = Me.userControlDataGridaMaterials.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aMaterialsWorkWithWorkItem).DataSet = Me.userControlDataGridaMaterials.DataView.Table.DataSet
            End If

        Catch dex As Deklarit.Exception
            ShowMessage(dex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Prefers the super-type column when the filter row's table has one: if a column named by
    ''' fieldSuperTypeName exists its value is returned, otherwise fieldName's. m_FillByRow must be
    ''' set first.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        Return If((m_FillByRow.Table.Columns.Contains(fieldSuperTypeName)), m_FillByRow.Item(fieldSuperTypeName), m_FillByRow.Item(fieldName))
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


#Region "Events from the Framework "
    'Buttons in the DataGrid
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks during loading are ignored, and the action runs only when both an active
        ' row and an active cell exist.
        If Me.userControlDataGridaMaterials.DataGrid.GridLoading Then Return

        If Me.userControlDataGridaMaterials.DataGrid.ActiveRow IsNot Nothing _
                            AndAlso Me.userControlDataGridaMaterials.DataGrid.ActiveCell IsNot Nothing Then
            defaultAction()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Same check and call as the Update command, so a double-click behaves like pressing Update.
    ''' </summary>
    Private Sub defaultAction()
        If Me.InValidState Then
            Me.m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub


#End Region

#Region "Commands"
#Region "Refresches the List"
    ''' <summary>
    ''' Activates the first row when the grid has any; with zero rows nothing is activated.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If Me.userControlDataGridaMaterials.DataGrid.Rows.Count > 0 AndAlso Me.userControlDataGridaMaterials.DataGrid.Rows(0) IsNot Nothing Then
            Me.userControlDataGridaMaterials.DataGrid.Rows(0).Activate()

        End If
    End Sub

    ''' <summary>
    ''' Runs on the user-interface thread because FillData touches the grid and the WorkItem's
    ''' DataSet; unlike the command handlers, it refills without checking that the WorkItem is
    ''' active.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aMaterials", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub
#End Region

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' Paging is switched off just for this fill, then the previous setting is put back so
            ' later refreshes page as before.
            Dim bFillByPage As Boolean = Me.userControlDataGridaMaterials.DataGrid.FillByPage
            Me.userControlDataGridaMaterials.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaMaterials.DataGrid.FillByPage = bFillByPage

        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            'Is the Same than RefreshGrid, but it does not Focus a Row 
            FillData()
        End If
    End Sub


    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Passes the filter row, which is Nothing unless FillByRow was assigned, rather than
            ' the current grid row.
            Me.m_Controller.Insert(Me.m_FillByRow)
        End If
    End Sub

#Region "Buttons Handlers"

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            Me.m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            Me.m_Controller.Delete(Me.CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            Me.m_Controller.View(Me.CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            Me.m_Controller.Copy(Me.CurrentDataRow)
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The export finishes inside the inner Using before Process.Start opens the saved file
            ' with the application the shell associates with .xls.
            Using sd As New SaveFileDialog()
            sd.DefaultExt = "xls"
            sd.Filter = "Excel file (*.xls)|*.xls"
            If (sd.ShowDialog() = DialogResult.OK) Then

                'Call to NetAdvantage. Creates the Excel
                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                exporter.Export(Me.userControlDataGridaMaterials.DataGrid, sd.FileName)
                End Using
                System.Diagnostics.Process.Start(sd.FileName)
            End If
            End Using
        End If

    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The print document is attached to the preview dialog only on the first call, whatever
        ' the WorkItem status; later calls reuse it, and the dialog opens only while the WorkItem
        ' is active.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then

            Me.ultraPrintPreviewDialog1.Document = CType(Me.ultraGridPrintDocument1, System.Drawing.Printing.PrintDocument)
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""

        End If
        If (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)

        End If

    End Sub
#End Region

#Region "Methods for SelectFromList=1"
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The stored row may be Nothing; setting the parent form's DialogResult closes that
            ' form when it was shown modally.
            Me.m_RowSelected = Me.CurrentDataRow

            Me.ParentForm.DialogResult = DialogResult.OK

        End If
    End Sub
    ''' <summary>
    ''' Keeps the controller's CurrentRow following the grid; an activation that leaves no current
    ''' row keeps the controller's last row unchanged.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.CurrentDataRow IsNot Nothing Then
            Me.m_Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub

#End Region

#Region "Has to do it over the current Controller."
    'These features are used when we work over the current Controller 
    Private Function InValidState() As Boolean
        ' Guards Update, Delete, View, Copy and the double-click action: the WorkItem must be
        ' active and the grid must have a current row, so these never reach the controller with
        ' Nothing.
        Return (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not (Me.CurrentDataRow Is Nothing))
    End Function

    ''' <summary>
    ''' Treats CurrentRowIndex as a position in the wrapper's DataView: -1 gives Nothing, and index
    ''' 0 gives the row behind the view's first entry, which follows the view's order rather than
    ''' the table's.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridaMaterials.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If

            Return Me.userControlDataGridaMaterials.DataView.Item(Me.userControlDataGridaMaterials.DataGrid.CurrentRowIndex).Row

        End Get
    End Property


#End Region
#End Region

End Class
End Namespace
