Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder

Namespace SmartParts
<SmartPart()> Partial Public Class aConstructionCodesWorkWith
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

#Region " Constructor "
    ''' <summary>
    ''' Title and description start from the WorkWithTitle resource. Setting WorkWithMode or
    ''' FillByRow later replaces them with the Select or Workwith wording.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

		'Add any initialization after the InitializeComponent() call
        'Add code to initialize all (system generated) 'Service locator's
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aConstructionCodesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aConstructionCodesDescription))
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)


        'Add code to sort out
        AddHandler Me.userControlDataGridaConstructionCodes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub

#End Region

#Region "ISmartPartInfoProvider"

    Dim infoProvider As SmartPartInfoProvider

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region "Controller properties"
    Dim m_Controller As Controllers.aConstructionCodesWorkWithController

    ''' <summary>
    ''' CreateNew makes the object builder create a fresh controller for this view. The handlers
    ''' below use it without checking for Nothing.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As Controllers.aConstructionCodesWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aConstructionCodesWorkWithController)
            m_Controller = Value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here. The service lets other
    ''' parts of the work item read the rows selected in this grid.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowsProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aConstructionCodesDataSet)(Me.userControlDataGridaConstructionCodes.DataGrid)

        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProviderService)
    End Sub

#Region "WorkWith"
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    ''' <summary>
    ''' Set this before Load. The double-click behaviour is chosen once at Load, and the cast in
    ''' FillData depends on this mode.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode

    'Gives information about the Method with which we call a Fill Method the first time
    'Once a Work with has been called ny methood the FillMethod, this property will no loger provide information.
    'This is direct information between the child controllers and views.
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Dim m_FillByMethod As String = ""

    'Gives information of a row with which to make the initial call
    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Dim m_FillByRow As System.Data.DataRow

    'Returns the data in the selected row. 
    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    Dim m_RowSelected As System.Data.DataRow

    ''' <summary>
    ''' Description always mirrors Title, and ShowMessage uses it as the message box caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aConstructionCodes ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aConstructionCodes ", Deklarit.Resources.Resources.Workwith)

        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub aConstructionCodesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' In Select mode a double-click on a row picks the current row. In any other
        ' mode, double-clicking a row opens it for editing.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridaConstructionCodes.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridaConstructionCodes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        'This code enhances the default values for the datagrid.
        Me.userControlDataGridaConstructionCodes.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        ' Changes go only through the controller's commands, so the grid itself never deletes,
        ' edits or adds rows. Row filtering and single-column sorting stay available.
        Me.userControlDataGridaConstructionCodes.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.userControlDataGridaConstructionCodes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridaConstructionCodes.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.userControlDataGridaConstructionCodes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' The embedded grid has FillAtStartup turned off, so this is the one initial load.
        FillData()
    End Sub

#End Region

#Region "DefaultAction"

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        'This call to SelectHandler is made presuming that the name for the "Select"
        'command is "Select". Change the name to the method if other name used
        'by the developer.

        SelectHandler(sender, e)

    End Sub

    'Fill, overrides method to change the way to retrieve the rows and
    'set a specific filter.
    'All arguments are set up outside this method. It's the responsability
    'of the developer to set up and clean FillMethod and FillByRow.
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            Dim aux As String = m_FillByMethod
            ' FillMethod is reset to Fill on every call, so each refresh uses the plain Fill.
            Me.userControlDataGridaConstructionCodes.FillMethod = "Fill"
            userControlDataGridaConstructionCodes.Fill()

            'Sets the get for the DataSet property in the business layer
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item type must match the mode. Select mode expects
                ' aConstructionCodesSelectionListWorkItem and any other mode expects
                ' aConstructionCodesWorkWithWorkItem. A mismatch throws InvalidCastException,
                ' which the Catch below does not handle.
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.aConstructionCodesSelectionListWorkItem).DataSet = Me.userControlDataGridaConstructionCodes.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.aConstructionCodesWorkWithWorkItem).DataSet = Me.userControlDataGridaConstructionCodes.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ' On a Deklarit.Exception the message is shown and the work item's DataSet keeps its
            ' previous value.
            ShowMessage(ex.Message)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' This needs FillByRow to be set. The super-type column is read when the row's table has it;
    ''' otherwise fieldName is read.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return Me.m_FillByRow(fieldSuperTypeName)
        End If

        Return Me.m_FillByRow(fieldName)

    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        'Early exit while the grid loads.
        If Me.userControlDataGridaConstructionCodes.DataGrid.GridLoading Then Exit Sub

        'Only act when there is an active row and an active cell.
        If (Me.userControlDataGridaConstructionCodes.DataGrid.ActiveRow Is Nothing OrElse _
            Me.userControlDataGridaConstructionCodes.DataGrid.ActiveCell Is Nothing) Then
            Exit Sub
        End If

        DefaultAction()
    End Sub

    Private Sub DefaultAction()
        'The default action on a row is to edit it.
        If InValidState() Then m_Controller.Update(CurrentDataRow)
    End Sub

    Private Sub DataGrid_SetFocus()

        If (Me.userControlDataGridaConstructionCodes.DataGrid.Rows.Count > 0) AndAlso (Not Me.userControlDataGridaConstructionCodes.DataGrid.Rows(0) Is Nothing) Then
            Me.userControlDataGridaConstructionCodes.DataGrid.Rows(0).Activate()
        End If

    End Sub

#End Region

#Region "Event handlers"

    ''' <summary>
    ''' Reloads whenever a change to aConstructionCodes is published. The UserInterface thread
    ''' option is needed because FillData works on the grid.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aConstructionCodes", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
     "FillAll")> _
    Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' Paging is switched off only for this one fill so that every row loads. The previous
            ' setting is then put back so later Refresh calls page again.
            Dim initialValue As Boolean = Me.userControlDataGridaConstructionCodes.DataGrid.FillByPage
            Me.userControlDataGridaConstructionCodes.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaConstructionCodes.DataGrid.FillByPage = initialValue

        End If

    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
    "Refresh")> _
    Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
   "Insert")> _
   Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Insert does not need a current row. FillByRow is passed on as it stands, and is
            ' Nothing when it was never set.
            m_Controller.Insert(Me.m_FillByRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
    "Update")> _
    Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
    "Delete")> _
    Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
    "View")> _
    Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
     "Copy")> _
    Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
    "ExportExcel")> _
    Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            'Instantiate a new instance of SaveFileDialog.
            Using saveFileDialog As New SaveFileDialog

            'We only use xls extensions.
            saveFileDialog.DefaultExt = "xls"
            saveFileDialog.Filter = "Excel file (*.xls)|*.xls"

            'Export only when the user confirms the dialog
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                Using uge As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                ' Exports the grid to the chosen path, then opens the file with the program the
                ' system associates with .xls.
                uge.Export(Me.userControlDataGridaConstructionCodes.DataGrid, saveFileDialog.FileName)
                End Using
                'This code to try to open the excel spreadhseet
                'We don't test for exceptions here!
                System.Diagnostics.Process.Start(saveFileDialog.FileName)
            End If
            End Using
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
    "Print")> _
    Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The preview document is bound on the first Print and reused on later calls.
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

    <Deklarit.Practices.CompositeUI.LocalCommandHandler( _
     "Select")> _
    Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            'Standard code to save the selected row after a Select Command is invoked
            m_RowSelected = CurrentDataRow

            ' Setting DialogResult closes a modal parent form with OK. The caller then reads
            ' SelectedRow, which is Nothing when no row was current. This needs the control to sit
            ' on a form.
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

    ''' <summary>
    ''' When no row is current, the controller keeps its previous CurrentRow.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub

#End Region

#Region "Other methods"
    ''' <summary>
    ''' Returns True only when the work item is Active and a row is current. The row commands do
    ''' nothing otherwise.
    ''' </summary>
    Private Function InValidState() As Boolean
        If Not m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active OrElse _
        Me.CurrentDataRow Is Nothing Then Return False

        Return True
    End Function
#End Region


#Region "aConstructionCodes.Row"
    ''' <summary>
    ''' A CurrentRowIndex of -1 gives Nothing. Otherwise the index is read against the embedded
    ''' control's DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridaConstructionCodes.DataGrid.CurrentRowIndex() = -1 Then Return Nothing
            Return Me.userControlDataGridaConstructionCodes.DataView(Me.userControlDataGridaConstructionCodes.DataGrid.CurrentRowIndex()).Row
        End Get
    End Property


#End Region

End Class
End Namespace
