' Provides a list screen for aTests records inside the composite UI framework. It wraps
' aTestsUserDataGrid, sends its local commands (refresh, insert, edit, delete, export, print,
' select) to an aTestsWorkWithController, and reloads when an aTests update event is published.
' The builder creates the controller and then runs AddSelectedRowProviderService. The host sets
' the mode, fill method and filter row through IFilteredView before Load. Load then uses the mode
' to pick the double-click action, makes the grid read-only and calls FillData. FillData runs the
' chosen query and hands the loaded DataSet to the work item. In Select mode, picking a row
' records it in SelectedRow and sets the parent form's result to OK.
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Namespace SmartParts

<SmartPartAttribute()> _
Public Class aTestsWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements IFilteredView
    Implements ISmartPartInfoProvider

#Region " Component designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Title and description start from the same formatted resource text.
        ' SetSmartPartInfoInformation replaces both once a mode or filter row is assigned.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo _
        (String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aTestsDescription), _
         String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aTestsDescription))

        ' The provider holds this single info item, and GetSmartPartInfo answers from it.
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        ' Subscribed here, before Load and the first fill, so row activations are forwarded to the
        ' controller's CurrentRow.
        AddHandler Me.userControlDataGridaTests.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "Local Commands"

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As _
       Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements _
       Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    ''' <summary>
    ''' CreateNew makes the builder inject a fresh controller instance for this view.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aTestsWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aTestsWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so Controller and its WorkItem are available here. This
    ''' registers the inner grid as the work item's ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim service As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aTestsDataSet)(Me.userControlDataGridaTests.DataGrid)
        Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
    End Sub

#Region "Interface IFilteredView"

    ''' <summary>
    ''' Setting the mode refreshes the title right away, since the title wording depends on it.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Stored only. FillData reads it on the next fill, so a change has no effect until then.
    ''' </summary>
    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' The parent row that supplies the filter key. It is also passed to Insert. It must be set
    ''' whenever FillMethod is "FillByTestTypeID", because GetValueFromRow reads from it.
    ''' </summary>
    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Set only by SelectHandler, and Nothing until a row is picked.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As System.Data.DataRow

    Private m_Controller As aTestsWorkWithController

    ''' <summary>
    ''' An empty string falls to Case Else in FillData, which gives the unfiltered "Fill" query.
    ''' </summary>
    Private m_FillByMethod As String = ""
    Private m_FillByRow As System.Data.DataRow


    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    ''' <summary>
    ''' Builds "&lt;Select or Workwith resource&gt; aTests " from the mode. Description copies it,
    ''' so message box captions match the title.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aTests ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aTests ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub aTestsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The double-click action is bound once, here. Changing WorkWithMode after Load does not
        ' rebind it.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridaTests.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridaTests.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Editing in the grid is switched off so that changes go through the controller's
        ' commands. Row filtering and single-column sorting stay available.
        Me.userControlDataGridaTests.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridaTests.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridaTests.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridaTests.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridaTests.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' First fill, using the IFilteredView values the host set before Load.
        FillData()

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#Region "Handlers"

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try

            ' Any FillMethod other than "FillByTestTypeID", including the empty default, loads
            ' everything with "Fill".
            Select Case m_FillByMethod
                Case "FillByTestTypeID"
                    FillFillByTestTypeID()
                Case Else
                    userControlDataGridaTests.FillMethod = "Fill"
            End Select
            userControlDataGridaTests.Fill()
            ' The work item is cast by mode: Select expects aTestsSelectionListWorkItem, and any
            ' other mode expects aTestsWorkWithWorkItem. A work item of another type throws
            ' InvalidCastException, which this Catch does not handle.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

                CType(Me.m_Controller.WorkItem, WorkItems.aTestsSelectionListWorkItem).DataSet = _
                    userControlDataGridaTests.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, WorkItems.aTestsWorkWithWorkItem).DataSet = _
                    userControlDataGridaTests.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            Me.ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the filtered query from FillByRow and may caption the control with the key. For
    ''' TestTypeID 5, strText becomes ",5 ", and Substring(1) drops the leading comma to give "5 ".
    ''' </summary>
    Private Sub FillFillByTestTypeID()
        Dim strText As String = ""
        userControlDataGridaTests.FillMethod = "FillByTestTypeID"
        ' The CType to Long fails if the row holds DBNull or a value that cannot convert.
        userControlDataGridaTests.FillByTestTypeIDTestTypeID = CType(GetValueFromRow("TestTypeID", "TestTypeID"), Long)
        strText = strText + "," + Me.userControlDataGridaTests.FillByTestTypeIDTestTypeID.ToString + " "
        ' The caption is written only when FormHelperClass finds no description for the filter
        ' row.
        If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = String.Concat(Deklarit.Resources.Resources.Select, "aTests ", Deklarit.Resources.Resources.For, " ", strText.Substring(1))
            Else
                Me.Text = String.Concat(Deklarit.Resources.Resources.Workwith, "aTests ", Deklarit.Resources.Resources.For, " ", _
                strText.Substring(1))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the supertype column if the row's table has it, and the plain field name otherwise.
    ''' Here both arguments are "TestTypeID", so the same column is read either way. If neither name
    ''' exists, Item throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Used outside Select mode. Double-clicks are ignored while the grid is loading, and both an
    ''' active row and an active cell are required before the default action runs.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If userControlDataGridaTests.DataGrid.GridLoading Then
            Exit Sub
        End If
        If Me.userControlDataGridaTests.DataGrid.ActiveRow IsNot Nothing AndAlso _
           Me.userControlDataGridaTests.DataGrid.ActiveCell IsNot Nothing Then
            DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' The default action is editing the current row through the controller, guarded the same way
    ''' as UpdateHandler.
    ''' </summary>
    Private Sub DefaultAction()
        If Me.InValidState Then
            Me.m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has at least one.
        If Me.userControlDataGridaTests.DataGrid.Rows.Count > 0 AndAlso Me.userControlDataGridaTests.DataGrid.Rows(0) IsNot Nothing Then
            Me.userControlDataGridaTests.DataGrid.Rows(0).Activate()
        End If
    End Sub

#End Region

#Region "EventBroker"

    ''' <summary>
    ''' Delivered on the UI thread so FillData can touch the grid. Each published aTests update
    ''' reloads with the current filter.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aTests", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        Me.FillData()
    End Sub

#End Region

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' Paging is switched off for this single fill so every row loads, then the previous
        ' setting is put back.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim tmpFillByPage As Boolean
            tmpFillByPage = Me.userControlDataGridaTests.DataGrid.FillByPage
            Me.userControlDataGridaTests.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridaTests.DataGrid.FillByPage = tmpFillByPage
        End If

    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub

    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes FillByRow, which is Nothing when the view is unfiltered.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.m_Controller.Insert(Me.m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' InValidState requires an active work item and a current row, so these commands do
        ' nothing on an empty grid.
        If Me.InValidState Then
            Me.m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            Me.m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            Me.m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            Me.m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' On OK, the grid is exported to the chosen .xls path. The exporter is disposed, and
            ' the file is then opened with its associated program through Process.Start.
            Using sfd As New SaveFileDialog
            sfd.DefaultExt = "xls"
            sfd.Filter = "Excel file (*.xls)|*.xls"
            If sfd.ShowDialog = DialogResult.OK Then
                Using ultraGridExcelExporter1 As New UltraGridExcelExporter
                ultraGridExcelExporter1.Export(Me.userControlDataGridaTests.DataGrid, sfd.FileName)
                End Using
                System.Diagnostics.Process.Start(sfd.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview is wired to the grid print document on first use. Later calls reuse that
        ' setup.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        ' The setup above runs even when the work item is inactive, but the preview is shown only
        ' when it is active.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' If no row is current, m_RowSelected becomes Nothing and the result is still set to
            ' OK.
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on a modal form closes it, which returns control to whoever
            ' opened the selection list.
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Keeps the controller's CurrentRow in step with the grid. Activations that leave no
        ' current row leave the previous value in place.
        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If userControlDataGridaTests.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The current index is mapped through the wrapped control's DataView, as in
                ' aTestsUserDataGrid.CurrentDataRow.
                Return userControlDataGridaTests.DataView(userControlDataGridaTests.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class


End Namespace
