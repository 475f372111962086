' Shows a filtered, read-only grid of avwJobTests rows that works either as a browse list or as a
' picker. The host sets WorkWithMode, and optionally FillByRow, before the control loads. Load
' then configures the grid, LoadDefault copies any fixed filter values from FillByRow into the
' editors, and FillData pushes the three editor values into the grid control, fills it and hands
' the resulting DataSet to the controller's WorkItem. The local commands run only while that
' WorkItem is active. In Select mode the chosen row is exposed through SelectedRow once the parent
' form's DialogResult is set to OK.
Imports System.Globalization
Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems

Namespace SmartParts
<SmartPart()> _
Partial Public Class avwClientSupplyUserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

    ''' <summary>
    ''' Holds the title and description that GetSmartPartInfo reports, and its Description is also
    ''' the caption of ShowMessage boxes.
    ''' </summary>
    Private smartPartInfo1 As SmartPartInfo
    ''' <summary>
    ''' Answers GetSmartPartInfo queries. Its only item is smartPartInfo1.
    ''' </summary>
    Private infoProvider As SmartPartInfoProvider
    ''' <summary>
    ''' Decides the title text, whether a double-click selects a row, and which WorkItem type
    ''' FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler and read by the host through SelectedRow. It stays Nothing
    ''' until a row is chosen, and it is also Nothing when no row was current.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Any of its intJobID, strPartNumber and strPartDescription columns that exists and is not
    ''' DBNull becomes a fixed filter in LoadDefault.
    ''' </summary>
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' Injected instance. Its WorkItem gates every command and receives the filled DataSet.
    ''' </summary>
    Private m_Controller As aClientSupplyController
    ''' <summary>
    ''' Set by LoadDefault when FillByRow supplies at least one parameter value.
    ''' </summary>
    Private parameterSeted As Boolean

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' These first strings are provisional. Setting WorkWithMode or FillByRow makes
        ' SetSmartPartInfoInformation overwrite both the title and the description.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwClientSupplyDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwClientSupplyDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        ' Replaces the label text that InitializeComponent set with text from the string
        ' resources.
        Localize()
    End Sub

    Private Sub Localize()
        label1intJobID.Text = StringResources.avwClientSupplyintJobIDParameter
        label1strPartNumber.Text = StringResources.avwClientSupplystrPartNumberParameter
        label1strPartDescription.Text = StringResources.avwClientSupplystrPartDescriptionParameter
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        ' Delegates the lookup to infoProvider, whose only item is smartPartInfo1.
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' The object builder creates a new controller when it builds this control and assigns it here.
    ''' AddSelectedRowProviderService and every command handler dereference it.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aClientSupplyController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aClientSupplyController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' This runs after the Controller is injected. The service is registered on the controller's
    ''' WorkItem, so other parts of that WorkItem can read the grid's selected rows.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' The provider wraps this control's grid, so anything reading the service sees the rows
        ' selected in this grid.
        Dim srs As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwClientSupplyDataSet)(userControlDataGridavwClientSupply.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), srs)
    End Sub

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

    Private Sub SetSmartPartInfoInformation()
        ' Only Select mode is singled out, and every other mode gets the Workwith title.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aClientSupply ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aClientSupply ", Deklarit.Resources.Resources.Workwith)
        End If
        ' Keeping Description equal to Title makes the ShowMessage caption follow the mode.
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwClientSupplyUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' In Select mode a double-click picks the current row. The handler is attached once, when
        ' the control loads, so WorkWithMode must be set before Load.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridavwClientSupply.DataGrid.DoubleClickRow, AddressOf Select_Click
        End If

        ' No delete, edit or add-new is allowed in the grid. Row filtering, the group-by layout
        ' and single-column sorting on header click stay available.
        userControlDataGridavwClientSupply.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwClientSupply.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwClientSupply.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridavwClientSupply.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridavwClientSupply.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridavwClientSupply.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        LoadDefault()
        ' The grid loads on open only when FillByRow supplied at least one filter value. Otherwise
        ' it stays empty until Refresh or FillAll.
        If parameterSeted Then
            userControlDataGridavwClientSupply.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' Defaults come first: 0 for the job ID and empty text for the other two. FillData sends
        ' these values whenever neither FillByRow nor the user changes them.
        textintJobID.Text = "0"
        textstrPartNumber.Text = ""
        textstrPartDescription.Text = ""

        If m_FillByRow IsNot Nothing Then
            ' s collects each taken value as a comma, the value and a space, and it is used to
            ' build the caption below.
            Dim s As String = ""

            ' A value is taken from FillByRow only when that column exists and is not DBNull. A
            ' taken value fixes the filter, so its editor and label are hidden.
            If m_FillByRow.Table.Columns.Contains("intJobID") AndAlso m_FillByRow("intJobID") IsNot DBNull.Value Then
                ' The value is passed as text together with the column's data type.
                FormHelperClass.SetValue(textintJobID, m_FillByRow("intJobID").ToString, m_FillByRow.Table.Columns("intJobID").DataType)
                parameterSeted = True
                textintJobID.Visible = False
                label1intJobID.Visible = False
                s = s & "," & m_FillByRow("intJobID").ToString & " "
            End If
            If m_FillByRow.Table.Columns.Contains("strPartNumber") AndAlso m_FillByRow("strPartNumber") IsNot DBNull.Value Then
                FormHelperClass.SetValue(textstrPartNumber, m_FillByRow("strPartNumber").ToString, m_FillByRow.Table.Columns("strPartNumber").DataType)
                parameterSeted = True
                textstrPartNumber.Visible = False
                label1strPartNumber.Visible = False
                s = s & "," & m_FillByRow("strPartNumber").ToString & " "
            End If
            If m_FillByRow.Table.Columns.Contains("strPartDescription") AndAlso m_FillByRow("strPartDescription") IsNot DBNull.Value Then
                FormHelperClass.SetValue(textstrPartDescription, m_FillByRow("strPartDescription").ToString, m_FillByRow.Table.Columns("strPartDescription").DataType)
                parameterSeted = True
                textstrPartDescription.Visible = False
                label1strPartDescription.Visible = False
                s = s & "," & m_FillByRow("strPartDescription").ToString & " "
            End If

            ' Substring(1) drops the leading comma of the first value.
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' Example: with intJobID 5 and strPartNumber A1 taken, s is ",5 ,A1 ", so the
                    ' caption ends with the For resource, a space and "5 ,A1 ".
                    Text = Deklarit.Resources.Resources.Select & "avwClientSupply " & Deklarit.Resources.Resources.For & " " & s.Substring(1)
                Else
                    Text = Deklarit.Resources.Resources.Workwith & "avwClientSupply " & Deklarit.Resources.Resources.For & " " & s.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A double-click in Select mode takes the same path as the Select command.
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' The filters always come from the editors, including hidden ones that LoadDefault
            ' filled from FillByRow.
            userControlDataGridavwClientSupply.ParameterintJobID = Long.Parse(textintJobID.Value.ToString, CultureInfo.CurrentCulture)
            userControlDataGridavwClientSupply.ParameterstrPartNumber = textstrPartNumber.Text
            userControlDataGridavwClientSupply.ParameterstrPartDescription = textstrPartDescription.Text
            ' Fill runs only after all three parameters are assigned, so it uses this call's
            ' filter values.
            userControlDataGridavwClientSupply.Fill()

            ' The WorkItem is cast to a different type for each mode, so it must match WorkWithMode.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' Assigning the DataSet makes the filled data available to the rest of that
                ' WorkItem.
                CType(m_Controller.WorkItem, aClientSupplySelectionListWorkItem).DataSet = userControlDataGridavwClientSupply.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, avwClientSupplyWorkWithWorkItem).DataSet = userControlDataGridavwClientSupply.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ' Only Deklarit.Exception is caught here. It is shown in an information box captioned
            ' with the smart part description, and any other exception leaves FillData.
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting all the text on entry lets typing replace the whole number. The cast expects
        ' the sender to be an UltraNumericEditor.
        Dim ne As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ne.SelectAll()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Commands do nothing unless the controller's WorkItem is active.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' FillByPage is saved, turned off for this one fill and then restored, so later
            ' Refresh calls keep the setting made at Load.
            Dim fillByPage As Boolean = userControlDataGridavwClientSupply.DataGrid.FillByPage
            userControlDataGridavwClientSupply.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwClientSupply.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using dataSaved As New SaveFileDialog
            ' The dialog proposes the .xls extension and lists only .xls files.
            dataSaved.DefaultExt = "xls"
            dataSaved.Filter = "Excel file (*.xls)|*.xls"
            If dataSaved.ShowDialog = DialogResult.OK Then
                ' The exporter is disposed before the file is opened.
                Using excelExport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExport.Export(userControlDataGridavwClientSupply.DataGrid, dataSaved.FileName)
                End Using
                ' Opens the saved file with the application the shell associates with it.
                Process.Start(dataSaved.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The preview dialog is wired to the grid print document on the first Print only, and
        ' later calls reuse it. This setup runs even when the WorkItem is not active.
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
    Public Sub SelectHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' CurrentDataRow may be Nothing when no row is current. SelectedRow then returns
            ' Nothing even though the result is OK.
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on the parent form closes it when that form is shown modally,
            ' and its caller then reads SelectedRow.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current. The index is a position in the
            ' DataView.
            If userControlDataGridavwClientSupply.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' The DataView indexer yields a DataRowView, and its Row is the underlying table row.
            Return userControlDataGridavwClientSupply.DataView(userControlDataGridavwClientSupply.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

End Class
End Namespace
