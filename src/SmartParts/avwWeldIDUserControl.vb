Option Explicit On 
Option Strict On

Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Resources
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports ValtatiaGeneric
Imports DeKlarit.Win.Helper

Namespace SmartParts
    Public Class avwWeldIDUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView

#Region "Members"

        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As System.Data.DataRow
        Private m_FillByMethod As String = ""
        Private m_FillByRow As System.Data.DataRow

        ''' <summary>
        ''' Provides smart part information.
        ''' </summary>
        Private infoProvider As SmartPartInfoProvider

        Private m_Controller As Controllers.aWeldsController
        Private parameterSeted As Boolean
#End Region

#Region "Constructors"

        Public Sub New()


            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' This title and description hold only until WorkWithMode or FillByRow is set; both
            ' setters rebuild them through SetSmartPartInfoInformation.
            smartPartInfo1 = New SmartPartInfo(Resources.Providerfor + " " + StringResources.avwWeldIDDescription, Resources.WorkWithTitle + " " + StringResources.avwWeldIDDescription)
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            AddHandler Me.userControlDataGridavwWeldID.DataGrid.AfterRowActivate, _
                AddressOf DataGrid_AfterRowActivate

            ' Runs after InitializeComponent so the localized captions replace the texts set by
            ' the designer.
            Localize()
        End Sub

#End Region

#Region " Procedures "


        ''' <summary>
        '''   Translates the UI.
        ''' </summary>
        Private Sub Localize()
            label1lngSpoolID.Text = StringResources.avwWeldIDlngSpoolIDParameter
            label1strWeldNumber.Text = StringResources.avwWeldIDstrWeldNumberParameter

        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo _
            Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        '''   The controller is injected into work item with the ObjectBuilder
        '''   attribute.
        ''' </summary>
        ''' <value>A <see cref="aWeldsController">aWelds
        '''   controller.</see>
        ''' </value>
        <CreateNew()> _
        Public Property Controller() As Controllers.aWeldsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.aWeldsController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        '''   Injects the <see cref="ISelectedRowsProviderService" /> into
        '''   Controller's Items collection to notify children of any change.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()


            ' Relies on Controller already being injected, because the service goes into the
            ' controller's work item. Children find it there under the
            ' ISelectedRowsProviderService key.
            Dim selectedRowsProviderService As UltraGridSelectedRowsProviderService(Of avwWeldIDDataSet) = _
                New UltraGridSelectedRowsProviderService(Of avwWeldIDDataSet) _
                    (userControlDataGridavwWeldID.DataGrid)
            m_Controller.WorkItem.Services.Add( _
                    GetType(ISelectedRowsProviderService), selectedRowsProviderService)


        End Sub


        ''' <summary>
        '''   Indicates whether the SmartPart will work on Selection List or in
        '''   WorkWith mode.
        ''' </summary>
        ''' <value>
        ''' <list type="bullet">
        '''   <item>
        '''     <term>True:</term>
        '''     <description>Selection List.</description>
        '''   </item>
        '''   <item>
        '''     <term>False:</term>
        '''     <description>WorkWith.</description>
        '''   </item>
        ''' </list>
        ''' </value>
        Public WriteOnly Property WorkWithMode() As WorkWithMode _
        Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                ' Must be set before the control loads. The Load handler reads it once to choose
                ' which double-click event to wire, and a later change does not rewire it.
                m_WorkWithMode = Value

                SetSmartPartInfoInformation()
            End Set

        End Property

        ''' <summary>
        '''   Indicates the method that is going to be used for filling the
        '''   datagrid.
        ''' </summary>
        ''' <value>A string method name.</value>
        Public WriteOnly Property FillMethod() As String _
        Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        '''   Current filled row.
        ''' </summary>
        ''' <value>A row where the data grid will be filled by.</value>
        Public WriteOnly Property FillByRow() As System.Data.DataRow _
        Implements IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        '''   Selected row.
        ''' </summary>
        ''' <value>The selected row of the data grid.</value>
        Public ReadOnly Property SelectedRow() As System.Data.DataRow _
        Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        '''   Sets the title and description of the smart part
        '''   according to the current work mode.
        ''' </summary>
        ''' <remarks>None</remarks>
        Private Sub SetSmartPartInfoInformation()
            ' The title depends only on the mode. FillByRow calls this too, but the parent row's
            ' values go into Me.Text in LoadDefault, not into the smart part info.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aWelds ", _
                                                      Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aWelds ", _
                                                     Resources.Workwith)
            End If
            ' The description mirrors the title and is also used as the caption of ShowMessage
            ' boxes.
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        '''   Works with control load.
        ''' </summary>
        ''' <param name="sender">Object that sent the event.</param>
        ''' <param name="e">Class EventArgs.</param>
        ''' <remarks>None</remarks>
        Private Sub avwWeldIDUserControl_Load(ByVal sender As Object, _
            ByVal e As EventArgs)

            ' In selection mode a double-click on a row selects the current row and
            ' closes the parent dialog with OK.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridavwWeldID.DataGrid.DoubleClickRow, _
                                    AddressOf Select_Click
            Else

                AddHandler Me.userControlDataGridavwWeldID.DataGrid.DoubleClickRow, _
                    AddressOf DataGrid_DoubleClickRow

            End If


            ' The grid is read-only here. Users can filter, group by dragging headers, and sort by
            ' one column at a time.
            userControlDataGridavwWeldID.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwWeldID.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwWeldID.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridavwWeldID.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridavwWeldID.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwWeldID.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' LoadDefault runs first because it applies the parent row and sets parameterSeted.
            ' Without a parent value the grid stays empty until Refresh or FillAll, since
            ' FillAtStartup is False.
            LoadDefault()
            If parameterSeted Then
                ' The first automatic fill is paged; FillAll is the way to load every row at once.
                userControlDataGridavwWeldID.DataGrid.FillByPage = True
                FillData()
            End If


        End Sub

        ''' <summary>
        '''   Set the Default parameter values.
        ''' </summary>
        ''' <remarks>None</remarks>
        Private Sub LoadDefault()
            ' Zero and empty are the filter values FillData sends when neither the user nor a
            ' parent row supplies one.
            textlngSpoolID.Text = "0" 'Set value as 'the implicit value' with the mask

            textstrWeldNumber.Text = "" 'Set value as 'the implicit value' with the mask


            ' Each parent column that exists and is not DBNull becomes a fixed filter. Its editor
            ' and label are hidden so the user cannot change it.
            If Not m_FillByRow Is Nothing Then
                Dim criteriaText As String = ""
                If (m_FillByRow.Table.Columns.Contains("lngSpoolID")) AndAlso (Not m_FillByRow("lngSpoolID") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textlngSpoolID, CType(Me.m_FillByRow("lngSpoolID"), Object).ToString, Me.m_FillByRow.Table.Columns("lngSpoolID").DataType)
                    parameterSeted = True
                    textlngSpoolID.Visible = False
                    label1lngSpoolID.Visible = False
                    ' Each value is added with a leading comma and a trailing space, and
                    ' Substring(1) later drops the first comma. For example, spool 42 and weld
                    ' "W7" give ",42 ,W7 ", shown as "42 ,W7 ".
                    criteriaText = criteriaText + "," + CType(Me.m_FillByRow("lngSpoolID"), Object).ToString + " "
                End If
                If (m_FillByRow.Table.Columns.Contains("strWeldNumber")) AndAlso (Not m_FillByRow("strWeldNumber") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textstrWeldNumber, CType(Me.m_FillByRow("strWeldNumber"), Object).ToString, Me.m_FillByRow.Table.Columns("strWeldNumber").DataType)
                    parameterSeted = True
                    textstrWeldNumber.Visible = False
                    label1strWeldNumber.Visible = False
                    criteriaText = criteriaText + "," + CType(Me.m_FillByRow("strWeldNumber"), Object).ToString + " "
                End If
                ' parameterSeted is never cleared, so once a parent value has been applied, later
                ' loads also fill automatically.
                If parameterSeted = True Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Resources.Select + "avwWeldID " + Resources.For + " " + criteriaText.Substring(1)
                    Else
                        Me.Text = Resources.Workwith + "avwWeldID " + Resources.For + " " + criteriaText.Substring(1)
                    End If

                End If
            End If
        End Sub

#End Region

#Region " Event Handlers "

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.SelectHandler(sender, e)
        End Sub

        Public Overridable Sub FillData() Implements IFilteredView.FillData


            Try
                ' Both parameters must be assigned before Fill, which reads them. Long.Parse uses
                ' the current culture, matching how the editor displays its value.
                userControlDataGridavwWeldID.ParameterlngSpoolID = _
                Long.Parse(Me.textlngSpoolID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture) 'Type convertion according to underlying data column as Int64
                userControlDataGridavwWeldID.ParameterstrWeldNumber = _
                Me.textstrWeldNumber.Text 'Type convertion according to underlying data column as String
                ' Only Deklarit.Exception is caught and shown as a message; any other exception
                ' raised here reaches the caller.
                userControlDataGridavwWeldID.Fill()

                ' The cast must match the mode. A selection-mode view must run under
                ' aWeldsSelectionListWorkItem and a work-with view under
                ' avwWeldIDWorkWithWorkItem, otherwise the cast throws InvalidCastException.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, aWeldsSelectionListWorkItem).DataSet = userControlDataGridavwWeldID.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, avwWeldIDWorkWithWorkItem).DataSet = userControlDataGridavwWeldID.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                Me.ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        '''   Shows a message.
        ''' </summary>
        ''' <param name="msg">Message to be shown.</param>
        ''' <remarks>None</remarks>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim numeric As UltraNumericEditor = _
                CType(sender, UltraNumericEditor)
            ' Selecting all on entry lets typing replace the default 0 instead of adding to it.
            numeric.SelectAll()
        End Sub

        Private Function GetParameterRow() As DataRow
            Dim p As DataTable = GetParameterDataTable()

            Dim row As DataRow = p.NewRow()

            row("lngSpoolID") = Long.Parse(Me.textlngSpoolID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture) 'Type convertion according to underlying data column as Int64

            row("strWeldNumber") = Me.textstrWeldNumber.Text 'Type convertion according to underlying data column as String

            Return row
        End Function

        ''' <summary>
        ''' The column names and types match the filter parameters: lngSpoolID as Int64 and
        ''' strWeldNumber as String.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim p As DataTable = New DataTable("Parameters")
            Dim c As DataColumn

            c = New DataColumn("lngSpoolID", GetType(Int64))
            p.Columns.Add(c)

            c = New DataColumn("strWeldNumber", GetType(String))
            p.Columns.Add(c)

            Return p
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

        End Sub

        Private Sub DefaultAction()

        End Sub
        ''' <summary>
        '''   Sets the value that activates the first row in 
        '''   grid.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridavwWeldID.DataGrid.Rows.Count > 0 AndAlso _
                Not userControlDataGridavwWeldID.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridavwWeldID.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        '''   Refreshes the grid.
        ''' </summary>
        ''' <param name="sender">Object that sent the event.</param>
        ''' <param name="args">Specifies the event arguments.</param>
        ''' <remarks>Refreshes the grid by calling the <c>FillData</c> method.
        ''' </remarks>
        Public Sub RefreshGrid(ByVal sender As Object, _
            ByVal args As ComponentEventArgs)

            FillData()
        End Sub

        ''' <summary>
        '''   Responds to the FillAll command and fills the grid
        '''   without creating the bulk version.
        ''' </summary>
        ''' <param name="sender">Object that sent the event.</param>
        ''' <param name="e">System.EvenArgs event argument.</param>
        ''' <remarks>Fills the grid even if it is big, it will not be divided
        ''' into smaller parts and encapsuled in another managed datatable.</remarks>
        <LocalCommandHandler("FillAll")> _
             Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' Commands are ignored unless the work item is Active.
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Paging is turned off only for this fill. The saved setting is restored
                ' afterwards so later Refresh calls page again.
                Dim bulk As Boolean = userControlDataGridavwWeldID.DataGrid.FillByPage

                userControlDataGridavwWeldID.DataGrid.FillByPage = False

                FillData()

                userControlDataGridavwWeldID.DataGrid.FillByPage = bulk
            End If
        End Sub

        ''' <summary>
        '''   Responds to the Refresh command and refreshes the grid.
        ''' </summary>
        ''' <param name="sender">Object that sent the event.</param>
        ''' <param name="e">System.EvenArgs event argument.</param>
        ''' <remarks>Refreshes the grid by calling the  <c>FillData</c> method.
        ''' </remarks>
        <LocalCommandHandler("Refresh")> _
            Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        ''' <summary>
        '''   Responds to the ExportExcel command and export the grid to Excel.
        ''' </summary>
        ''' <param name="sender">Object that sent the event.</param>
        ''' <param name="e">System.EvenArgs event argument.</param>
        ''' <remarks>Exports data grid to Excel by creating and using the 
        '''   <c>UltraGridExcelExporter</c> class.</remarks>
        <LocalCommandHandler("ExportExcel")> _
          Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then

                Using SaveFileDialog As New SaveFileDialog()

                ' The export is always written as an .xls file.
                SaveFileDialog.DefaultExt = "xls"
                SaveFileDialog.Filter = "Excel file (*.xls)|*.xls"
                If SaveFileDialog.ShowDialog() = DialogResult.OK Then
                    Using ue As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    ue.Export(userControlDataGridavwWeldID.DataGrid, SaveFileDialog.FileName)
                    End Using
                    ' The exported file is opened with whatever program the system associates with
                    ' .xls.
                    Process.Start(SaveFileDialog.FileName)
                End If
                End Using

            End If
        End Sub
        ''' <summary>
        '''   Responds to the Print command and prints the document.
        ''' </summary>
        ''' <param name="sender">Object that sent the event.</param>
        ''' <param name="e">System.EvenArgs event argument.</param>
        ''' <remarks>Prints the document by showing the UltraPrintPreview
        ''' object, from Infragistics.</remarks>
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

            ' The preview is bound to the grid print document on the first Print only, and the
            ' empty names are applied once. The binding happens even if the work item is not
            ' Active.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If

        End Sub

        ''' <summary>
        '''   Responds to the Select command and returns the selected row.
        ''' </summary>
        ''' <param name="sender">Object that sent the event.</param>
        ''' <param name="e">System.EvenArgs event argument.</param>
        ''' <remarks>Indicates that the process is OK and returns a
        ''' <c>DialogResult.OK</c> value to the datagrid parent.  
        ''' </remarks>
        <LocalCommandHandler("Select")> _
           Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The row is stored before DialogResult is set, because setting DialogResult on a
                ' modal form closes it. The caller then reads SelectedRow.
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub


        ''' <summary>
        '''   Handles the activation of a row in the grid.
        ''' </summary>
        ''' <param name="sender">Object that sent the event.</param>
        ''' <param name="e">Class EventArgs.</param>
        ''' <remarks>None</remarks>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, _
            ByVal e As EventArgs)

            If Not CurrentDataRow Is Nothing Then

            End If

        End Sub

        ''' <summary>
        '''  The command availabiliy coditions are checked here.  
        ''' </summary>
        ''' <returns>True when the work item is active and a row is current.</returns>
        ''' <remarks>
        ''' <list type="bullet">
        '''  <item>
        '''   <term>Active state conditions.</term>
        ''' </item>
        '''  <item>
        '''    <term>The CurrentDataRow should not be nothing.</term>
        ''' </item>
        ''' </list>
        ''' </remarks>
        Private Function InValidState() As Boolean
            Return Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing


        End Function

        ''' <summary>
        '''   Returns the row relative to the current index of the data grid.
        ''' </summary>
        ''' <value>The active data row of the data grid.</value>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' A CurrentRowIndex of -1 means there is no current row. Any other index is looked
                ' up in the control's DataView.
                If userControlDataGridavwWeldID.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridavwWeldID.DataView(userControlDataGridavwWeldID.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property
#End Region
    End Class
End Namespace
