' Shows order-part rows in a read-only grid, filtered by an order ID and a part ID, and is hosted
' as a smart part inside a CompositeUI work item. The constructor builds the tab title info, and
' the WorkWithMode and FillByRow setters refresh it. When the control loads, it locks the grid,
' seeds both filters (from FillByRow where that row has them) and fills the grid at once only if a
' filter came from that row. FillData parses the two filter boxes, fills the grid and gives the
' resulting DataSet to the controller's work item, whose type depends on the mode. The command
' handlers act only while that work item is Active; Select stores the current row and closes the
' parent form with OK.
Imports System.Globalization
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports ValtatiaGeneric

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services

Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.CompositeUI.Commands
Imports Resources = Deklarit.Resources.Resources


Namespace SmartParts

	'''-----------------------------------------------------------------------------
	''' <summary>
	''' avwOrderPartsUserControl
	''' </summary>
	'''-----------------------------------------------------------------------------
	<SmartPart()> _
    Partial Public Class avwOrderPartsUserControl
        Implements ISmartPartInfoProvider
        Implements IFilteredView

#Region " Controllers Declaration "

        ''' <summary>
        ''' CreateNew makes ObjectBuilder build a fresh controller and pass it through this setter;
        ''' most methods below read m_Controller.WorkItem, so they depend on this injection having
        ''' happened.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aOrderPartsController
            Get
                Return m_Controller
            End Get

            Set(ByVal Value As aOrderPartsController)
                m_Controller = Value
            End Set
        End Property

#End Region

#Region "Services Declaration "
        ' Put here the properties that are decorated with the Services Attribute
		<OnBuiltUp()> _
		Public Sub AddSelectedRowProviderService()

			' OnBuiltUp runs after injection, so m_Controller is set here; it registers a provider
			' over this grid's selected rows as the work item's ISelectedRowsProviderService.
			Dim aSelectedRowsProviderService As New UltraGridSelectedRowsProviderService(Of avwOrderPartsDataSet)(Me.userControlDataGridavwOrderParts.DataGrid)
			m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), aSelectedRowsProviderService)

        End Sub
#End Region

#Region "Private Members"
        ''' <summary>
        ''' The mode decides the tab title, the double-click action, the window text and which work
        ''' item type FillData casts to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode

        ''' <summary>
        ''' Set only by SelectHandler and read back through SelectedRow.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' A caller-supplied row; LoadDefault uses its lngOrderID and lngPartID columns, where
        ''' present and non-null, as fixed filter values.
        ''' </summary>
        Private m_FillByRow As DataRow
		Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
		Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider ' Hold the info to show into the tab of workspace that contains this User Control
        Private m_Controller As aOrderPartsController

#End Region

#Region "Public members"
        ''' <summary>
        ''' Setting the mode rewrites the tab title at once, because SetSmartPartInfoInformation
        ''' reads m_WorkWithMode.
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

        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                 m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Stays Nothing until SelectHandler runs while the work item is Active.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

#End Region

#Region "Public Methods"

        'Fill the Grid with data
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                ' Both boxes start at "0" from LoadDefault, so an untouched filter parses to 0. A
                ' value that is not a whole number in the current culture makes Long.Parse throw,
                ' and the catch below handles only Deklarit.Exception.
                Me.userControlDataGridavwOrderParts.ParameterlngOrderID = Long.Parse(Me.textlngOrderID.Value.ToString(), CultureInfo.CurrentCulture())
                Me.userControlDataGridavwOrderParts.ParameterlngPartID = Long.Parse(Me.textlngPartID.Value.ToString(), CultureInfo.CurrentCulture())
                Me.userControlDataGridavwOrderParts.Fill()
                ' The cast must match the work item built for the mode: Select expects
                ' aOrderPartsSelectionListWorkItem, and any other mode expects
                ' avwOrderPartsWorkWithWorkItem. A mismatch raises InvalidCastException.
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, aOrderPartsSelectionListWorkItem).DataSet = Me.userControlDataGridavwOrderParts.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, avwOrderPartsWorkWithWorkItem).DataSet = Me.userControlDataGridavwOrderParts.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ' Fill errors from Deklarit appear in a message box captioned with the smart part
                ' description instead of propagating.
                ShowMessage(ex.Message)
            End Try
        End Sub

#End Region

#Region "Private Methods"

		''' <summary>
		''' InitializeComponent must run before the AddHandler line, since it creates the grid
		''' control. smartPartInfo1 must exist before any WorkWithMode or FillByRow setter runs,
		''' because both dereference it.
		''' </summary>
		Public Sub New()

			MyBase.New()

			'This call is required by the Windows Form Designer.
			InitializeComponent()

            'Add any initialization after the InitializeComponent() call
			smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Resources.Providerfor & " " & StringResources.avwOrderPartsDescription, Resources.WorkWithTitle & " " & StringResources.avwOrderPartsDescription)

			' The provider holds the same smartPartInfo1 object, so later Title changes are what
			' GetSmartPartInfo returns.
			infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
			infoProvider.Items.Add(smartPartInfo1)
			AddHandler Me.userControlDataGridavwOrderParts.DataGrid.AfterRowActivate, New EventHandler(AddressOf DataGrid_AfterRowActivate)

			Localize()
		End Sub
		Private Sub Localize()
            'Add the names and what to show into the controls

			Me.label1lngOrderID.Text = StringResources.avwOrderPartslngOrderIDParameter
			Me.label1lngPartID.Text = StringResources.avwOrderPartslngPartIDParameter
		End Sub

        ' Create the smart Part information for the SmartPart of this UserControl
        'to visualize the Title of the nethe Tab of the SmartPart in the form
        Private parameterSeted As Boolean

        ''' <summary>
        ''' Delegates to infoProvider, whose only item is smartPartInfo1.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' Title becomes the localized Select or Workwith word followed by " aOrderParts ".
        ''' Description copies it and is used as the ShowMessage caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aOrderParts ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aOrderParts ", Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        'Default Settings of the component. Set different values or add optional settings if you need
        Private Sub avwOrderPartsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

			' The double-click action is fixed when the control loads: in Select mode it completes
			' the selection, otherwise it goes to DataGrid_DoubleClickRow. The mode therefore has
			' to be set before load.
			If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
				' In Select mode, a double-click on a row selects the current row.
				AddHandler Me.userControlDataGridavwOrderParts.DataGrid.DoubleClickRow, AddressOf Select_Click
			Else
            AddHandler Me.userControlDataGridavwOrderParts.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
			End If

			' Rows cannot be deleted, edited or added. Users can still filter rows, group them by
			' dragging headers into the group-by area, and sort by clicking a single header.
			Me.userControlDataGridavwOrderParts.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
			Me.userControlDataGridavwOrderParts.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
			Me.userControlDataGridavwOrderParts.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridavwOrderParts.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridavwOrderParts.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridavwOrderParts.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

			' LoadDefault has to run first because it is what sets parameterSeted.
			LoadDefault()
            ' The grid fills automatically, in pages, only when FillByRow supplied at least one
            ' non-null key; otherwise it stays empty until Refresh or FillAll.
            If parameterSeted Then
                Me.userControlDataGridavwOrderParts.DataGrid.FillByPage = True 'FACCIO IL FILL
                Me.FillData()
            End If
        End Sub

        'Initialize values
        Private Sub LoadDefault()
            ' Both filters reset to "0" and are overwritten below only from FillByRow.
            Me.textlngOrderID.Text = "0"
            Me.textlngPartID.Text = "0"
            'On New Window assign value of parameters to the filter
            If Not m_FillByRow Is Nothing Then 'ENTER IF AVW
                Dim titleAdd As String = ""
                ' A key counts only if its column exists and is not DBNull. Its value goes into
                ' the box converted by the column's data type, and the box and its label are
                ' hidden so the user cannot change a fixed filter.
                If m_FillByRow.Table.Columns.Contains("lngOrderID") AndAlso Not m_FillByRow("lngOrderID") Is DBNull.Value Then 'ENTER IF COLUMN EXIST
                    FormHelperClass.SetValue(Me.textlngOrderID, m_FillByRow("lngOrderID").ToString, m_FillByRow.Table.Columns("lngOrderID").DataType)
                    parameterSeted = True
                    Me.textlngOrderID.Visible = False
                    Me.label1lngOrderID.Visible = False
                    ' Each key appends "," plus its value and a space. For example, order 12 and
                    ' part 7 give ",12 ,7 ", and Substring(1) on the next lines yields "12 ,7 ".
                    titleAdd = titleAdd & "," & m_FillByRow("lngOrderID").ToString & " "
                End If 'ENTER IF COLUMN EXIST
                If m_FillByRow.Table.Columns.Contains("lngPartID") AndAlso Not m_FillByRow("lngPartID") Is DBNull.Value Then 'ENTER IF COLUMN EXIST
                    FormHelperClass.SetValue(Me.textlngPartID, m_FillByRow("lngPartID").ToString, m_FillByRow.Table.Columns("lngPartID").DataType)
                    parameterSeted = True
                    Me.textlngPartID.Visible = False
                    Me.label1lngPartID.Visible = False
                    titleAdd = titleAdd & "," & m_FillByRow("lngPartID").ToString & " "
                End If 'ENTER IF COLUMN EXIST
                ' The window text becomes the mode word, "avwOrderParts ", the localized For word,
                ' a space and the collected key values.
                If parameterSeted Then 'ENTER IF SEVERAL PARAMETER ARE SETTED
                    If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Resources.Select + "avwOrderParts " + Resources.For & " " & titleAdd.Substring(1)
                    Else
                        Me.Text = Resources.Workwith + "avwOrderParts " + Resources.For & " " & titleAdd.Substring(1)
                    End If
                End If 'ENTER IF SEVERAL PARAMETER ARE SETTED
            End If 'ENTER IF AVW
        End Sub

        ''' <summary>
        ''' Adapts the grid's DoubleClickRow event, whose args pass as EventArgs, to SelectHandler.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Sub

        ''' <summary>
        ''' Selects the editor's whole content on entry, so typing replaces the value rather than
        ''' appending to it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim editor As UltraNumericEditor = CType(sender, UltraNumericEditor)
            editor.SelectAll()
        End Sub

        'Restituisce il datarow che contiene i valori da associare alla chiave
        Private Function GetParameterRow() As DataRow
            ' Builds a row that NewRow does not add to the table, holding the current filter
            ' values parsed as Int64 to match GetParameterDataTable's schema.
            Dim dataTableTemp As DataTable = GetParameterDataTable()
            Dim row As DataRow
            row = dataTableTemp.NewRow()
            row("lngOrderID") = Long.Parse(Me.textlngOrderID.Value.ToString(), CultureInfo.CurrentCulture())
            row("lngPartID") = Long.Parse(Me.textlngPartID.Value.ToString(), CultureInfo.CurrentCulture())
            Return row
        End Function

        'Create the DataTable for the populate
        Public Shared Function GetParameterDataTable() As DataTable
            ' A table named "Parameters" with two Int64 columns, whose names match the ones
            ' LoadDefault looks for in FillByRow.
            Dim dataTableTemp As New DataTable("Parameters")
            Dim column As DataColumn

            column = New DataColumn("lngOrderID", GetType(System.Int64))
            dataTableTemp.Columns.Add(column)
            column = New DataColumn("lngPartID", GetType(System.Int64))
            dataTableTemp.Columns.Add(column)
            Return dataTableTemp
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        End Sub

        Private Sub DefaultAction()

        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activates the first row only when the grid has at least one row.
            If Me.userControlDataGridavwOrderParts.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwOrderParts.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridavwOrderParts.DataGrid.Rows(0).Activate()
            End If
        End Sub

#End Region

#Region "Event Handlers"

        'Fill the Grid in the form with data
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            ' Reruns FillData with whatever the filter boxes currently hold.
            Me.FillData()

        End Sub

            ''' <summary>
            ''' Turns paging off so FillData loads every matching row, then restores the previous
            ''' FillByPage setting.
            ''' </summary>
            <LocalCommandHandler("FillAll")> _
            Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
                If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                    Dim fillByPage As Boolean = Me.userControlDataGridavwOrderParts.DataGrid.FillByPage()
                    Me.userControlDataGridavwOrderParts.DataGrid.FillByPage = False
                    Me.FillData()
                    Me.userControlDataGridavwOrderParts.DataGrid.FillByPage = fillByPage
                End If
            End Sub

            ''' <summary>
            ''' Refills with the current filters, but only while the work item is Active.
            ''' </summary>
            <LocalCommandHandler("Refresh")> _
            Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
                If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                    Me.FillData()
                End If
            End Sub

            <LocalCommandHandler("ExportExcel")> _
            Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
                If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                    ' Cancelling the dialog does nothing. After the grid is exported to the chosen
                    ' .xls file, Process.Start opens it with the shell's associated application.
                    Using aFileDialog As New SaveFileDialog()
                    aFileDialog.DefaultExt = "xls"
                    aFileDialog.Filter = "Excel file (*.xls)|*.xls"
                    If aFileDialog.ShowDialog() = DialogResult.OK Then
                        Using gridExcelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                        gridExcelExporter.Export(Me.userControlDataGridavwOrderParts.DataGrid, aFileDialog.FileName)
                        End Using
                        System.Diagnostics.Process.Start(aFileDialog.FileName)
                    End If
                    End Using
                    End If
            End Sub

            <LocalCommandHandler("Print")> _
            Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
                ' The preview dialog is attached to the grid print document on first use; this
                ' happens even when the work item is inactive, but the dialog is shown only while
                ' it is Active.
                If IsNothing(ultraPrintPreviewDialog1.Document) Then
                    ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                    ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                    ultraPrintPreviewDialog1.Document.DocumentName = ""
                    ultraPrintPreviewDialog1.Text = ""
                End If
                If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                    Me.ultraPrintPreviewDialog1.ShowDialog(Me)
                End If
            End Sub

            <LocalCommandHandler("Select")> _
            Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
                ' Stores the grid's current row, which may be Nothing, and sets the parent form's
                ' DialogResult to OK; this closes the form when it is shown modally, so the caller
                ' can then read SelectedRow.
                If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                    m_RowSelected = Me.CurrentDataRow
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub

#End Region

#Region "Validation and helper Methods"
        Private Function InValidState() As Boolean
            ' True only while the work item is Active and the grid has a current row.
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no current row; otherwise the index is looked up in the
                ' control's DataView and the underlying DataRow is returned.
                If Me.userControlDataGridavwOrderParts.DataGrid().CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridavwOrderParts.DataView()(Me.userControlDataGridavwOrderParts.DataGrid().CurrentRowIndex).Row()
                End If
            End Get
        End Property

    #End Region

    End Class
End Namespace
