' Shows xPrivileges rows in a smart part that works either as a browse-and-maintain list or as a
' selection list, depending on WorkWithMode. Commands routed by name check that the controller's
' work item is active and, where a row is needed, that the grid has a current row, then hand that
' row to xPrivilegesWorkWithController. On load the grid is made read-only, double-click is wired
' to select or update according to the mode, and the data is filled. The filled DataSet is then
' stored on the work item, whose expected type differs by mode. WorkWithMode has to be set before
' the load event, because the double-click wiring reads it only once.
Option Strict On
Option Explicit On 

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands

Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI.Utility
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Services
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Resources
Imports System.Threading
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.SmartParts

Namespace SmartParts
<SmartPart()> _
Partial Public Class xPrivilegesWorkWith
		Implements ISmartPartInfoProvider, IFilteredView

    'To update information in title bar and task list
    Private smartPartInfo1 As SmartPartInfo
    ''' <summary>
    ''' GetSmartPartInfo answers the host from this provider, which holds smartPartInfo1, the same
    ''' object SetSmartPartInfoInformation later retitles.
    ''' </summary>
    Private infoProvider As SmartPartInfoProvider

        ''' <summary>
        ''' Keeps its default until the host sets WorkWithMode; any value other than Select is
        ''' handled as maintain mode.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
    Private m_RowSelected As DataRow


    'Filter Criteria            
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Filter row supplied by the host; passed to Controller.Insert and read by GetValueFromRow,
    ''' and stays Nothing if never set.
    ''' </summary>
    Private m_FillByRow As DataRow


    ''' <summary>
    ''' Created by the builder because of the CreateNew attribute on Controller; nearly every
    ''' handler dereferences Controller.WorkItem, so it must be set before loading or any command.
    ''' </summary>
    Private m_Controller As xPrivilegesWorkWithController

		Public Sub New()
			MyBase.New()
			'This call is required by the Windows Form Designer.
			InitializeComponent()

			' Title and description start as the generic work-with text;
			' SetSmartPartInfoInformation replaces both once the mode or filter row is set.
			smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.xPrivilegesDescription), String.Format(Resources.WorkWithTitle, StringResources.xPrivilegesDescription))
			infoProvider = New SmartPartInfoProvider
			infoProvider.Items.Add(smartPartInfo1)
			' Wired in the constructor rather than on load, so Controller.CurrentRow follows row
			' activation from the first fill onward.
			AddHandler userControlDataGridxPrivileges.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
		End Sub

#Region " ISmartPartInfoProvider Members "
        ' GetSmartPartInfo method implementation
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As _
        System.Type) As ISmartPartInfo Implements _
        ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
#End Region


    <CreateNew()> Public Property Controller() As xPrivilegesWorkWithController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As xPrivilegesWorkWithController)
                Me.m_Controller = Value
            End Set
        End Property


    ''' <summary>
    ''' Runs once building is complete, when Controller already exists, and registers a service on
    ''' the work item that exposes the grid's selected rows.
    ''' </summary>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
            Dim service As new UltraGridSelectedRowsProviderService( Of ValtatiaGeneric.xPrivilegesDataSet)(Me.userControlDataGridxPrivileges.DataGrid)
            Controller.WorkItem.Services.Add(Of ISelectedRowsProviderService)(service)
    End Sub


	''' <summary>
	''' Retitles the smart part immediately; the load handler reads the stored mode later to choose
	''' the double-click action.
	''' </summary>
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


    ''' <summary>
    ''' Reruns SetSmartPartInfoInformation, though the resulting title depends only on WorkWithMode.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
      Set(ByVal Value As DataRow)
        Me.m_FillByRow = Value
        SetSmartPartInfoInformation()
      End Set
    End Property


    ''' <summary>
    ''' Written only by SelectHandler; Nothing until a row is chosen, and Nothing again if Select
    ''' ran with no current row.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property


        ''' <summary>
        ''' The title is the localized Select or Workwith word followed by the entity name, e.g. in
        ''' Select mode it is the Select resource text then " xPrivileges ". The description copies
        ''' the title, so ShowMessage uses the same caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xPrivileges ", Resources.Select)
			Else
                smartPartInfo1.Title = String.Format("{0} xPrivileges ", Resources.Workwith)
			End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub


    Private Sub xPrivilegesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
      ' In Select mode a double-click on a row selects the current row. Otherwise a
      ' row double-click opens that row for update.
      If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        AddHandler userControlDataGridxPrivileges.DataGrid.DoubleClickRow, AddressOf Select_Click
      Else
                AddHandler userControlDataGridxPrivileges.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
      End If

      ' Editing inside the grid is switched off; rows change only through the controller's Insert,
      ' Update, Delete and Copy commands.
      userControlDataGridxPrivileges.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
      userControlDataGridxPrivileges.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
      userControlDataGridxPrivileges.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

      ' Users can still filter rows and sort by one column at a time through the headers.
      userControlDataGridxPrivileges.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
      userControlDataGridxPrivileges.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

      ' Filled after the handlers and grid options are set up, so the first load already uses
      ' them.
      FillData()
    End Sub


    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      SelectHandler(sender, e)
    End Sub


    ''' <summary>
    ''' Always uses the "Fill" method, then publishes the grid's DataSet on the work item. The cast
    ''' picks the selection-list or the work-with work item by mode, so the work item's real type
    ''' must match the mode or an InvalidCastException is raised. Only Deklarit.Exception is caught
    ''' and shown in a message box; any other exception propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
      Try
        userControlDataGridxPrivileges.FillMethod = "Fill"
        userControlDataGridxPrivileges.Fill()

        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
          CType(Me.Controller.WorkItem, xPrivilegesSelectionListWorkItem).DataSet = userControlDataGridxPrivileges.DataView.Table.DataSet
        Else
          CType(Me.Controller.WorkItem, xPrivilegesWorkWithWorkItem).DataSet = userControlDataGridxPrivileges.DataView.Table.DataSet
        End If

            Catch ex As Deklarit.Exception
        ShowMessage(ex.Message)
            End Try
    End Sub


    ''' <summary>
    ''' Prefers the column named fieldSuperTypeName in the filter row and falls back to fieldName.
    ''' For example, if the row's table has no column with the first name, the value is read under
    ''' the second name. m_FillByRow must be set first.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
      If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
        Return Me.m_FillByRow.Item(fieldSuperTypeName)
      Else
        Return Me.m_FillByRow.Item(fieldName)
      End If
    End Function


    Private Sub ShowMessage(ByVal msg As String)
      System.Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Ignores double-clicks while the grid is loading, and acts only when there is both an active
    ''' row and an active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
      If userControlDataGridxPrivileges.DataGrid.GridLoading Then Exit Sub

      If Not Me.userControlDataGridxPrivileges.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridxPrivileges.DataGrid.ActiveCell Is Nothing Then
        DefaultAction()
      End If
    End Sub


    ''' <summary>
    ''' Opens the current row for update through the controller, guarded by the same active and
    ''' current-row check as the Update command.
    ''' </summary>
    Private Sub DefaultAction()
      If Me.InValidState() Then Me.Controller.Update(CurrentDataRow)
    End Sub

    Private Sub DataGrid_SetFocus()
      If Me.userControlDataGridxPrivileges.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridxPrivileges.DataGrid.Rows(0) Is Nothing Then
        Me.userControlDataGridxPrivileges.DataGrid.Rows(0).Activate()
      End If
    End Sub


    'This method is to enable the updating of the Grid with info from advanced maitenance that has modified information that is showr in the grid
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xPrivileges", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        'This instruction is because we do not know how many advanced masks have modified the buisness component now shown in the grid so we refresh all
        Me.FillData()
    End Sub

    ''' <summary>
    ''' FillByPage is switched off only for the duration of FillData, so the whole result is loaded,
    ''' and the previous paging setting is then restored.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
      If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
        Dim OldFillAtrStartupValue As Boolean = userControlDataGridxPrivileges.DataGrid.FillByPage
        userControlDataGridxPrivileges.DataGrid.FillByPage = False
        Me.FillData()
        userControlDataGridxPrivileges.DataGrid.FillByPage = OldFillAtrStartupValue
      End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
      If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
        Me.FillData()
      End If
    End Sub

			''' <summary>
			''' Passes the filter row, which may be Nothing, instead of the current row, so no grid
			''' row needs to be current.
			''' </summary>
			<LocalCommandHandler("Insert")> _
			Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
          Me.Controller.Insert(Me.m_FillByRow)
        End If
			End Sub

			<LocalCommandHandler("Update")> _
			Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
          Me.Controller.Update(CurrentDataRow)
        End If
			End Sub

			<LocalCommandHandler("Delete")> _
			Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
          Me.Controller.Delete(CurrentDataRow)
        End If
			End Sub


    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
      If Me.InValidState Then Me.Controller.View(CurrentDataRow)
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
      If Me.InValidState Then
        Me.Controller.Copy(CurrentDataRow)
      End If
    End Sub

    ''' <summary>
    ''' Writes the grid as it is shown to an .xls file the user picks, then opens that file with the
    ''' application the shell associates with it.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
      Using EE As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
      If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then

        Using SFD As New System.Windows.Forms.SaveFileDialog
        SFD.DefaultExt = "xls"
        SFD.Filter = "Excel file (*.xls)|*.xls"

        If SFD.ShowDialog() = DialogResult.OK Then
          EE.Export(userControlDataGridxPrivileges.DataGrid, SFD.FileName)
          System.Diagnostics.Process.Start(SFD.FileName)
        End If
        End Using
      End If
      End Using
    End Sub


    ''' <summary>
    ''' The preview dialog is bound to the grid print document on first use only; later calls reuse
    ''' that binding.
    ''' </summary>
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
      If IsNothing(ultraPrintPreviewDialog1.Document) Then
        ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
        ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
        ultraPrintPreviewDialog1.Document.DocumentName = ""
        ultraPrintPreviewDialog1.Text = ""
      End If

      If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
        Me.ultraPrintPreviewDialog1.ShowDialog(Me)
      End If
    End Sub


    ''' <summary>
    ''' Reached from the Select command and, in Select mode, from a row double-click. It stores the
    ''' current row for SelectedRow, then sets the parent form's DialogResult to OK, which closes a
    ''' modally shown parent.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
      If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
        'New Code to assign row selected to know in master what row was selected

          Me.m_RowSelected = CurrentDataRow
          'And send confirmation in order to close de smartPartSelect
          Me.ParentForm.DialogResult = DialogResult.OK

      End If
    End Sub


    ''' <summary>
    ''' Keeps the controller's current row in step with the grid; when there is no current row, the
    ''' controller keeps its previous value.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
      If Not Me.CurrentDataRow Is Nothing Then
        Me.Controller.CurrentRow = CurrentDataRow
      End If
    End Sub


    ''' <summary>
    ''' Shared guard for the row commands: True only when the work item is active and the grid has a
    ''' current row.
    ''' </summary>
    Private Function InValidState() As Boolean
      Return Me.Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function


    ''' <summary>
    ''' Returns Nothing for index -1; otherwise the grid position indexes the control's DataView,
    ''' e.g. position 0 gives the DataRow behind the first row.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
      Get
        If userControlDataGridxPrivileges.DataGrid.CurrentRowIndex = -1 Then
          Return Nothing
        Else
          Return userControlDataGridxPrivileges.DataView(userControlDataGridxPrivileges.DataGrid.CurrentRowIndex).Row
        End If
      End Get
    End Property

End Class
End Namespace
