' Shows a read-only, filterable grid of avwJobs rows that works either as a work-with list or as a
' selection list, depending on WorkWithMode. The hosting framework sets Controller, WorkWithMode
' and optionally FillByRow before the control loads. On load, LoadDefault copies any drill-down
' values from FillByRow into the three filter editors, and the grid fills itself automatically
' only when at least one value was applied. FillData pushes the filter values into the grid
' control, fills it, and hands the resulting DataSet to the controller's WorkItem, whose concrete
' type must match the mode. The Refresh, FillAll, ExportExcel and Select commands act only while
' that WorkItem is Active, and Print shows its preview only then; Select stores the current row
' for SelectedRow before closing the parent form with OK.
Option Strict On
Option Explicit On 

Imports System
Imports System.Windows.Forms 
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.WinForms
Imports System.Globalization
Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Exception
Imports DeKlarit.Resources

Imports DeKlaritLibrary.Win 

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class avwJobsUserControl
        Implements IFilteredView 
        Implements ISmartPartInfoProvider

        ''' <summary>
        ''' Shared by the constructor, SetSmartPartInfoInformation and ShowMessage; its Description
        ''' also serves as the message box caption.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler and read back by callers through SelectedRow once the parent
        ''' form closes with OK; Nothing until a selection is made.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Drill-down row; when set, LoadDefault takes filter values from its strJobNumber,
        ''' strDescription and lngStatusID columns where they exist and are not DBNull.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As aJobsController
        ''' <summary>
        ''' Set to true by LoadDefault once it applies at least one drill-down value; the Load
        ''' handler fills the grid automatically only in that case.
        ''' </summary>
        Private parameterSeted As Boolean

        Public Sub New()
            MyBase.New 
            InitializeComponent()
            ' Initial title and description built from resources; the WorkWithMode and FillByRow
            ' setters later overwrite both through SetSmartPartInfoInformation.
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Resources.Providerfor + " " + StringResources.avwJobsDescription, Resources.WorkWithTitle + " " + StringResources.avwJobsDescription)
            infoProvider = new Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            AddHandler userControlDataGridavwJobs.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
            Localize
        End Sub 

        Private Sub Localize()
            label1strJobNumber.Text = StringResources.avwJobsstrJobNumberParameter
            label1strDescription.Text = StringResources.avwJobsstrDescriptionParameter
            label1lngStatusID.Text = StringResources.avwJobslngStatusIDParameter
        End Sub

        ''' <summary>
        ''' Delegates to the provider that holds smartPartInfo1, so the workspace sees the title
        ''' kept current by SetSmartPartInfoInformation.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' CreateNew makes the builder inject a fresh aJobsController. Nearly every handler below
        ''' dereferences m_Controller.WorkItem, so the control must be built up through the builder,
        ''' not merely created with New.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aJobsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aJobsController)
                m_Controller = Value
            End Set
        End Property

        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim selectedRowsProviderService As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwJobsDataSet)
            selectedRowsProviderService = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwJobsDataSet)(userControlDataGridavwJobs.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProviderService)
        End Sub

        ''' <summary>
        ''' Setting the mode retitles the smart part at once. The Load handler also reads the mode
        ''' to choose the double-click handler, so it must be set before the control loads.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Must be set before Load for the drill-down to apply, since LoadDefault reads it only at
        ''' that point.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' The title becomes the Select resource text plus " aJobs " in Select mode, and the
        ''' Workwith text plus " aJobs " otherwise. Description is kept identical so message box
        ''' captions match the title.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aJobs ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aJobs ", Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub avwJobsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' In Select mode a double-click selects the row and closes the dialog through
            ' SelectHandler; otherwise it goes to DataGrid_DoubleClickRow.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridavwJobs.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler userControlDataGridavwJobs.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If
            ' The grid allows no deletes, edits or new rows. Users can still filter rows, group by
            ' dragging headers (OutlookGroupBy) and sort on one column at a time.
            userControlDataGridavwJobs.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwJobs.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwJobs.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridavwJobs.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridavwJobs.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwJobs.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            ' LoadDefault must run first, because it sets parameterSeted and the filter editors
            ' that FillData reads.
            LoadDefault()
            If parameterSeted = True Then
                ' With a drill-down the grid fills page by page; without one it stays empty until
                ' Refresh or FillAll.
                userControlDataGridavwJobs.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        Private Sub LoadDefault()
            ' The defaults are empty text and status 0, and FillData sends them exactly as they
            ' are.
            textstrJobNumber.Text = ""
            textstrDescription.Text = ""
            textlngStatusID.Text = "0"

            'If the call was done by drilldown load only the drilldown data
            If m_FillByRow IsNot Nothing Then
                Dim strParameters As String
                strParameters = ""

                ' Each column is applied only if the drill-down row's table has it and its value
                ' is not DBNull. An applied filter is hidden along with its label so the user
                ' cannot change the drill-down, and its value is appended as ",value ".
                If m_FillByRow.Table.Columns.Contains("strJobNumber") AndAlso m_FillByRow("strJobNumber") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(textstrJobNumber, m_FillByRow("strJobNumber").ToString, m_FillByRow.Table.Columns("strJobNumber").DataType)
                    parameterSeted = true
                    textstrJobNumber.Visible = False
                    label1strJobNumber.Visible = False
                    strParameters = strParameters + "," + m_FillByRow("strJobNumber").ToString + " "
                End If
                If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso m_FillByRow("strDescription") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
                    parameterSeted = true
                    textstrDescription.Visible = False
                    label1strDescription.Visible = False
                    strParameters = strParameters + "," + m_FillByRow("strDescription").ToString + " "
                End If
                If m_FillByRow.Table.Columns.Contains("lngStatusID") AndAlso m_FillByRow("lngStatusID") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(textlngStatusID, m_FillByRow("lngStatusID").ToString, m_FillByRow.Table.Columns("lngStatusID").DataType)
                    parameterSeted = true
                    textlngStatusID.Visible = False
                    label1lngStatusID.Visible = False
                    strParameters = strParameters + "," + m_FillByRow("lngStatusID").ToString + " "
                End If
                If parameterSeted = True Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        ' Substring(1) drops the leading comma. With strJobNumber "J1" and
                        ' lngStatusID 3, strParameters is ",J1 ,3 " and the caption ends in "J1 ,3
                        ' ".
                        Text = Resources.Select + "avwJobs " + Resources.For + " " + strParameters.Substring(1)
                    Else
                        Text = Resources.Workwith + "avwJobs " + Resources.For + " " + strParameters.Substring(1)
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectHandler(sender, e)                        
        End Sub

        ''' <summary>
        ''' Filter values are read from the editors at call time, so anything typed since the last
        ''' fill is applied.
        ''' </summary>
        Public overridable Sub FillData() Implements IFilteredView.FillData
            Try
                'Load data using the filters and sort criteria
                userControlDataGridavwJobs.ParameterstrJobNumber = textstrJobNumber.Text
                userControlDataGridavwJobs.ParameterstrDescription = textstrDescription.Text
                ' Long.Parse works on the editor's Value in the current culture. A FormatException
                ' or OverflowException here is not a Deklarit.Exception, so it escapes the Catch
                ' below.
                userControlDataGridavwJobs.ParameterlngStatusID = Long.Parse(textlngStatusID.Value.ToString, CultureInfo.CurrentCulture)   
                userControlDataGridavwJobs.Fill()

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The cast depends on the mode: Select mode expects an
                    ' aJobsSelectionListWorkItem and every other mode an avwJobsWorkWithWorkItem.
                    ' A mismatched WorkItem throws an InvalidCastException, which is not caught
                    ' here.
                    CType(m_Controller.WorkItem, aJobsSelectionListWorkItem).DataSet = userControlDataGridavwJobs.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, avwJobsWorkWithWorkItem).DataSet = userControlDataGridavwJobs.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            System.Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selecting all on entry lets typing replace the whole number, such as the default 0 in
        ''' textlngStatusID. The sender must be an UltraNumericEditor or the cast throws.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim textBox As Infragistics.Win.UltraWinEditors.UltraNumericEditor
            textBox = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            textBox.SelectAll()            
        End Sub

        ''' <summary>
        ''' Builds a detached row, since NewRow does not add it to the table, that carries the
        ''' current filter values in the GetParameterDataTable schema. lngStatusID is parsed the
        ''' same way as in FillData.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim row As DataRow
            Dim params As DataTable
           
            params = GetParameterDataTable()
            row = params.NewRow                      
            row("strJobNumber") = textstrJobNumber.Text
            row("strDescription") = textstrDescription.Text
            row("lngStatusID") = Long.Parse(textlngStatusID.Value.ToString, CultureInfo.CurrentCulture)   

            Return row  
        End Function

        ''' <summary>
        ''' Column names and types match the ones LoadDefault looks for, so a row from this table
        ''' can act as a FillByRow drill-down row. It is Shared, so callers can build the table
        ''' without an instance.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim col As DataColumn
            Dim table As DataTable

            table = New DataTable("Parameters")

            col = New DataColumn("strJobNumber", GetType(String))
            table.Columns.Add(col)

            col = New DataColumn("strDescription", GetType(String))
            table.Columns.Add(col)

            col = New DataColumn("lngStatusID", GetType(Long))
            table.Columns.Add(col)

            return table
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        ''' <summary>
        ''' Activates the first row only when the grid has at least one row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridavwJobs.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwJobs.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridavwJobs.DataGrid.Rows(0).Activate()
            End If
        End Sub 

        ''' <summary>
        ''' The signature fits an event handler that takes ComponentEventArgs; the arguments are
        ''' ignored and the grid refills with the current filters.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' FillByPage is switched off only for this fill so that all matching rows load, then
            ' restored to its earlier value, for example True after a drill-down load.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim fillStatus As Boolean = userControlDataGridavwJobs.DataGrid.FillByPage
                userControlDataGridavwJobs.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwJobs.DataGrid.FillByPage = fillStatus
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The command is ignored unless the WorkItem is Active.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                'Load data using the filters and sort criteria
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The exporter is disposed before Process.Start opens the file with whatever
                ' program the shell associates with .xls.
                Using FD As New SaveFileDialog
                FD.DefaultExt = "xls"
                FD.Filter = "Excel file (*.xls)|*.xls"
                If FD.ShowDialog = DialogResult.OK Then
                    Using excelex As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    excelex.Export(userControlDataGridavwJobs.DataGrid, FD.FileName)
                    End Using
                    Process.Start(FD.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog is bound to the grid print document on first use only, and later
            ' calls find Document already set. This setup runs even when the WorkItem is not
            ' Active, but the dialog is shown only when it is.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            'Control state is active
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The row is stored before DialogResult is set, because setting DialogResult on a
                ' modally shown form closes it and the caller then reads SelectedRow. ParentForm
                ' must not be Nothing.
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If CurrentDataRow IsNot Nothing Then

            End If
        End Sub

        ''' <summary>
        ''' True only while the WorkItem is Active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing)              
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means there is no current row. Any other index is used
                ' on the grid control's DataView and the underlying DataRow is returned, so index
                ' 2 gives the row behind the third DataView entry.
                If userControlDataGridavwJobs.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                Return userControlDataGridavwJobs.DataView(userControlDataGridavwJobs.DataGrid.CurrentRowIndex).Row
            End Get
        End Property   
    End Class
End Namespace
