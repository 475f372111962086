' Shows location rows in a filterable, read-only grid that works either as a selection list or as
' a work-with view. The host sets WorkWithMode and FillByRow before the control loads, and those
' setters rebuild the smart part title. On load, the grid's double-click is wired according to the
' mode and editing is turned off. LoadDefault then copies a strDescription value from FillByRow
' into the hidden filter box, and the grid is filled page by page only when such a value was
' found. FillData passes the filter text to the grid control, fills it, and hands the resulting
' DataSet to the controller's work item, cast to the selection-list or work-with type by mode. The
' refresh, fill-all, Excel export and select commands act only while that work item is active, and
' Select stores the current row and closes the parent form with OK.
Option Strict Off
Imports System
Imports System.Diagnostics

Imports System.Resources
Imports System.Data.SqlClient

Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Controls
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports ValtatiaGeneric

Namespace SmartParts
	<SmartPart()> _
	Partial Public Class avwLocationsUserControl
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

		''' <summary>
		''' Chooses between Select and work-with behaviour; it must be set before load, because the
		''' double-click wiring in the load handler reads it only once.
		''' </summary>
		Private m_WorkWithMode As WorkWithMode
		''' <summary>
		''' Set only by SelectHandler; the host reads it through SelectedRow after the dialog
		''' returns OK.
		''' </summary>
		Private m_RowSelected As DataRow
		Private m_FillByMethod As String = ""
		''' <summary>
		''' Optional source row whose strDescription column, when present and not DBNull, becomes a
		''' fixed filter that the user cannot edit.
		''' </summary>
		Private m_FillByRow As DataRow


        ''' <summary>
        ''' Holds the single smartPartInfo1 so the workspace can query the title and description
        ''' through GetSmartPartInfo.
        ''' </summary>
        Private infoProvider As SmartPartInfoProvider
        Private m_Controller As Controllers.aLocationsController
#Region " Windows Forms Designer generated code "
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' These resource-based title and description texts only last until
            ' SetSmartPartInfoInformation overwrites both, which happens when the mode or the
            ' filter row is assigned.
            smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwLocationsDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwLocationsDescription)
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            AddHandler userControlDataGridavwLocations.DataGrid.AfterRowActivate, New EventHandler(AddressOf DataGrid_AfterRowActivate)
            'Add any initialization after the InitializeComponent() call
            Localize()
        End Sub


        Private Sub Localize()
            Me.label1strDescription.Text = StringResources.avwLocationsstrDescriptionParameter

        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region


		''' <summary>
		''' The builder injects a newly created controller here; its WorkItem is used by FillData
		''' and by the command handlers.
		''' </summary>
		<Microsoft.Practices.ObjectBuilder.CreateNew()> _
		Public Property Controller() As Controllers.aLocationsController
			Get
				Return m_Controller
			End Get
			Set(ByVal Value As Controllers.aLocationsController)
				m_Controller = Value
			End Set
		End Property

		''' <summary>
		''' Runs after injection, so Controller is already set; registers a provider of the grid's
		''' selected rows in the controller's work item under ISelectedRowsProviderService.
		''' </summary>
		<Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
		Public Sub AddSelectedRowProviderService()
            Dim provider As UltraGridSelectedRowsProviderService(Of avwLocationsDataSet) = New UltraGridSelectedRowsProviderService(Of avwLocationsDataSet)(Me.userControlDataGridavwLocations.DataGrid)
            Me.Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), provider)
		End Sub

		Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
			Set(ByVal Value As WorkWithMode)
				m_WorkWithMode = Value
				SetSmartPartInfoInformation()
			End Set
		End Property

		Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
			Set(ByVal Value As String)
				m_FillByMethod = Value
			End Set
		End Property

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
		''' The title depends only on the mode: Select gets the select prefix, every other mode the
		''' work-with prefix. The description copies the title, so ShowMessage boxes use it as their
		''' caption.
		''' </summary>
		Private Sub SetSmartPartInfoInformation()
			If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
				smartPartInfo1.Title = String.Format("{0} aLocations ", Deklarit.Resources.Resources.Select)
			Else
				smartPartInfo1.Title = String.Format("{0} aLocations ", Deklarit.Resources.Resources.Workwith)
			End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

		Private Sub avwLocationsUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
			' In Select mode a double-click on a row selects the current row.
			If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' A double-click here goes through SelectHandler, so it also stores the row and
                ' closes the dialog.
                AddHandler userControlDataGridavwLocations.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
			Else
                AddHandler userControlDataGridavwLocations.DataGrid.DoubleClickRow, New DoubleClickRowEventHandler(AddressOf Me.DataGrid_DoubleClickRow)
			End If

			' These three settings make the grid read-only: no row deletes, cell edits or new
			' rows.
			Me.userControlDataGridavwLocations.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
			Me.userControlDataGridavwLocations.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
			Me.userControlDataGridavwLocations.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

			' Row filtering, group-by on the band and single-column sorting on header click stay
			' available to the user.
			Me.userControlDataGridavwLocations.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
			Me.userControlDataGridavwLocations.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridavwLocations.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            ' LoadDefault must run first because it sets parameterSeted. Without a fixed filter no
            ' fill happens at load, and the grid stays empty until Refresh or FillAll.
            LoadDefault()
            If parameterSeted Then
                ' Paged filling is turned on for the automatic fill; FillAll switches it off
                ' temporarily.
                Me.userControlDataGridavwLocations.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Becomes True only in LoadDefault, when FillByRow supplies a non-null strDescription;
        ''' nothing here resets it.
        ''' </summary>
        Dim parameterSeted As Boolean

        Private Sub LoadDefault()
            ' The filter box is cleared first, so without a usable FillByRow the fill uses an
            ' empty description.
            textstrDescription.Text = ""

            If Not m_FillByRow Is Nothing Then
                Dim param As String = ""
                If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not m_FillByRow("strDescription") Is System.DBNull.Value Then
                    FormHelperClass.SetValue(Me.textstrDescription, m_FillByRow("strDescription").ToString(), m_FillByRow.Table.Columns("strDescription").DataType)
                    parameterSeted = True
                    ' The value is fixed by the caller, so both the editor and its label are
                    ' hidden.
                    Me.textstrDescription.Visible = False
                    label1strDescription.Visible = False
                    ' Builds a comma-prefixed list that Substring(1) trims below; for
                    ' strDescription "North", param becomes ",North " and the caption ends with
                    ' "North ".
                    param = param + "," + CStr(m_FillByRow("strDescription").ToString()) + " "
                End If
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select + "avwLocations " + Deklarit.Resources.Resources.For + " " + param.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith + "avwLocations " + Deklarit.Resources.Resources.For + " " + param.Substring(1)
                    End If
                End If
            End If

        End Sub

        Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub


        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try


                ' The grid parameter is copied from the text box on every fill, so whatever the
                ' box holds at that moment is the filter used.
                Me.userControlDataGridavwLocations.ParameterstrDescription = Me.textstrDescription.Text


                Me.userControlDataGridavwLocations.Fill()
                ' The controller's work item must be the selection-list type in Select mode and
                ' the work-with type otherwise, or this cast throws outside the Deklarit.Exception
                ' catch.
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.Controller.WorkItem, WorkItems.aLocationsSelectionListWorkItem).DataSet = Me.userControlDataGridavwLocations.DataView.Table.DataSet
                Else
                    CType(Me.Controller.WorkItem, WorkItems.avwLocationsWorkWithWorkItem).DataSet = Me.userControlDataGridavwLocations.DataView.Table.DataSet
                End If
            Catch exp As Deklarit.Exception
                ' Only library exceptions raised during the fill are shown, as an information box;
                ' other exceptions propagate to the caller.
                ShowMessage(exp.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            'este evento lo utilizamos para dejar el numericEditor con el contenido del mismo seleccionado
            Dim animaux As Infragistics.Win.UltraWinEditors.UltraNumericEditor

            animaux = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            animaux.SelectAll()
        End Sub

        ''' <summary>
        ''' Produces a detached row of the parameter table holding the current filter text; the row
        ''' is never added to the table.
        ''' </summary>
        Private Function GetParameterRow() As System.Data.DataRow
            Dim dt As DataTable = GetParameterDataTable()
            Dim dr As DataRow = dt.NewRow()
            dr("strDescription") = CObj(textstrDescription.Text)
            Return dr
        End Function


        ''' <summary>
        ''' Shared, so callers can get the parameter schema without an instance: a table named
        ''' "Parameters" with a single string column, strDescription.
        ''' </summary>
        Public Overloads Shared Function GetParameterDataTable() As System.Data.DataTable
            Dim dt As DataTable = New DataTable("Parameters")
            Dim c As DataColumn
            c = New DataColumn("strDescription", GetType(System.String))
            dt.Columns.Add(c)
            Return dt
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activates the first row when the grid has any rows; an empty grid is left unchanged.
            If Me.userControlDataGridavwLocations.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwLocations.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridavwLocations.DataGrid.Rows(0).Activate()
            End If
        End Sub


        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
                Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim fillByPageValue As Boolean
                fillByPageValue = Me.userControlDataGridavwLocations.DataGrid.FillByPage
                Me.userControlDataGridavwLocations.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridavwLocations.DataGrid.FillByPage = fillByPageValue
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
                Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Refills using the current paging setting and the current filter text.
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
                Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Cancelling the dialog skips the export. On OK, the grid's rows are written to
                ' the chosen .xls file, which is then opened with its associated application.
                Using xlsSaveFileDialog As New System.Windows.Forms.SaveFileDialog
                xlsSaveFileDialog.DefaultExt = "xls"
                xlsSaveFileDialog.Filter = "Excel file (*.xls)|*.xls"

                If xlsSaveFileDialog.ShowDialog = DialogResult.OK Then
                    Using ultraGridExcelExporter As UltraGridExcelExporter = New UltraGridExcelExporter()
                    ultraGridExcelExporter.Export(Me.userControlDataGridavwLocations.DataGrid, xlsSaveFileDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(xlsSaveFileDialog.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
            Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog is bound to the grid print document only on first use; later
            ' calls reuse that binding. This setup runs even when the work item is not active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
            Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' CurrentDataRow may be Nothing when the grid has no current row, and that Nothing
                ' is what the host then receives. Setting DialogResult on the parent form closes
                ' it when it is shown modally.
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is active and a current row exists.
            Return (Me.Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
        End Function

        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' A CurrentRowIndex of -1 means no current row. Otherwise the index is looked up
                ' in the control's DataView; for example, index 2 returns DataView.Item(2).Row.
                If Me.userControlDataGridavwLocations.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return CType(Me.userControlDataGridavwLocations.DataView.Item(Me.userControlDataGridavwLocations.DataGrid.CurrentRowIndex).Row, System.Data.DataRow)
                End If
            End Get
        End Property

    End Class
End Namespace
