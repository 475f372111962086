' Shows weld rows in a grid filtered by a spool id and an active flag, either for browsing or for
' picking one row. The host sets WorkWithMode and optionally FillByRow before the control loads.
' Load then wires double-click by mode, makes the grid read-only and copies filter values from
' FillByRow into the inputs through LoadDefault. It fills the grid at once only when such a value
' was supplied. FillData pushes the inputs into the grid control, fills it and hands the resulting
' DataSet to the work item. The command handlers act only while the controller's work item is
' Active, and Select stores the current row and closes the parent form with OK.
Imports System.Data
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts

''' <summary>
''' Smart part hosted by the composition framework; it exposes its title through
''' ISmartPartInfoProvider and its filter contract through IFilteredView.
''' </summary>
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class avwWeldsUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region " Class Member Declarations "

    ''' <summary>
    ''' Decides Select versus work-with behaviour in Load, FillData, LoadDefault and the title.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler and read by the host through SelectedRow after the dialog
    ''' returns OK.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Row from the host whose lngSpoolID and blnIsActive columns, when present and not DBNull,
    ''' become fixed filters.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As Controllers.aWeldsController
    ''' <summary>
    ''' Set by LoadDefault when at least one filter came from FillByRow; Load fills automatically
    ''' only when it is True.
    ''' </summary>
    Private parameterSeted As Boolean

#End Region

#Region " Public Constructors "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The initial title and description come from resource strings;
        ' SetSmartPartInfoInformation overwrites both once the mode or FillByRow is assigned.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwWeldsDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwWeldsDescription)
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        AddHandler userControlDataGridavwWelds.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Me.Localize()

    End Sub

    Private Sub Localize()
        Me.label1lngSpoolID.Text = StringResources.avwWeldslngSpoolIDParameter
        Me.label1blnIsActive.Text = StringResources.avwWeldsblnIsActiveParameter
    End Sub

    ''' <summary>
    ''' Delegates to the provider, whose only item is smartPartInfo1.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region " Controller "

''' <summary>
''' The object builder injects a new controller here. AddSelectedRowProviderService and every
''' command handler dereference m_Controller, so it must be set before they run.
''' </summary>
<Microsoft.Practices.ObjectBuilder.CreateNew()> _
Public Property Controller() As Controllers.aWeldsController
    Get
        Return m_Controller
    End Get
    Set(ByVal Value As Controllers.aWeldsController)
        m_Controller = Value
    End Set
   End Property

#End Region

#Region " Selected Row Provider Service "

    ''' <summary>
    ''' Runs after build-up, when the controller is already injected. It registers a service that
    ''' exposes the grid's selected rows to the work item under ISelectedRowsProviderService.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim ultraGridSelectedRowsProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwWeldsDataSet)(Me.userControlDataGridavwWelds.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), ultraGridSelectedRowsProviderService)
    End Sub

#End Region

#Region " Class Property Definitions "

    ''' <summary>
    ''' Setting the mode rebuilds the title at once, so the smart part info always reflects the
    ''' latest mode.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
            ' Note : Is not implemented yet.
            ' Because in difference sigthure method we can not do a automatic reflection for
            ' dynamic load all method
        End Set
    End Property

    ''' <summary>
    ''' The row is only stored here; LoadDefault reads it during Load, so it must be assigned before
    ''' the control loads to have any effect.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The title depends only on the mode, for example the Select resource followed by " aWelds ".
    ''' The description is set to the same text and also serves as the message box caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aWelds ", Deklarit.Resources.Resources.Workwith)
        End If

        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
    End Sub

#End Region

#Region " Control events "

    ''' <summary>
    ''' The double-click handler is chosen once at load time, so a later mode change does not rewire
    ''' it.
    ''' </summary>
    Private Sub avwWeldsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' In SelectForOpen mode a double click on a row selects the current row.
        ' Otherwise only DoubleClickRow is handled.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridavwWelds.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler Me.userControlDataGridavwWelds.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is read-only, allows row filtering, uses the group-by band style and sorts on a
        ' single column when a header is clicked.
        Me.userControlDataGridavwWelds.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWelds.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwWelds.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwWelds.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwWelds.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwWelds.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        Me.LoadDefault()
        ' Without a parameter from FillByRow, the grid stays empty until Refresh or FillAll. With
        ' one, it fills page by page.
        If parameterSeted Then
            Me.userControlDataGridavwWelds.DataGrid.FillByPage = True
            Me.FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' The default "0" gives Integer.Parse in FillData a value when no spool id is supplied.
        Me.textlngSpoolID.Text = "0"
        If Not m_FillByRow Is Nothing Then
            Dim msgTitle As String = ""
            ' A missing column or a DBNull value leaves the default in place and keeps the input
            ' visible so the user can edit it.
            If m_FillByRow.Table.Columns.Contains("lngSpoolID") AndAlso m_FillByRow("lngSpoolID") IsNot DBNull.Value Then
                FormHelperClass.SetValue(Me.textlngSpoolID, m_FillByRow("lngSpoolID").ToString, m_FillByRow.Table.Columns("lngSpoolID").DataType)
                parameterSeted = True
                Me.textlngSpoolID.Visible = False
                Me.label1lngSpoolID.Visible = False
                ' Pieces accumulate as ",value ". For spool 12 and active True, msgTitle becomes
                ' ",12 ,True ", and Substring(1) later yields "12 ,True ".
                msgTitle = msgTitle & "," & m_FillByRow("lngSpoolID").ToString & " "
            End If
            If m_FillByRow.Table.Columns.Contains("blnIsActive") AndAlso m_FillByRow("blnIsActive") IsNot DBNull.Value Then
                FormHelperClass.SetValue(Me.checkblnIsActive, m_FillByRow("blnIsActive").ToString, m_FillByRow.Table.Columns("blnIsActive").DataType)
                parameterSeted = True
                Me.checkblnIsActive.Visible = False
                Me.label1blnIsActive.Visible = False
                msgTitle = msgTitle & "," & m_FillByRow("blnIsActive").ToString & " "
            End If
            ' The text is changed only when a parameter was set, which guarantees msgTitle has a
            ' leading comma for Substring(1) to drop.
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "avwWelds " + Deklarit.Resources.Resources.For + " " + msgTitle.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "avwWelds " + Deklarit.Resources.Resources.For + " " + msgTitle.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' The spool id is parsed with the current culture. Only Deklarit.Exception is caught and
    ''' shown; other exceptions, such as a parse failure, propagate to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            Me.userControlDataGridavwWelds.ParameterlngSpoolID = Integer.Parse(Me.textlngSpoolID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
            Me.userControlDataGridavwWelds.ParameterblnIsActive = Me.checkblnIsActive.Checked
            Me.userControlDataGridavwWelds.Fill()
            ' The work item is cast according to the mode, so in Select mode it must be an
            ' aWeldsSelectionListWorkItem and otherwise an avwWeldsWorkWithWorkItem.
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, WorkItems.aWeldsSelectionListWorkItem).DataSet = Me.userControlDataGridavwWelds.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, WorkItems.avwWeldsWorkWithWorkItem).DataSet = Me.userControlDataGridavwWelds.DataView.Table.DataSet
            End If
        Catch delfe As Deklarit.Exception
            Me.ShowMessage(delfe.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Selecting all text when a numeric editor gains focus makes typing replace the whole value.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a row from the current inputs without adding it to the table; its shape matches
    ''' GetParameterDataTable.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dt As DataTable = GetParameterDataTable()
        Dim newRow As DataRow = dt.NewRow
        newRow("lngSpoolID") = Integer.Parse(Me.textlngSpoolID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
        newRow("blnIsActive") = Me.checkblnIsActive.Checked
        Return newRow
    End Function

    ''' <summary>
    ''' Defines the two filter columns under the same names LoadDefault looks for, so a row built
    ''' from this table can be passed as FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dt As DataTable
        dt = New DataTable("Parameters")
        Dim column As DataColumn
        column = New DataColumn("lngSpoolID", GetType(Integer))
        dt.Columns.Add(column)
        column = New DataColumn("blnIsActive", GetType(Boolean))
        dt.Columns.Add(column)
        Return dt
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    ''' <summary>
    ''' Activates the first row when the grid has any; with no rows nothing happens.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridavwWelds.DataGrid.Rows.Count > 0 Then
            If Not Me.userControlDataGridavwWelds.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridavwWelds.DataGrid.Rows(0).Activate()
            End If
        End If
    End Sub

#End Region

#Region " Refresh "

    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub

    ''' <summary>
    ''' Paging is turned off so every row is loaded, then the previous paging setting is restored
    ''' after the fill.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim currentFillByPage As Boolean = Me.userControlDataGridavwWelds.DataGrid.FillByPage
            Me.userControlDataGridavwWelds.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridavwWelds.DataGrid.FillByPage = currentFillByPage
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub

#End Region

#Region " ExportExcel "

    ''' <summary>
    ''' Exports the grid as currently shown to the chosen file, then opens that file with the
    ''' shell's default program. If the user cancels the dialog, nothing is written.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Using saveFileDialog As New SaveFileDialog()
            saveFileDialog.DefaultExt = "xls"
            saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Using excelExport As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                excelExport.Export(Me.userControlDataGridavwWelds.DataGrid, saveFileDialog.FileName)
                End Using
                Process.Start(saveFileDialog.FileName)
            End If
            End Using
        End If
    End Sub

#End Region

#Region " Print "

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' On the first call, the preview dialog is attached to the grid print document. This setup
        ' happens even when the work item is inactive, but the preview is shown only when it is
        ' Active.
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

#End Region

#Region " Select "

    ''' <summary>
    ''' Stores the current row, which may be Nothing, and sets the parent form's DialogResult to OK,
    ''' which closes a modally shown form. The double-click handler in Select mode also routes here.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

#Region " Private methods "

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.CurrentDataRow IsNot Nothing Then
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is Active and a current row exists.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Me.CurrentDataRow IsNot Nothing
    End Function

    ''' <summary>
    ''' A CurrentRowIndex of -1 means there is no current row. Any other value is used as a position
    ''' in the DataView, so the returned row follows the view's order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridavwWelds.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwWelds.DataView.Item(Me.userControlDataGridavwWelds.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

End Class
End Namespace
