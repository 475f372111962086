' A user control that lists contact rows in a grid and serves either as a browse screen or as a
' selection list, depending on the WorkWithMode its host sets. The host sets WorkWithMode,
' FillMethod and FillByRow through the filtered-view interface. FillData then picks a fill method,
' loads the grid, and hands the resulting DataSet to the controller's work item, whose concrete
' type must match the mode. Command handlers act on the grid's current row through the injected
' controller and mostly do nothing unless the work item is Active. Row activation pushes the
' current row to the controller, and an event subscription reloads the grid when contacts are
' updated elsewhere.
Option Strict Off
Option Explicit On
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports Microsoft.Practices.CompositeUI

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class xContactsWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Holds smartPartInfo1 so that GetSmartPartInfo can answer requests from the workspace.
    ''' </summary>
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    Private m_Controller As Controllers.xContactsWorkWithController
#Region "Controller"
    ''' <summary>
    ''' CreateNew makes the object builder create and inject a fresh controller when this part is
    ''' built, and nearly every handler below dereferences m_Controller, so the control is only
    ''' usable after building.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As Controllers.xContactsWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.xContactsWorkWithController)
            m_Controller = Value
        End Set
    End Property
#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Initialize Smart Part Info 
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.xContactsDescription), String.Format(Resources.WorkWithTitle, StringResources.xContactsDescription))

        ' Title and description start as the same formatted text, and SetSmartPartInfoInformation
        ' overwrites both once a mode or parent row is assigned.
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        ' Registering the info object here lets GetSmartPartInfo return it when asked for a
        ' matching type.
        infoProvider.Items.Add(Me.smartPartInfo1)

        ' Add your DataGrid events
        AddHandler userControlDataGridxContacts.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    End Sub

    ''' <summary>
    ''' Delegates to the provider, which looks up the registered info object by the requested type.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region " Service Definition "

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here. The grid's selected
    ''' rows are published in the work item under the ISelectedRowsProviderService key, where other
    ''' parts of the same work item can read them.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowsProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.xContactsDataSet)(Me.userControlDataGridxContacts.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowsProviderService)
    End Sub

#End Region

#Region " Properties "
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    ''' <summary>
    ''' Until the host assigns it, this holds the enum's default value, and any value other than
    ''' Select is treated as browse mode throughout.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' The empty default reaches Case Else in FillData, so an unfiltered Fill is used.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row that supplies key values for the filtered fills; it must be set whenever
    ''' m_FillByMethod names a FillBy method, because GetValueFromRow dereferences it. It is also
    ''' passed to Insert.
    ''' </summary>
    Private m_FillByRow As DataRow
    ' Set the workgrid mode: Workwith/select
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            Me.m_WorkWithMode = Value
            ' The title text depends on the mode, so it is rebuilt on every assignment.
            Me.SetSmartPartInfoInformation()
        End Set
    End Property

    ' Set the fill method to be used at the start up, usually when there is a foreign key: FillByxxxxxID
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            ' The title is rebuilt here too, though SetSmartPartInfoInformation reads only the
            ' mode.
            Me.SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Assigned only by SelectHandler, so it stays Nothing until a row is chosen in select mode.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return Me.m_RowSelected
        End Get
    End Property

#End Region

#Region "Set Smart Part Information"

    ''' <summary>
    ''' Builds "&lt;select or work-with text&gt; xContacts " with a trailing space. Description
    ''' copies it so message boxes from ShowMessage use the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xContacts ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xContacts ", Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

#End Region

#Region "Form Load"

    Private Sub xContactsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The double-click handler is chosen once, at load, so WorkWithMode must be set before the
        ' control loads. Select mode reacts to a double-click on a row.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridxContacts.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridxContacts.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is made read-only, so changes go through the controller commands, while column
        ' filtering and single-column sorting stay available.
        userControlDataGridxContacts.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridxContacts.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridxContacts.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridxContacts.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridxContacts.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        FillData()
         
    End Sub

    ''' <summary>
    ''' Adapts the grid's double-click event to the Select command so a double-click in select mode
    ''' picks the row.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub
#End Region

#Region "Fill Data"

    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            ' The match is on exact strings, and any other value, including empty, falls back to
            ' the plain Fill. Each FillBy helper sets the grid's fill method name and its key
            ' parameter before Fill runs below.
            Select Case m_FillByMethod
                Case "FillByDepartmentID"
                    FillFillByDepartmentID()
                Case "FillBySalutationID"
                    FillFillBySalutationID()
                Case "FillByCompanyID"
                    FillFillByCompanyID()
                Case Else
                    userControlDataGridxContacts.FillMethod = "Fill"
            End Select
            ' Fill uses whatever FillMethod and key parameter the branch above left on the grid
            ' control.
            userControlDataGridxContacts.Fill()
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The cast requires a selection-list work item in Select mode and a work-with work
                ' item otherwise. A mismatched type raises InvalidCastException, which the Catch
                ' below does not handle.
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xContactsSelectionListWorkItem).DataSet = userControlDataGridxContacts.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xContactsWorkWithWorkItem).DataSet = userControlDataGridxContacts.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ' Only library exceptions are reported, as an information box. Other exceptions
            ' propagate to the caller.
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads DepartmentID from the parent row and converts it to Int64, so the column must hold a
    ''' non-null numeric value. The key text gets a leading comma that Substring(1) removes, so ID
    ''' 42 gives ",42 " and then "42 ". The control text is set only when the parent row has no
    ''' description.
    ''' </summary>
    Private Sub FillFillByDepartmentID()
        Dim keyDescription As String = ""
        userControlDataGridxContacts.FillMethod = "FillByDepartmentID"
        userControlDataGridxContacts.FillByDepartmentIDDepartmentID = CType(GetValueFromRow("DepartmentID", "DepartmentID"), Int64)
        keyDescription &= "," & userControlDataGridxContacts.FillByDepartmentIDDepartmentID.ToString() & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = String.Concat(Resources.Select, "xContacts ", Resources.For, " ", keyDescription.Substring(1))
            Else
                Me.Text = String.Concat(Resources.Workwith, "xContacts ", Resources.For, " ", keyDescription.Substring(1))
            End If
        End If
         
    End Sub

    ''' <summary>
    ''' Same pattern as FillFillByDepartmentID, keyed on SalutationID.
    ''' </summary>
    Private Sub FillFillBySalutationID()
        Dim keyDescription As String = ""
        userControlDataGridxContacts.FillMethod = "FillBySalutationID"
        userControlDataGridxContacts.FillBySalutationIDSalutationID = CType(GetValueFromRow("SalutationID", "SalutationID"), Int64)
        keyDescription &= "," & userControlDataGridxContacts.FillBySalutationIDSalutationID.ToString() & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = String.Concat(Resources.Select, "xContacts ", Resources.For, " ", keyDescription.Substring(1))
            Else
                Me.Text = String.Concat(Resources.Workwith, "xContacts ", Resources.For, " ", keyDescription.Substring(1))
            End If
        End If
         
    End Sub

    ''' <summary>
    ''' Same pattern as FillFillByDepartmentID, keyed on CompanyID.
    ''' </summary>
    Private Sub FillFillByCompanyID()
        Dim keyDescription As String = ""
        userControlDataGridxContacts.FillMethod = "FillByCompanyID"
        userControlDataGridxContacts.FillByCompanyIDCompanyID = CType(GetValueFromRow("CompanyID", "CompanyID"), Int64)
        keyDescription &= "," & userControlDataGridxContacts.FillByCompanyIDCompanyID.ToString() & " "
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = String.Concat(Resources.Select, "xContacts ", Resources.For, " ", keyDescription.Substring(1))
            Else
                Me.Text = String.Concat(Resources.Workwith, "xContacts ", Resources.For, " ", keyDescription.Substring(1))
            End If
        End If
         
    End Sub

    ''' <summary>
    ''' Prefers the column named by the first argument and falls back to the second. Every caller
    ''' passes the same name twice, so both branches read one column. If the first column is absent,
    ''' the fallback read throws ArgumentException.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return Me.m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return Me.m_FillByRow.Item(fieldName)
        End If
    End Function

    ''' <summary>
    ''' The caption comes from the smart part description, so it reflects the current mode.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, CType(Me.smartPartInfo1.Description, String), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#Region "DataGrid Events"

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks during loading are ignored, and the default action needs both an active
        ' row and an active cell.
        If userControlDataGridxContacts.DataGrid.GridLoading Then Exit Sub
        If Not (Me.userControlDataGridxContacts.DataGrid.ActiveRow Is Nothing OrElse Me.userControlDataGridxContacts.DataGrid.ActiveCell Is Nothing) Then
            DefaultAction()
        End If
    End Sub

#End Region

#Region "Command Handlers"

    ''' <summary>
    ''' In browse mode, the default action opens the current row for update, with the same guard as
    ''' the Update command.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then m_Controller.Update(Me.CurrentDataRow)
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activating the first row raises AfterRowActivate, which passes that row to the
        ' controller.
        If Me.userControlDataGridxContacts.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridxContacts.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridxContacts.DataGrid.Rows(0).Activate()
        End If
    End Sub
#Region "Event Handlers"
    ''' <summary>
    ''' The broker delivers this on the user-interface thread, so FillData can touch grid controls
    ''' safely whichever thread published the update.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xContacts", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub
#End Region
    ''' <summary>
    ''' Paging is switched off only for this reload and then restored, so later refreshes go back to
    ''' the previous paging setting.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean
            fillByPage = Me.userControlDataGridxContacts.DataGrid.FillByPage
            Me.userControlDataGridxContacts.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridxContacts.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub

    ''' <summary>
    ''' Passes the filtering parent row, or Nothing when unfiltered, and needs no current row, so it
    ''' checks only that the work item is Active.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_Controller.Insert(Me.m_FillByRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then m_Controller.Update(Me.CurrentDataRow)
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then m_Controller.Delete(Me.CurrentDataRow)
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then m_Controller.View(Me.CurrentDataRow)
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then m_Controller.Copy(Me.CurrentDataRow)
    End Sub


    ''' <summary>
    ''' Cancelling the dialog does nothing. After a successful export the file is opened with the
    ''' shell's default program, and both Using blocks dispose the dialog and the exporter.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using filedialog As New SaveFileDialog
            filedialog.DefaultExt = "xls"
            filedialog.Filter = "Excel file (*.xls)|*.xls"
            If (filedialog.ShowDialog() = DialogResult.OK) Then
                Using UltraGridExcelExporter1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                UltraGridExcelExporter1.Export(userControlDataGridxContacts.DataGrid, filedialog.FileName)
                End Using
                System.Diagnostics.Process.Start(filedialog.FileName)
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The print document is attached on first use. This setup happens before the Active check, so
    ''' it runs even when the work item is inactive. The preview is then shown modally, owned by
    ''' this control.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(CType(Me, System.Windows.Forms.IWin32Window))
        End If
    End Sub
    ''' <summary>
    ''' The stored row may be Nothing if none is current. Setting DialogResult on the hosting form
    ''' closes it when it is shown modally, and ParentForm must be non-null here.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
#End Region

#Region "Change current row"
    ''' <summary>
    ''' With no current row the controller keeps its previous CurrentRow, not Nothing.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentDataRow Is Nothing Then
            Return
        End If
        m_Controller.CurrentRow = CurrentDataRow
    End Sub
#End Region

#Region "Validation"
    ''' <summary>
    ''' Returns True when the work item is Active and a current row exists, which is the guard for
    ''' every row-based command.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function
#End Region

#Region "Current row"
    ''' <summary>
    ''' The grid index is applied to the DataView, so it counts in view order after sorting and
    ''' filtering. For example, index 3 gives the fourth DataRowView and its underlying DataRow,
    ''' while -1 means no row.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridxContacts.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return CType(userControlDataGridxContacts.DataView(Me.userControlDataGridxContacts.DataGrid.CurrentRowIndex), DataRowView).Row
            End If
        End Get
    End Property

#End Region

End Class
End Namespace
