' Shows a read-only grid of avwPasses records inside a CompositeUI workspace, either for browsing
' (Workwith) or for picking one row (Select). The builder injects a new controller, then registers
' the grid as the work item's selected-rows provider. The host sets WorkWithMode and FillByRow
' before the control loads. At Load the grid is locked, LoadDefault may take a fixed description
' filter from the parent row, and only then is the grid filled. FillData passes the filter to the
' grid, fills it, and hands the resulting DataSet to the work item whose type matches the mode;
' the command handlers act only while that work item is active.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Namespace SmartParts
<SmartPart()> _
Public Class avwPassesUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

#Region "Private Members"
    ''' <summary>
    ''' Read at Load, in FillData and in SetSmartPartInfoInformation; it also decides which work
    ''' item type FillData casts to. Until set, it holds the enum's default value.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler, so SelectedRow stays Nothing until a selection is made.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row whose strDescription column, if present and not null, becomes a fixed filter in
    ''' LoadDefault.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    ''' <summary>
    ''' Becomes True only in LoadDefault, when the parent row supplies a description, and is never
    ''' reset; it is the only thing that makes Load fill the grid automatically.
    ''' </summary>
    Private parameterSeted As Boolean

#End Region
#Region "Methods"
    Public Sub New()
        'This call is required by the Windows Form Designer.
        MyBase.New()
        'Add any initialization after the InitializeComponent() call.
        InitializeComponent()
        ' Here we are setting the title and description of the UserControl
        ' that will be shown in the Workspace Tab.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwPassesDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwPassesDescription)
        ' The provider holds smartPartInfo1 itself, so later title changes made by
        ' SetSmartPartInfoInformation are what GetSmartPartInfo hands to the workspace.
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        ' Attached once here for the control's lifetime, unlike the double-click handler, which is
        ' chosen at Load.
        AddHandler userControlDataGridavwPasses.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()
    End Sub
    Private Sub Localize()
        label1strDescription.Text = StringResources.avwPassesstrDescriptionParameter
        ' Here we can set the text for the controls of the form
        ' that correspond to the labels that appear in the SearchParameters form.
    End Sub
    ''' <summary>
    ''' Delegates to the provider built in the constructor, which holds the single SmartPartInfo
    ''' item.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region
#Region "Commands"
    Private m_Controller As NetAdvantage.Controllers.aPassesController

    ''' <summary>
    ''' ObjectBuilder creates a fresh controller for this control and injects it through this setter
    ''' while the control is being built.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aPassesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aPassesController)
            m_Controller = Value
        End Set
    End Property
    ''' <summary>
    ''' Runs after injection, so Controller and its WorkItem are available here. Other components
    ''' can then reach the grid's selection through the work item's ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim service As UltraGridSelectedRowsProviderService(Of avwPassesDataSet)
        service = New UltraGridSelectedRowsProviderService(Of avwPassesDataSet)(Me.userControlDataGridavwPasses.DataGrid)
        Me.Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
    End Sub
#End Region

#Region "Form Constructors"
#Region "Custom Properties"
    ''' <summary>
    '''    WorkWithMode : for this form you can use Select while you are selecting elements 
    '''    of the list or Workwith while you are seeing a list of items
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            ' Setting the mode immediately retitles the tab to match it.
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    ''' <summary>
    '''    FillMethod : the method used on the Data Access Object to fill the data grid
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property
    ''' <summary>
    '''    FillByRow : the parent row used to fill the data grid , this is a Datarow
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            m_FillByRow = Value
            ' The title is recomputed here too, so it stays in step whichever property the host
            ' sets last.
            SetSmartPartInfoInformation()
        End Set
    End Property
    ''' <summary>
    '''    SelectedRow : here we store the row selected after the click on Select button
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
    Private Sub SetSmartPartInfoInformation()
        ' Any mode other than Select falls through to the Workwith title. Both titles end in "
        ' aPasses " with a trailing space, and Description copies Title, so the tab and the
        ' message box caption show the same text.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aPasses ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aPasses ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub
#End Region

    ''' <summary>
    '''  Occurs when the UserControl is Loaded.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub avwPassesUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The handlers are chosen once, at Load, so WorkWithMode must be set before the control
        ' loads. In Select mode a double click on a row selects the current
        ' row.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwPasses.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridavwPasses.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' The grid is made read-only: no delete, edit or add-new. Rows can still be filtered,
        ' grouped Outlook-style and sorted by one column at a time from the headers.
        Me.userControlDataGridavwPasses.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwPasses.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwPasses.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwPasses.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwPasses.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwPasses.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' Must run before the parameterSeted check, because LoadDefault is what may set that flag.
        LoadDefault()
        If parameterSeted Then
            ' With no fixed filter from a parent row, nothing is loaded here and the grid waits
            ' for a Refresh or FillAll command.
            userControlDataGridavwPasses.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Clears the filter box first, so without a usable parent row FillData runs with an empty
    ''' description.
    ''' </summary>
    Private Sub LoadDefault()
        ' We clear any value 
        Me.textstrDescription.Text = ""
        Dim caption As String
        If Not m_FillByRow Is Nothing Then
            caption = ""
            ' The Contains check skips parent tables that lack the column, and DBNull is skipped,
            ' so only a real value fixes the filter.
            If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not m_FillByRow("strDescription") Is DBNull.Value Then
                ' The value is converted by the column's own data type before it goes into the
                ' editor.
                FormHelperClass.SetValue(Me.textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
                parameterSeted = True
                ' The editor and its label are hidden because the value now comes from the parent
                ' row and must not be edited.
                Me.textstrDescription.Visible = False
                Me.label1strDescription.Visible = False
                ' Each value is prefixed with a comma; for a description "Gold" the caption
                ' becomes ",Gold ", and Substring(1) below turns that into "Gold ".
                caption = caption & "," & m_FillByRow("strDescription").ToString & " "
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwPasses " & Deklarit.Resources.Resources.For & " " & caption.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwPasses " & Deklarit.Resources.Resources.For & " " & caption.Substring(1)
                End If
            End If
        End If
    End Sub
#Region "Control Event Handlers"
    ''' <summary>
    ''' Lets a double-click on a row in Select mode go through the same path as the Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Reads the filter from the text box, whether typed by the user or set by LoadDefault.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            Me.userControlDataGridavwPasses.ParameterstrDescription = textstrDescription.Text
            Me.userControlDataGridavwPasses.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item's concrete type differs by mode, so the cast must follow
                ' m_WorkWithMode. Only Deklarit.Exception is caught and shown; other exceptions
                ' propagate to the caller.
                CType(Me.m_Controller.WorkItem, WorkItems.aPassesSelectionListWorkItem).DataSet = Me.userControlDataGridavwPasses.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, WorkItems.avwPassesWorkWithWorkItem).DataSet = Me.userControlDataGridavwPasses.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub
    Private Sub ShowMessage(ByVal msg As String)
        ' The caption uses Description, so messages carry the current Select or Workwith title.
        System.Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selects the whole number when a numeric editor gains focus, so typing replaces it. The
    ''' sender must be an UltraNumericEditor or the DirectCast throws.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        editor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        editor.SelectAll()
    End Sub
    ''' <summary>
    ''' The row comes from NewRow and is never added to its table, so it stays detached and only
    ''' carries the current filter value.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim table As DataTable
        Dim row As DataRow
        table = GetParameterDataTable()
        row = table.NewRow
        row("strDescription") = Me.textstrDescription.Text
        Return row
    End Function
    ''' <summary>
    ''' Shared, so callers can get the parameter schema without an instance. Its single string
    ''' column uses the same name, strDescription, that LoadDefault reads from the parent row.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        '   row 
        Dim table As DataTable
        Dim column As DataColumn
        table = New DataTable("Parameters")
        column = New DataColumn("strDescription", GetType(System.String))
        table.Columns.Add(column)
        Return table
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    '' <summary>
    ''   The data grid handles the focus  ( I only give it the focus when it has rows )
    '' </summary>
    '' <remarks>
    '' </remarks>
    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has rows; on an empty grid it does nothing.
        If Me.userControlDataGridavwPasses.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwPasses.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwPasses.DataGrid.Rows(0).Activate()
        End If
    End Sub
#End Region
#Region "Refresh "
    ''' <summary>
    ''' The signature matches a component event, so it can be wired as a handler that simply refills
    ''' with the current filter.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("FillAll")> _
    Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Turns paging off for this one fill, then restores the previous setting so later
        ' refreshes page as before.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean
            fillByPage = Me.userControlDataGridavwPasses.DataGrid.FillByPage
            Me.userControlDataGridavwPasses.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwPasses.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Refills with the current filter and keeps the current paging setting.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub
#End Region
#Region "Export"
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ' The Using block disposes the dialog; the filter and default extension restrict the
            ' save to .xls.
            Using saveFileDialog1 As New System.Windows.Forms.SaveFileDialog()
            saveFileDialog1.DefaultExt = "xls"
            saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

            ' On Cancel nothing is exported.
            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                Using ultraGridExcelExporter1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                ultraGridExcelExporter1.Export(Me.userControlDataGridavwPasses.DataGrid, saveFileDialog1.FileName)
                End Using
                ' Opens the exported file with whatever program the shell associates with it.
                System.Diagnostics.Process.Start(saveFileDialog1.FileName)
            End If
            End Using
        End If
    End Sub
#End Region

#Region "Print"
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Print")> _
    Public Sub PrintHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The preview is bound to the grid print document on first use; this happens even when the
        ' work item is inactive, but the dialog is shown only while it is active.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

#End Region
#Region "Selection"
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Select")> _
    Public Sub SelectHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Stores the current row, which is Nothing when no row is current, then sets the parent
        ' form's DialogResult to OK, which closes a modal form; the caller then reads SelectedRow.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
#End Region

#Region "Row Activation "
    Private Sub DataGrid_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CurrentDataRow Is Nothing Then
            Exit Sub
        End If
    End Sub
#End Region
#Region "Control State"

    ''' <summary>
    ''' True only when the work item is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
    End Function

#End Region
#Region "Current Row"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, so Nothing is returned instead of
            ' indexing the view.
            If Me.userControlDataGridavwPasses.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' Uses the grid's current index as a position in the control's DataView and returns
            ' the underlying DataRow.
            Return Me.userControlDataGridavwPasses.DataView(Me.userControlDataGridavwPasses.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

#End Region
End Class
End Namespace
