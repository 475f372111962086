' A smart part that shows order records in a read-only grid and either lets the user pick one row
' (Select mode) or just browse them. The host sets WorkWithMode and FillByRow before the control
' loads. On load, LoadDefault copies any strNumber and strDescription values from FillByRow into
' hidden filter boxes, and if any were found, FillData runs a paged fill with them. FillData
' passes the filter text to the grid control and stores the filled DataSet on the controller's
' work item. The command handlers act only while that work item is active, and SelectHandler
' stores the current row for SelectedRow before setting the parent form's DialogResult.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI.Services
Imports BeltaTixWorkItem
Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.CompositeUI.TraceEntry
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Attributes
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Deklarit.Resources

Namespace SmartParts
    <SmartPart()> Public Class avwOrderGetIDUserControl
        Implements ISmartPartInfoProvider, IFilteredView

        ''' <summary>
        ''' Holds the title and description the workspace shows for this part;
        ''' SetSmartPartInfoInformation rewrites both, and ShowMessage uses Description as the
        ''' message box caption.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo

        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler, so SelectedRow returns Nothing until a row has been selected
        ''' through that handler.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Optional row whose strNumber and strDescription columns fix the filter; LoadDefault
        ''' reads it during load, so it must be assigned before the control loads.
        ''' </summary>
        Private m_FillByRow As DataRow

        'Controller 
        Private infoProvider As SmartPartInfoProvider

        ''' <summary>
        ''' Becomes True in LoadDefault once any filter column in FillByRow holds a non-null value,
        ''' and is never reset to False; while True, the load handler fills the grid automatically.
        ''' </summary>
        Private parameterSeted As Boolean


        ''' <summary>
        ''' Builds the localized SmartPartInfo and registers it with the provider, so that
        ''' GetSmartPartInfo can return it. m_Controller is not used here because it is injected
        ''' through the Controller property after construction.
        ''' </summary>
        Public Sub New()

            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
            smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwOrderGetIDDescription, _
              Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwOrderGetIDDescription)
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)

            ' Register the events
            AddHandler userControlDataGridavwOrderGetID.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            Localize()
        End Sub

        Private Sub Localize()
            label1strNumber.Text = StringResources.avwOrderGetIDstrNumberParameter
            label1strDescription.Text = StringResources.avwOrderGetIDstrDescriptionParameter
        End Sub

        ''' <summary>
        ''' Delegates to the provider, which answers from the single SmartPartInfo added in the
        ''' constructor.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#Region "Controller Property Set/Get - Should be always aOrdersController"

        Private m_Controller As aOrdersController

        ''' <summary>
        ''' CreateNew makes ObjectBuilder create a new aOrdersController and assign it when the
        ''' control is built up, so m_Controller is Nothing until then.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As aOrdersController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aOrdersController)
                m_Controller = Value
            End Set
        End Property

        ' Creates the UltraGridSelectedRowsProviderService
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            ' Runs after build-up, when Controller is already set. It registers a service over
            ' this grid in the controller's work item under ISelectedRowsProviderService, so other
            ' parts of that work item can read the grid's selected rows.
            Dim ultraGridSelectedRowsProviderService As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwOrderGetIDDataSet)
            ultraGridSelectedRowsProviderService = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwOrderGetIDDataSet)(userControlDataGridavwOrderGetID.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), ultraGridSelectedRowsProviderService)

        End Sub

#End Region

#Region "Work With Mode"
        ''' <summary>
        ''' The mode also decides which double-click handler the load handler attaches and which
        ''' work item type FillData casts to, so it must be set before load and before the first
        ''' fill.
        ''' </summary>
        WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Also refreshes the title, although SetSmartPartInfoInformation reads only the mode.
        ''' </summary>
        WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' The title is the Select or Workwith resource text followed by " aOrders ". Description
        ''' is kept equal to it, so message boxes carry the same caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aOrders ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aOrders ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub avwOrderGetIDUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' DoubleClickRow is a row event, so only a double-click on a row reaches
            ' SelectHandler, which takes the row current at that moment.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridavwOrderGetID.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridavwOrderGetID.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' Makes the grid read-only (no delete, edit or add-new) while still allowing row
            ' filtering, Outlook-style grouping by column and single-column sorting on header
            ' click.
            userControlDataGridavwOrderGetID.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwOrderGetID.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwOrderGetID.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridavwOrderGetID.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridavwOrderGetID.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwOrderGetID.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' FILL GRID
            LoadDefault()
            ' The grid is filled on load only when FillByRow supplied a value; the fill is paged.
            ' Otherwise nothing is loaded here, and the user starts the fill with FillAll or
            ' Refresh.
            If parameterSeted Then
                userControlDataGridavwOrderGetID.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub

        ''' <summary>
        ''' Clears both filter boxes, then handles each column that FillByRow has and that is not
        ''' DBNull. It puts the value in the box, hides the box and its label so the fixed filter
        ''' can't be edited, and appends ",value " to Parameteres for the caption.
        ''' </summary>
        Private Sub LoadDefault()

            textstrNumber.Text = ""
            textstrDescription.Text = ""
            If Not IsNothing(m_FillByRow) Then
                Dim Parameteres As String = ""

                ' Contains is checked first, and AndAlso short-circuits, so a row from a table
                ' without this column is never indexed by it. Only DBNull counts as absent: an
                ' empty string still sets parameterSeted and hides the box.
                If m_FillByRow.Table.Columns.Contains("strNumber") AndAlso Not (m_FillByRow("strNumber") Is DBNull.Value) Then
                    FormHelperClass.SetValue(textstrNumber, m_FillByRow("strNumber").ToString, m_FillByRow.Table.Columns("strNumber").DataType)
                    parameterSeted = True
                    textstrNumber.Visible = False
                    label1strNumber.Visible = False
                    Parameteres &= "," & m_FillByRow("strNumber").ToString & " "
                End If
                If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not (m_FillByRow("strDescription") Is DBNull.Value) Then
                    FormHelperClass.SetValue(textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
                    parameterSeted = True
                    textstrDescription.Visible = False
                    label1strDescription.Visible = False
                    Parameteres &= "," & m_FillByRow("strDescription").ToString & " "
                End If
                ' Substring(1) drops the leading comma. For example, strNumber "A1" with a null
                ' strDescription gives ",A1 " and then "A1 "; with both set, ",A1 ,X " becomes "A1
                ' ,X ".
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & "avwOrderGetID " & Deklarit.Resources.Resources.For & " " & Parameteres.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "avwOrderGetID " & Deklarit.Resources.Resources.For & " " & Parameteres.Substring(1)
                    End If
                End If
            End If
        End Sub

        ' necessary method to do in order to pass through more than one double click
        Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Adapts the grid's DoubleClickRow signature to SelectHandler.
            SelectHandler(sender, e)
        End Sub

#End Region

#Region "Fill the DataGrid allowing to filtter with not more than 1 connection"

        ''' <summary>
        ''' If there's no parameters, the datagrid is filled with all data, else data is filtered with parameters
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            ' The filter boxes are read on every call, so values fixed from FillByRow (now hidden)
            ' keep applying on each refresh. In Select mode the work item must be an
            ' aOrdersSelectionListWorkItem, otherwise an avwOrderGetIDWorkWithWorkItem. The wrong
            ' type raises InvalidCastException, which this Catch does not handle.
            Try
                userControlDataGridavwOrderGetID.ParameterstrNumber = textstrNumber.Text
                userControlDataGridavwOrderGetID.ParameterstrDescription = textstrDescription.Text
                userControlDataGridavwOrderGetID.Fill()
                ' Update the WorkItem References  
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    CType(m_Controller.WorkItem, aOrdersSelectionListWorkItem).DataSet = userControlDataGridavwOrderGetID.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, avwOrderGetIDWorkWithWorkItem).DataSet = userControlDataGridavwOrderGetID.DataView.Table.DataSet
                End If
            Catch dex As Deklarit.Exception
                ' Only Deklarit.Exception is shown to the user, in an information box; any other
                ' exception propagates to the caller.
                ShowMessage(dex.Message)
            End Try

        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

#End Region

#Region "Select all NumericEditor Text When enters in"

        ''' <summary>
        ''' Selects the whole value when a numeric editor gets focus, so typing replaces it; sender
        ''' must be an UltraNumericEditor or CType throws.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            editor.SelectAll()
        End Sub

#End Region

#Region "Manage the Parameters Row when filter is aplied"

        ''' <summary>
        ''' Returns a detached row (NewRow does not add it to the table) with the current filter
        ''' text. An empty box yields "" rather than DBNull.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dt As DataTable = GetParameterDataTable()
            GetParameterRow = dt.NewRow
            GetParameterRow("strNumber") = textstrNumber.Text
            GetParameterRow("strDescription") = textstrDescription.Text
        End Function

        ''' <summary>
        ''' Shared, so callers can build a table with the same column names LoadDefault looks for,
        ''' without needing an instance.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim dt As DataTable
            Dim c As DataColumn
            dt = New DataTable("Parameters")
            c = New DataColumn("strNumber", GetType(System.String))
            dt.Columns.Add(c)
            c = New DataColumn("strDescription", GetType(System.String))
            dt.Columns.Add(c)
            Return dt
        End Function


#End Region

#Region " Datagrid VB.NET events OnClientDoubleClick "

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
            ' Put Your Code Here that needs to be executed when Row clicks.
        End Sub

#End Region

#Region " Sets the focus to datagrid "

        Private Sub DataGrid_SetFocus()
            ' Activates the first row when the grid has any rows; AndAlso keeps Rows(0) from being
            ' read on an empty grid.
            If userControlDataGridavwOrderGetID.DataGrid.Rows.Count > 0 AndAlso _
               Not userControlDataGridavwOrderGetID.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridavwOrderGetID.DataGrid.Rows(0).Activate()
            End If
        End Sub

#End Region

        ''' <summary>
        ''' Refills with the current filters; unlike the command handlers, it does not check the
        ''' work item status.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

#Region " Command Line Event For Fill the Grid"

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Turns paging off only for this fill so every row loads, then restores the previous
            ' FillByPage value. For example, after a paged auto-load it goes True, then False
            ' during the fill, then True again.
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Dim _fillPage As Boolean = userControlDataGridavwOrderGetID.DataGrid.FillByPage
                userControlDataGridavwOrderGetID.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwOrderGetID.DataGrid.FillByPage = _fillPage
            End If
        End Sub


#End Region

#Region " Command Line Event For Refresh the Grid"

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Refills with the current filters and keeps whatever FillByPage setting is in effect.
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub
#End Region

#Region " Command Line Event For Export to Excel"

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' The dialog and exporter are disposed by Using. The saved file is then opened
                ' with the program the shell associates with .xls; if the export throws, that step
                ' is not reached.
                Using sf As New SaveFileDialog()
                sf.DefaultExt = "xls"
                sf.Filter = "Excel file (*.xls)|*.xls"
                If (sf.ShowDialog = DialogResult.OK) Then
                    Using exporter As New UltraGridExcelExporter()
                    exporter.Export(userControlDataGridavwOrderGetID.DataGrid, sf.FileName)
                    End Using
                    System.Diagnostics.Process.Start(sf.FileName)
                End If
                End Using
            End If
        End Sub

#End Region

#Region " Command Line Event For Print."
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The print document and dialog settings are assigned only on the first call, and
            ' later calls reuse them. This setup runs even when the work item is inactive; only
            ' showing the preview is gated.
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
#End Region

#Region " Command Line Event For Select."
        ''' <summary>
        ''' Closes the form and keeps the selected row.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' CurrentDataRow may be Nothing when no row is current, so SelectedRow can be Nothing
            ' even with an OK result. ParentForm must exist, or setting DialogResult throws.
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub
#End Region

#Region " Properties state refresh "

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Put Your Code Here to change the state on Uncommand or CommandRefresh Events.
            Dim _currentDataRow As DataRow
            ' Reads the row that became current on each activation; the check below takes no
            ' action on it.
            _currentDataRow = CurrentDataRow()
            If Not _currentDataRow Is Nothing Then
            End If
        End Sub

#Region "  Command RowItem is Valid State "
        ' Verify if the DataGrid contains a Valid Row to work with
        Private Function InValidState() As Boolean
            ' Returns True only when the work item is active and a current row exists. For
            ' example, active with a row gives Not (False OrElse False), which is True.
            Return Not (m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active OrElse CurrentDataRow Is Nothing)
        End Function
#End Region

#Region " Get CurrenDataRow Property "
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' -1 means the grid has no current row. Any other index is used as a position in
                ' the DataView, and the DataRow behind that view row is returned.
                If userControlDataGridavwOrderGetID.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridavwOrderGetID.DataView(userControlDataGridavwOrderGetID.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

#End Region

    End Class
End Namespace
