' Lists companies in a read-only Infragistics grid filtered by code, name, company type and two
' boolean flags, either to browse them or to pick one. The host sets WorkWithMode and FillByRow
' before the load routine runs. LoadDefault copies any preset values from FillByRow into the
' filter editors and hides them; if any were copied, the grid fills at once in paged mode.
' FillData pushes the editor values into the grid control's parameters, fills it, and stores the
' resulting DataSet on the controller's WorkItem, cast by mode. The command handlers act only
' while that WorkItem is active, and Select stores the current row in SelectedRow and closes the
' parent form with OK.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Win.Helper
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports NetAdvantage.Controllers

Imports ValtatiaGeneric

Namespace SmartParts
<SmartPart()> _
Partial Public Class vwCompaniesUserControl
    Implements ISmartPartInfoProvider, IFilteredView

#Region "Variables Definition"

    'SmartPartInfo
    Private smartPartInfo1 As SmartPartInfo

    'Form Mode
    Private m_WorkWithMode As WorkWithMode

    'Variable to store Select Row 
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Optional row of preset filter values. LoadDefault reads only its strCode, strName,
    ''' strCompanyType, blnIsActive and blnShow columns, and skips columns that are absent or hold
    ''' DBNull.
    ''' </summary>
    Private m_FillByRow As DataRow
#End Region

#Region "Class Definition (New)"

    ''' <summary>
    ''' Builds the title and description from the provider or work-with resource text plus the
    ''' localized view description. SetSmartPartInfoInformation later overwrites the title whenever
    ''' WorkWithMode or FillByRow is set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        smartPartInfo1 = New SmartPartInfo(Resources.Providerfor & " " & StringResources.vwCompaniesDescription, _
            Resources.WorkWithTitle & " " & StringResources.vwCompaniesDescription)
        ' GetSmartPartInfo delegates to this provider, which holds smartPartInfo1.
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridvwCompanies.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub

    ''' <summary>
    ''' Initializes captions
    ''' </summary>
    Private Sub Localize()
        ' ----------------------------
        ' Set labels according to language
        '-----------------------------
        label1strCode.Text = StringResources.vwCompaniesstrCodeParameter
        label1strName.Text = StringResources.vwCompaniesstrNameParameter
        label1strCompanyType.Text = StringResources.vwCompaniesstrCompanyTypeParameter
        label1blnIsActive.Text = StringResources.vwCompaniesblnIsActiveParameter
        label1blnShow.Text = StringResources.vwCompaniesblnShowParameter
    End Sub

#End Region

#Region "Implements ISmartPartInfoProvider"

    'Needed to support Localization
    Private infoProvider As SmartPartInfoProvider

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region "Find NDModule for reference"

    ' Local Reference to Controller
    ' Microsoft.Practices.ObjectBuilder.CreateNewAttribute instruct the Cab to create a new xCompaniesController instance 
    ' if this is the first time that this SmartPart is loaded in the referenced WorkItem

    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As xCompaniesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As xCompaniesController)
            ' Assigned by builder injection. FillData, the command handlers and InValidState
            ' dereference m_Controller.WorkItem with no Nothing check, so they rely on this having
            ' run first.
            m_Controller = Value
        End Set
    End Property

    'Add Selected Row Provider Service
    ' An OnBuiltUp Strategy will call the next method before <Initialize>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        ' Registers a selected-rows provider over this grid in the controller's WorkItem services,
        ' so anything resolving ISelectedRowsProviderService there reads this grid's selection. It
        ' needs Controller to be injected before this OnBuiltUp call.
        Dim service As New UltraGridSelectedRowsProviderService(Of vwCompaniesDataSet)(Me.userControlDataGridvwCompanies.DataGrid)
        'Add the Service to the WorkItem Services 
        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
    End Sub
#End Region

#Region "Filter Definition"

    Private m_Controller As xCompaniesController
    ''' <summary>
    ''' True once LoadDefault has copied at least one preset value; the load routine then fills the
    ''' grid immediately instead of waiting for a command.
    ''' </summary>
    Private parameterSeted As Boolean

    ' WorkWithMode Parameter Definition
    WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            Me.m_WorkWithMode = Value
            ' Re-titles the info so the title shows Select or Work with for the new mode.
            SetSmartPartInfoInformation()
        End Set
    End Property

    ' FillMethod Parameter Definition
    WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            Me.m_FillByMethod = Value
        End Set
    End Property

    ' FillByRow Parameter Definition
    WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            Me.m_FillByRow = Value
            ' The title depends only on the mode, so this repeated call keeps it current whichever
            ' setter the host calls last.
            SetSmartPartInfoInformation()
        End Set
    End Property

    ' Selected Row Definition
    ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            ' Stays Nothing until SelectHandler runs while the WorkItem is active; the host reads
            ' it after the form returns OK.
            Return m_RowSelected
        End Get
    End Property

    ' Sets SmartPartInfo information Dynamically 
    Private Sub SetSmartPartInfoInformation()

        ' For example the title becomes the Select resource text followed by " xCompanies ".
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xCompanies ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xCompanies ", Resources.Workwith)
        End If

        ' ShowMessage uses this description as its message box caption.
        smartPartInfo1.Description = smartPartInfo1.Title

    End Sub

#End Region

    ''' <summary>
    ''' The mode must be set before this runs because it decides which double-click handler gets
    ''' attached; changing the mode afterwards does not rewire the handler.
    ''' </summary>
    Private Sub vwCompaniesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        'Add Handlers According with the WorkWithMode
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode a double-click on a row picks the current row and closes
            ' the host dialog. Otherwise double-clicks go to DataGrid_DoubleClickRow.
            AddHandler Me.userControlDataGridvwCompanies.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            ' DataGrid_DoubleClickRow has an empty body, so in work-with mode a double-click has
            ' no effect.
            AddHandler userControlDataGridvwCompanies.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' ----------------------------
        ' Sets UltraGrid PROPERTIES
        '-----------------------------

        ' Read-only grid
        ' --------------------------
        Me.userControlDataGridvwCompanies.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridvwCompanies.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        ' Together with AllowDelete and AllowUpdate above, this keeps users from changing,
        ' removing or adding rows through the grid.
        Me.userControlDataGridvwCompanies.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No

        ' Allow filtering
        ' --------------------------
        Me.userControlDataGridvwCompanies.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        ' OutlookGroupBy shows the group-by box, so users can group rows by dragging column
        ' headers into it.
        Me.userControlDataGridvwCompanies.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

        'Sorts by a single column when clicking on a column header
        '----------------------------------------------------------------
        Me.userControlDataGridvwCompanies.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        'Load the values passed by parameters (if any)
        Me.LoadDefault()

        'Reload the grid in form load
        If parameterSeted Then

            ' The automatic first load is paged; FillAll turns paging off only for the duration of
            ' its own fill.
            Me.userControlDataGridvwCompanies.DataGrid.FillByPage = True
            Me.FillData()

        End If

    End Sub

    ''' <summary>
    ''' Resets the three text filters but not the two checkboxes. Each preset column with a non-null
    ''' value is set through FormHelperClass.SetValue using that column's DataType, and its editor
    ''' and label are hidden so the fixed filter can't be edited. The value is also appended to s as
    ''' ",value ".
    ''' </summary>
    Private Sub LoadDefault()
        ' Set the textstrCode Default Value
        Me.textstrCode.Text = ""
        ' Set the textstrName Default Value
        Me.textstrName.Text = ""
        ' Set the textstrCompanyType Default Value
        Me.textstrCompanyType.Text = ""

        If Not Me.m_FillByRow Is Nothing Then
            ' Example: presets strCode "A1" and blnShow True give s = ",A1 ,True ", and
            ' Substring(1) later drops the leading comma to give "A1 ,True ".
            Dim s As String = ""

            If Me.m_FillByRow.Table.Columns.Contains("strCode") AndAlso Not Me.m_FillByRow.Item("strCode") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrCode, Me.m_FillByRow.Item("strCode").ToString, Me.m_FillByRow.Table.Columns("strCode").DataType)
                parameterSeted = True
                Me.textstrCode.Visible = False
                Me.label1strCode.Visible = False
                s &= "," & Me.m_FillByRow.Item("strCode").ToString & " "
            End If

            If Me.m_FillByRow.Table.Columns.Contains("strName") AndAlso Not Me.m_FillByRow.Item("strName") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrName, Me.m_FillByRow.Item("strName").ToString, Me.m_FillByRow.Table.Columns("strName").DataType)
                parameterSeted = True
                Me.textstrName.Visible = False
                Me.label1strName.Visible = False
                s &= "," & Me.m_FillByRow.Item("strName").ToString & " "
            End If

            If Me.m_FillByRow.Table.Columns.Contains("strCompanyType") AndAlso Not Me.m_FillByRow.Item("strCompanyType") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrCompanyType, Me.m_FillByRow.Item("strCompanyType").ToString, Me.m_FillByRow.Table.Columns("strCompanyType").DataType)
                parameterSeted = True
                Me.textstrCompanyType.Visible = False
                Me.label1strCompanyType.Visible = False
                s &= "," & Me.m_FillByRow.Item("strCompanyType").ToString & " "
            End If

            If Me.m_FillByRow.Table.Columns.Contains("blnIsActive") AndAlso Not Me.m_FillByRow.Item("blnIsActive") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.checkblnIsActive, Me.m_FillByRow.Item("blnIsActive").ToString, Me.m_FillByRow.Table.Columns("blnIsActive").DataType)
                parameterSeted = True
                Me.checkblnIsActive.Visible = False
                Me.label1blnIsActive.Visible = False
                s &= "," & Me.m_FillByRow.Item("blnIsActive").ToString & " "
            End If

            If Me.m_FillByRow.Table.Columns.Contains("blnShow") AndAlso Not Me.m_FillByRow.Item("blnShow") Is System.DBNull.Value Then
                FormHelperClass.SetValue(Me.checkblnShow, Me.m_FillByRow.Item("blnShow").ToString, Me.m_FillByRow.Table.Columns("blnShow").DataType)
                parameterSeted = True
                Me.checkblnShow.Visible = False
                Me.label1blnShow.Visible = False
                s &= "," & Me.m_FillByRow.Item("blnShow").ToString & " "
            End If

            ' s is non-empty whenever parameterSeted is true here, so Substring(1) has a character
            ' to skip.
            If parameterSeted Then

                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' Produces, for example, the Select text, "vwCompanies ", the For text, a
                    ' space and "A1 ,True ". No space is inserted between the resource text and
                    ' "vwCompanies".
                    Me.Text = Resources.Select & "vwCompanies " & Resources.For & " " & s.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "vwCompanies " & Resources.For & " " & s.Substring(1)
                End If

            End If

        End If

    End Sub

    ' Implements Datagrid Select_Click handler
    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Select Dataview current row and fire SelectCommand
        Me.SelectHandler(sender, e)
    End Sub

#Region "Fill Funcionality"

    ' Datagrid Filler
    Public Overridable Sub FillData() Implements IFilteredView.FillData

        ' Only Deklarit.Exception is caught and shown; any other exception, including a failed
        ' cast below, propagates to the caller.
        Try

            ' Sets Filter Values
            Me.userControlDataGridvwCompanies.ParameterstrCode = Me.textstrCode.Text
            Me.userControlDataGridvwCompanies.ParameterstrName = Me.textstrName.Text
            Me.userControlDataGridvwCompanies.ParameterstrCompanyType = Me.textstrCompanyType.Text
            ' Both boolean filters always pass a value, so an unchecked box sends False.
            Me.userControlDataGridvwCompanies.ParameterblnIsActive = Me.checkblnIsActive.Checked
            Me.userControlDataGridvwCompanies.ParameterblnShow = Me.checkblnShow.Checked

            ' Fill Grid
            userControlDataGridvwCompanies.Fill()

            ' The WorkItem's concrete type differs by mode, so the DirectCast throws
            ' InvalidCastException if the mode and the WorkItem type disagree.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.xCompaniesSelectionListWorkItem).DataSet = Me.userControlDataGridvwCompanies.DataView.Table.DataSet
            Else
                DirectCast(m_Controller.WorkItem, NetAdvantage.WorkItems.vwCompaniesWorkWithWorkItem).DataSet = Me.userControlDataGridvwCompanies.DataView.Table.DataSet
            End If

        Catch e As Deklarit.Exception
            ShowMessage(e.Message)
        End Try

    End Sub

    ' Shows dialog message
    Private Sub ShowMessage(ByVal msg As String)
        ' Shows an information box with an OK button, captioned with the title text.
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

    ' Numeric Editor Enter Event
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting all text on entry lets typing replace the whole value. The DirectCast throws
        ' if this handler is attached to any control other than an UltraNumericEditor.
        Dim numEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numEditor.SelectAll()
    End Sub

    ' Get ParameterRow
    Private Function GetParameterRow() As DataRow
        ' Builds a detached row from the schema below and fills it with the current filter values.
        ' Its column names match the ones LoadDefault looks for, so the row can be passed back as
        ' FillByRow.
        Dim dt As DataTable = GetParameterDataTable()
        Dim row As DataRow = dt.NewRow
        row("strCode") = Me.textstrCode.Text
        row("strName") = Me.textstrName.Text
        row("strCompanyType") = Me.textstrCompanyType.Text
        row("blnIsActive") = Me.checkblnIsActive.Checked
        row("blnShow") = Me.checkblnShow.Checked

        Return row
    End Function

    ' Define a Parameter Datatable inside the SmartPart
    Public Shared Function GetParameterDataTable() As DataTable
        ' Shared, so a host can build a FillByRow row without an instance. Each call returns a new
        ' table with three String columns and two Boolean columns.
        Dim dt As New DataTable("Parameters")
        Dim col As DataColumn
        col = New DataColumn("strCode", GetType(String))
        dt.Columns.Add(col)
        col = New DataColumn("strName", GetType(String))
        dt.Columns.Add(col)
        col = New DataColumn("strCompanyType", GetType(String))
        dt.Columns.Add(col)
        col = New DataColumn("blnIsActive", GetType(Boolean))
        dt.Columns.Add(col)
        col = New DataColumn("blnShow", GetType(Boolean))
        dt.Columns.Add(col)

        Return dt
    End Function


#Region "Handlers"

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    ''' <summary>
    ''' The count check avoids indexing an empty row collection. When rows exist, the first one
    ''' becomes active.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        'This code allways checks to see if the grid contains any 
        'rows and sets the first row as the active row.
        If Me.userControlDataGridvwCompanies.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwCompanies.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridvwCompanies.DataGrid.Rows(0).Activate()
        End If

    End Sub

    ''' <summary>
    ''' Its signature fits a component event, so it can be subscribed to refill the grid with the
    ''' current filters when another component signals a change.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#End Region

#Region "Command Handlers Section"

    'Fill All Command Handler
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)

        ' Does nothing unless the WorkItem is active, the same as the other command handlers.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' Saves the paging flag so the unpaged fill below does not change how later Refresh
            ' commands page.
            Dim f As Boolean = Me.userControlDataGridvwCompanies.DataGrid.FillByPage
            Me.userControlDataGridvwCompanies.DataGrid.FillByPage = False

            FillData()

            ' Restored only when FillData returns normally.
            Me.userControlDataGridvwCompanies.DataGrid.FillByPage = f

        End If

    End Sub

    'Refresh Command Handler
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            FillData()

        End If

    End Sub

    ' CommandHandler to handle the ExportExcelCommand
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' The Using block disposes the dialog even if the export throws.
            Using sfd As SaveFileDialog = New SaveFileDialog
            sfd.DefaultExt = "xls"
            sfd.Filter = "Excel file (*.xls)|*.xls"
            If sfd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Using excelExporter As New UltraGridExcelExporter
                excelExporter.Export(Me.userControlDataGridvwCompanies.DataGrid, sfd.FileName)
                End Using
                ' Opens the exported file through the shell with whatever program is registered
                ' for its extension.
                System.Diagnostics.Process.Start(sfd.FileName)
            End If
            End Using

        End If

    End Sub

    ' CommandHandler to handle the PrintCommand
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The first call binds the preview dialog to the grid print document, and later calls
        ' reuse that binding. The binding happens even when the WorkItem is inactive.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    'Selects Current Row on DataView
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' The row stored may be Nothing when the grid has no current row, and the host then reads
        ' Nothing from SelectedRow.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            'Selects Current Row 
            m_RowSelected = CurrentDataRow

            ' Setting DialogResult on a form shown modally closes it and returns OK to the caller.
            CType(Me.ParentForm, Form).DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

#End Region

#Region "Event Handlers Section (Non-Command Handlers)"

    'Datagrid Event Handlers
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        ' Evaluates if is a valid state
        If Not Me.CurrentDataRow Is Nothing Then
        End If
    End Sub

    ' Returns if a valid state is reached 
    Private Function InValidState() As Boolean
        ' Returns True when the WorkItem is active and a row is current.
        Return (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
    End Function

#End Region

#Region "CurrentDataRow"

    'Gets the Current DataRowItem Selected in the DataGrid
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means there is no current row. Any other value indexes the DataView
            ' directly, which assumes the grid's row order matches the view's.
            If Me.userControlDataGridvwCompanies.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridvwCompanies.DataView(Me.userControlDataGridvwCompanies.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

End Class
End Namespace
