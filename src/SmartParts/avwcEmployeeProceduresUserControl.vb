' Shows a read-only grid of rows filtered by two integer keys, intContactID and intProcedureID,
' inside a composite UI work item. The host sets WorkWithMode, FillMethod and FillByRow through
' IFilteredView. On load, LoadDefault copies any keys found in FillByRow into the parameter
' editors and hides them. It then calls FillData, which passes the editor values to the grid,
' fills it and gives the resulting DataSet to the controller's work item; the cast used for that
' work item depends on the mode. Command handlers act only while that work item is Active. In
' Select mode, a double-click or the Select command stores the current row and closes the parent
' form with OK.
Imports System.Data.SqlTypes
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.ValueTypes
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports ValtatiaGeneric
Imports Deklarit.Win.Helper
Namespace SmartParts
<SmartPart()> _
Public Class avwcEmployeeProceduresUserControl
	Implements ISmartPartInfoProvider, IFilteredView

    ''' <summary>
    ''' The title and description built here are replaced by SetSmartPartInfoInformation once the
    ''' host sets WorkWithMode or FillByRow. The info object is registered with infoProvider so
    ''' GetSmartPartInfo can return it.
    ''' </summary>
    Sub New()
        MyBase.New()

        'This call is required by the Win Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwcEmployeeProceduresDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwcEmployeeProceduresDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)


        AddHandler userControlDataGridavwcEmployeeProcedures.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub

    ''' <summary>
    ''' Loads the parameter label captions from the string resources.
    ''' </summary>
    Private Sub Localize()
        label1intContactID.Text = StringResources.avwcEmployeeProceduresintContactIDParameter
        label1intProcedureID.Text = StringResources.avwcEmployeeProceduresintProcedureIDParameter

    End Sub

	''' <summary>
	''' Decides between the Select behaviour and the work-with behaviour in the load handler, the
	''' title, the window text and FillData.
	''' </summary>
	Private m_WorkWithMode As WorkWithMode
	''' <summary>
	''' Set only by SelectHandler; until then SelectedRow returns Nothing.
	''' </summary>
	Private m_RowSelected As DataRow
	Private m_FillByMethod As String = ""
	Private m_FillByRow As DataRow

	Private infoProvider As SmartPartInfoProvider
    Private m_Controller As Controllers.aEmployeeProceduresController
	''' <summary>
	''' Set True by LoadDefault when FillByRow supplies at least one key; the load handler fills the
	''' grid automatically only when it is True.
	''' </summary>
	Private parameterSeted As Boolean
	''' <summary>
	''' Delegates to infoProvider, which holds smartPartInfo1.
	''' </summary>
	Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
		Return infoProvider.GetSmartPartInfo(smartPartInfoType)
	End Function

    ''' <summary>
    ''' CreateNew makes the ObjectBuilder inject a newly built controller when this control is built
    ''' up.
    ''' </summary>
    <CreateNew()> Public Property Controller() As NetAdvantage.Controllers.aEmployeeProceduresController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aEmployeeProceduresController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so Controller is already set here. The provider wraps the
    ''' grid and is registered in the controller's WorkItem, so other components can read the grid's
    ''' selected rows through ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()

        ' Register the services
        Dim SelectedRowsProviderService As UltraGridSelectedRowsProviderService(Of avwcEmployeeProceduresDataSet) = _
            New UltraGridSelectedRowsProviderService(Of avwcEmployeeProceduresDataSet)(Me.userControlDataGridavwcEmployeeProcedures.DataGrid)

        Me.Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), SelectedRowsProviderService)

    End Sub

	Private smartPartInfo1 As SmartPartInfo

    ''' <summary>
    ''' Setting the mode also rebuilds the title so it shows "Select" or "Work with".
    ''' </summary>
    WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property


    ''' <summary>
    ''' LoadDefault later reads the relationship keys from this row.
    ''' </summary>
    WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' Builds the title from a resource prefix and a fixed name, for example "&lt;Select&gt;
    ''' aEmployeeProcedures ". The description copies the title, and ShowMessage uses it as its
    ''' caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            smartPartInfo1.Title = String.Format("{0} aEmployeeProcedures ", Deklarit.Resources.Resources.[Select])
        Else
            smartPartInfo1.Title = String.Format("{0} aEmployeeProcedures ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

	''' <summary>
	''' In Select mode a double-click selects the row and closes the form; otherwise it goes to
	''' DataGrid_DoubleClickRow. The grid is made read-only but keeps filtering, group-by and
	''' multi-column sorting.
	''' </summary>
	Private Sub avwcEmployeeProceduresUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

			AddHandler userControlDataGridavwcEmployeeProcedures.DataGrid.DoubleClickRow, AddressOf Select_Click
		Else
			AddHandler userControlDataGridavwcEmployeeProcedures.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
		End If

        userControlDataGridavwcEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridavwcEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridavwcEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridavwcEmployeeProcedures.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridavwcEmployeeProcedures.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        userControlDataGridavwcEmployeeProcedures.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        LoadDefault()

		' The grid fills automatically, page by page, only when a key came from FillByRow;
		' otherwise the user must enter the parameters and refresh.
		If parameterSeted Then
            userControlDataGridavwcEmployeeProcedures.DataGrid.FillByPage = True
			FillData()
		End If
	End Sub

	''' <summary>
	''' Both editors start at "0". Each key found in FillByRow overwrites its editor, and that
	''' editor and its label are hidden so the user cannot change a key set by the relationship.
	''' </summary>
	Private Sub LoadDefault()
		'Exceute the commands if the form is constructed through
		'Relationship
	  textintContactID.Text="0"
      textintProcedureID.Text="0"
 	  If Not m_FillByRow Is Nothing Then
  	    Dim strLegend As String = ""
		
        ' A missing column or a DBNull value leaves the editor at "0" and keeps it visible.
        if m_FillByRow.Table.Columns.Contains("intContactID") AndAlso Not m_FillByRow("intContactID") is DBNull.Value Then
		    FormHelperClass.SetValue(textintContactID, m_FillByRow("intContactID").ToString(), m_FillByRow.Table.Columns("intContactID").DataType)   
			parameterSeted=True
            textintContactID.Visible = False
            label1intContactID.Visible = False
   			' Each key adds a leading comma, which Substring(1) later removes. For example, keys 5
   			' and 7 give ",5 ,7 ", and the window text ends with "5 ,7 ".
   			strLegend+=","+m_FillByRow("intContactID").ToString()+" "
		End If
        if m_FillByRow.Table.Columns.Contains("intProcedureID") AndAlso Not m_FillByRow("intProcedureID") is DBNull.Value Then
		    FormHelperClass.SetValue(textintProcedureID, m_FillByRow("intProcedureID").ToString(), m_FillByRow.Table.Columns("intProcedureID").DataType)   
			parameterSeted=True
            textintProcedureID.Visible = False
            label1intProcedureID.Visible = False
   			strLegend+=","+m_FillByRow("intProcedureID").ToString()+" "
		End If

        If parameterSeted Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Text = Deklarit.Resources.Resources.[Select] + "avwcEmployeeProcedures " + Deklarit.Resources.Resources.[For] + " " + strLegend.Substring(1)
            Else
                Text = Deklarit.Resources.Resources.Workwith + "avwcEmployeeProcedures " + Deklarit.Resources.Resources.[For] + " " + strLegend.Substring(1)
            End If
        End If
    End If
    End Sub
	Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		SelectHandler(sender, e)
	End Sub

	''' <summary>
	''' Parses both editor values as Int32 using the current culture and passes them to the grid
	''' before Fill. Only Deklarit.Exception is caught and shown in a message box. Other exceptions,
	''' such as a FormatException from Int32.Parse, reach the caller.
	''' </summary>
	Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
		Try
            userControlDataGridavwcEmployeeProcedures.ParameterintContactID = Int32.Parse(textintContactID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
            userControlDataGridavwcEmployeeProcedures.ParameterintProcedureID = Int32.Parse(textintProcedureID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
            userControlDataGridavwcEmployeeProcedures.Fill()
			' The work item is cast to a different type for each mode, so the controller's work
			' item must match the current mode or the cast throws InvalidCastException.
			If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Controller.WorkItem, NetAdvantage.WorkItems.aEmployeeProceduresSelectionListWorkItem).DataSet = userControlDataGridavwcEmployeeProcedures.DataView.Table.DataSet
			Else
                CType(Controller.WorkItem, NetAdvantage.WorkItems.avwcEmployeeProceduresWorkWithWorkItem).DataSet = userControlDataGridavwcEmployeeProcedures.DataView.Table.DataSet
			End If

		Catch ex As Deklarit.Exception
			ShowMessage(ex.Message)
		End Try
	End Sub


	''' <summary>
	''' Uses the description as the caption, so the box title follows the current mode.
	''' </summary>
	Private Sub ShowMessage(ByVal msg As String)
		MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub


    ''' <summary>
    ''' Selects the whole value on entry so typing replaces it; sender must be an
    ''' UltraNumericEditor.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim numEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
        numEditor.SelectAll()
    End Sub
	''' <summary>
	''' Creates a row from the GetParameterDataTable schema with NewRow, so the row is not added to
	''' that table. The editor values are parsed the same way as in FillData.
	''' </summary>
	Private Function GetParameterRow() As DataRow

		Dim dt As DataTable = GetParameterDataTable()

		Dim dr As DataRow = dt.NewRow()
  	    dr("intContactID")=Int32.Parse(textintContactID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
  	    dr("intProcedureID")=Int32.Parse(textintProcedureID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
		Return dr

	End Function

    ''' <summary>
    ''' Shared schema with two Int32 columns, named like the FillByRow columns that LoadDefault
    ''' reads.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable

        Dim dt As New DataTable("Parameters")
        Dim col As DataColumn
        col = New DataColumn("intContactID", GetType(Int32))
        dt.Columns.Add(col)
        col = New DataColumn("intProcedureID", GetType(Int32))
        dt.Columns.Add(col)
        Return dt
    End Function


	Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

	End Sub
	Private Sub DefaultAction()
	End Sub

	''' <summary>
	''' Activates the first grid row when there is one; an empty grid is left as it is.
	''' </summary>
	Private Sub DataGrid_SetFocus()
		If userControlDataGridavwcEmployeeProcedures.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwcEmployeeProcedures.DataGrid.Rows(0) Is Nothing Then
			userControlDataGridavwcEmployeeProcedures.DataGrid.Rows(0).Activate()

		End If
	End Sub

	''' <summary>
	''' Refills the grid with no work item status check, unlike the Refresh command.
	''' </summary>
	Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
		FillData()

	End Sub

	<LocalCommandHandler("FillAll")> _
	Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
		' Paging is switched off only for this fill, so every row is loaded, and the earlier
		' FillByPage value is restored afterwards.
		If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
			Dim FillByPage As Boolean = userControlDataGridavwcEmployeeProcedures.DataGrid.FillByPage
			userControlDataGridavwcEmployeeProcedures.DataGrid.FillByPage = False
			FillData()
			userControlDataGridavwcEmployeeProcedures.DataGrid.FillByPage = FillByPage
		End If
	End Sub

    <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub


	''' <summary>
	''' Only while the work item is Active, asks for an .xls path. It exports the grid straight to
	''' that file and then opens it with Process.Start, which uses the application associated with
	''' the file.
	''' </summary>
	<LocalCommandHandler("ExportExcel")> _
	Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' note: make sure you imported the reference to the ExcelExport dll.
            Using saveFileDialog As New SaveFileDialog()
            saveFileDialog.DefaultExt = "xls"
            saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                ' create the exporter
                Using exporter As New UltraGridExcelExporter()
                ' call the Export method, passing in a grid as opposed to a worksheet. When you pass in a grid
                ' there is no need to call the Save method of the workbook that is created by the export. The 
                ' method will save it to the path you specify.
                exporter.Export(Me.userControlDataGridavwcEmployeeProcedures.DataGrid, saveFileDialog.FileName)
                End Using
                ' launch the spreadsheet
                System.Diagnostics.Process.Start(saveFileDialog.FileName)
            End If
            End Using
        End If
	End Sub

    <LocalCommandHandler("Print")> _
		Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Binds the preview dialog to the grid print document on first use only; later calls reuse
        ' that binding.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        'Export data to Printer
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub
    ''' <summary>
    ''' Stores the current row, which is Nothing when the grid has no current row. It then sets the
    ''' parent form's DialogResult to OK, which closes a modally shown form. The host reads the
    ''' result through SelectedRow.
    ''' </summary>
    <LocalCommandHandler("Select")> _
		Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            'Select Row
			If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
				Me.ParentForm.DialogResult = DialogResult.OK
			End If

	End Sub

	Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
		If Not CurrentDataRow Is Nothing Then

		End If
	End Sub

	''' <summary>
	''' Returns False when the work item is not Active or there is no current row, and True
	''' otherwise.
	''' </summary>
	Private Function InValidState() As Boolean
		Return CBool(If(Me.m_Controller.WorkItem.Status <> WorkItemStatus.Active OrElse CurrentDataRow Is Nothing, 0, 1))
	End Function

    ''' <summary>
    ''' A CurrentRowIndex of -1 means no current row. Any other index is used to look up a row in
    ''' the DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' If there is no current row selected return nothing
            If Me.userControlDataGridavwcEmployeeProcedures.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwcEmployeeProcedures.DataView(Me.userControlDataGridavwcEmployeeProcedures.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


End Class
End Namespace
