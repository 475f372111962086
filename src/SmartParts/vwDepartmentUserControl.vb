' Lists departments in a read-only grid filtered by code, name and active flag, either to browse
' them or to pick one row. The host sets WorkWithMode, FillMethod and FillByRow before the control
' loads. When the load handler runs, LoadDefault copies any non-null FillByRow values into the
' filter editors and hides them; if any value was set, the grid fills at once, page by page.
' FillData pushes the editor values into the grid's parameters, fills the grid and hands the
' resulting DataSet to the controller's work item, whose expected type depends on the mode. The
' FillAll, Refresh, ExportExcel and Select commands act only while the work item is Active; Select
' stores the current row and closes the parent form with OK.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Infragistics.Win.Printing
Imports Microsoft.Practices.ObjectBuilder
Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports DeKlarit.Win.Helper
Imports DeKlarit.Practices.CompositeUI
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI.Services
Imports DeKlarit.Resources

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class vwDepartmentUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider
        Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region "Declarations"

        ''' <summary>
        ''' Read when the load handler runs, so it must be set before then; it picks the title text,
        ''' the double-click handler and the work item type that FillData casts to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler while the work item is active, and exposed through
        ''' SelectedRow; it stays Nothing until then.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String
        ''' <summary>
        ''' Optional row whose strCode, strName and blnIsActive columns preset the filters; a
        ''' missing column or a DBNull value leaves that filter to the user.
        ''' </summary>
        Private m_FillByRow As DataRow

#End Region
#Region "Constants"

#End Region
#Region "Variables"
        Private infoProvider As SmartPartInfoProvider
        Private smartPartInfo1 As SmartPartInfo
        Private m_Controller As xDepartmentController
        ''' <summary>
        ''' Set to True by LoadDefault when FillByRow supplies at least one value, and never set
        ''' back to False here; the load handler then fills the grid right away.
        ''' </summary>
        Private parameterSeted As Boolean ' Indicate if some parameter is seted
#End Region
        Public Sub New()


            m_FillByMethod = ""
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            'Besides the ISmartPartInfo interface, we can set some additional
            'information which we can then use or not.
            smartPartInfo1 = New SmartPartInfo(Resources.Providerfor & " " & StringResources.vwDepartmentDescription, Resources.WorkWithTitle & " " & StringResources.vwDepartmentDescription)
            ' The provider hands out smartPartInfo1 itself, so later title changes made by
            ' SetSmartPartInfoInformation show through GetSmartPartInfo.
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            ' Subscribed in the constructor because it does not depend on the mode, unlike the
            ' double-click handler, which is chosen on Load.
            AddHandler userControlDataGridvwDepartment.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            ' Runs after InitializeComponent so the localized label text replaces the designer
            ' text.
            Localize()
        End Sub

        Private Sub Localize()
            label1strCode.Text = StringResources.vwDepartmentstrCodeParameter
            label1strName.Text = StringResources.vwDepartmentstrNameParameter
            label1blnIsActive.Text = StringResources.vwDepartmentblnIsActiveParameter
        End Sub
#Region "ISmartPartInfo"

        ''' <summary>
        ''' Delegates to the provider, which answers for the requested ISmartPartInfo type.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region

        ''' <summary>
        ''' With CreateNew, ObjectBuilder creates a new controller and injects it when this smart
        ''' part is built.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As xDepartmentController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As xDepartmentController)
                m_Controller = Value
            End Set
        End Property

#Region "AddSelectedRowProviderService"
        ''' <summary>
        ''' Runs once building has finished, so m_Controller is already injected; it registers a
        ''' provider of the grid's selected rows, typed to vwDepartmentDataSet, in the controller's
        ''' work item under ISelectedRowsProviderService.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim selectedRowsProvider As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwDepartmentDataSet)(userControlDataGridvwDepartment.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProvider)
        End Sub
#End Region

        ''' <summary>
        ''' Each assignment recomputes the smart part title for the new mode.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Only stores the name; nothing else happens on assignment.
        ''' </summary>
        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value

            End Set
        End Property

        ''' <summary>
        ''' Stored for LoadDefault to read on load, and the title is recomputed.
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
        ''' In Select mode the title is the Select resource followed by " xDepartment "; in any
        ''' other mode it is the Workwith resource. Description mirrors the title and later serves
        ''' as the ShowMessage caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xDepartment ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xDepartment ", Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub vwDepartmentUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' In Select mode a double-click selects the row and closes the form; otherwise it goes
            ' to DataGrid_DoubleClickRow.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridvwDepartment.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler Me.userControlDataGridvwDepartment.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            ' Makes the grid read-only (no delete, edit or add) while still allowing row
            ' filtering, Outlook-style grouping and single-column sorting.
            userControlDataGridvwDepartment.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridvwDepartment.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridvwDepartment.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            userControlDataGridvwDepartment.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridvwDepartment.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridvwDepartment.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' LoadDefault must run before this check because it is what sets parameterSeted.
            LoadDefault()
            If parameterSeted Then
                ' The automatic fill pages its rows; FillAll turns paging off only for the length
                ' of its own fill.
                userControlDataGridvwDepartment.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub

        Private Sub LoadDefault()
            ' Only the two text editors are cleared; the check box keeps its current state.
            textstrCode.Text = ""
            textstrName.Text = ""

            If Not m_FillByRow Is Nothing Then
                ' Each preset value is added as "," & value & " ", and Substring(1) drops the
                ' first comma. Example: strCode "D01" and strName "Sales" build ",D01 ,Sales ",
                ' which shows as "D01 ,Sales ".
                Dim GeneratedControlData As String = ""

                ' A column counts only if it exists and is not DBNull; once its value is applied,
                ' the editor and its label are hidden so the user cannot change that filter.
                If m_FillByRow.Table.Columns.Contains("strCode") AndAlso Not m_FillByRow("strCode") Is DBNull.Value Then
                    FormHelperClass.SetValue(textstrCode, m_FillByRow("strCode").ToString, m_FillByRow.Table.Columns("strCode").DataType)
                    parameterSeted = True
                    textstrCode.Visible = False
                    label1strCode.Visible = False
                    GeneratedControlData &= "," & m_FillByRow("strCode").ToString & " "
                End If
                If m_FillByRow.Table.Columns.Contains("strName") AndAlso Not m_FillByRow("strName") Is DBNull.Value Then
                    FormHelperClass.SetValue(textstrName, m_FillByRow("strName").ToString, m_FillByRow.Table.Columns("strName").DataType)
                    parameterSeted = True
                    textstrName.Visible = False
                    label1strName.Visible = False
                    GeneratedControlData &= "," & m_FillByRow("strName").ToString & " "
                End If
                If m_FillByRow.Table.Columns.Contains("blnIsActive") AndAlso Not m_FillByRow("blnIsActive") Is DBNull.Value Then
                    ' The Boolean goes through its string form, with the column's data type passed
                    ' along so SetValue can convert it back.
                    FormHelperClass.SetValue(checkblnIsActive, m_FillByRow("blnIsActive").ToString, m_FillByRow.Table.Columns("blnIsActive").DataType)
                    parameterSeted = True
                    checkblnIsActive.Visible = False
                    label1blnIsActive.Visible = False
                    GeneratedControlData &= "," & m_FillByRow("blnIsActive").ToString & " "
                End If
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        ' The window text names the mode, then the preset values used as filters.
                        Me.Text = Resources.Select & "vwDepartment " & Resources.For & " " & GeneratedControlData.Substring(1)
                    Else
                        Me.Text = Resources.Workwith & "vwDepartment " & Resources.For & " " & GeneratedControlData.Substring(1)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Adapts the grid's double-click event to the Select command handler.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Empty text is passed as it is; FillData does not treat an empty editor as "no filter"
        ''' itself. Only Deklarit.Exception is caught and shown, so other exceptions reach the
        ''' caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try

                userControlDataGridvwDepartment.ParameterstrCode = textstrCode.Text


                userControlDataGridvwDepartment.ParameterstrName = textstrName.Text


                userControlDataGridvwDepartment.ParameterblnIsActive = checkblnIsActive.Checked
                userControlDataGridvwDepartment.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The cast requires an xDepartmentSelectionListWorkItem in Select mode and a
                    ' vwDepartmentWorkWithWorkItem otherwise; a mismatch throws
                    ' InvalidCastException, which the Catch above does not handle.
                    DirectCast(m_Controller.WorkItem, xDepartmentSelectionListWorkItem).DataSet = userControlDataGridvwDepartment.DataView.Table.DataSet
                Else
                    DirectCast(m_Controller.WorkItem, vwDepartmentWorkWithWorkItem).DataSet = userControlDataGridvwDepartment.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Uses the Description set by SetSmartPartInfoInformation as the caption.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            System.Windows.Forms.MessageBox.Show(msg, Me.smartPartInfo1.Description, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selects the whole numeric value when the editor gains focus, so typing replaces it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim txtField As UltraNumericEditor = CType(sender, UltraNumericEditor)
            txtField.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds an unattached row in the GetParameterDataTable schema holding the current filter
        ''' values.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dt As DataTable = GetParameterDataTable()
            Dim dr As DataRow = dt.NewRow()


            dr("strCode") = textstrCode.Text
            dr("strName") = textstrName.Text
            dr("blnIsActive") = checkblnIsActive.Checked
            Return dr
        End Function

        ''' <summary>
        ''' Shared, so callers can get the parameter schema without an instance; the column names
        ''' match those LoadDefault looks for in FillByRow.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim dt As DataTable = New DataTable("Parameters")
            Dim dc As DataColumn

            dc = New DataColumn("strCode", GetType(String))
            dt.Columns.Add(dc)


            dc = New DataColumn("strName", GetType(String))
            dt.Columns.Add(dc)


            dc = New DataColumn("blnIsActive", GetType(Boolean))
            dt.Columns.Add(dc)

            Return dt
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        End Sub

        Private Sub DefaultAction()

        End Sub

        ''' <summary>
        ''' Activates the first grid row, if there is one.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            ' Set focus to the first row
            If Me.userControlDataGridvwDepartment.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwDepartment.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridvwDepartment.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Refills the grid with the current filter values; the signature suits an event that
        ''' raises ComponentEventArgs.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

#Region "FillAll Command"
        '''<summary>
        ''' FillAll Command
        ''' </summary>
        ''' <remarks>This handler is defined as LocalCommandHandler and tis command is mapped 
        ''' with the FillAll button</remarks>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' Like the other commands, this does nothing unless the work item is Active.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Saves the paging mode, turns paging off to load every row, then puts the saved
                ' mode back.
                Dim FillMode As Boolean = userControlDataGridvwDepartment.DataGrid.FillByPage
                userControlDataGridvwDepartment.DataGrid.FillByPage = False
                FillData()
                userControlDataGridvwDepartment.DataGrid.FillByPage = FillMode
            End If

        End Sub
#End Region
#Region "Refresh Command"
        '''<summary>
        ''' Refresh Command
        ''' </summary>
        ''' <remarks>This handler is defined as LocalCommandHandler and tis command is mapped 
        ''' with the Refresh button</remarks>
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

#End Region
#Region "ExportExcel Command"
        '''<summary>
        ''' ExportExcel Command
        ''' </summary>
        ''' <remarks>This handler is defined as LocalCommandHandler and tis command is mapped 
        ''' with the ExportExcel button</remarks>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The Using blocks dispose of the dialog and the exporter; after export,
                ' Process.Start opens the .xls file with the program the shell associates with it.
                Using fileDialog As SaveFileDialog = New SaveFileDialog
                fileDialog.DefaultExt = "xls"
                fileDialog.Filter = "Excel file (*.xls)|*.xls"
                If fileDialog.ShowDialog = DialogResult.OK Then
                    Using UltraGridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    UltraGridExcelExporter.Export(userControlDataGridvwDepartment.DataGrid, fileDialog.FileName)
                    End Using
                    Process.Start(fileDialog.FileName)
                End If
                End Using
            End If
        End Sub
#End Region
#Region "Print Command"
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' On first use, the preview is bound to the grid print document; this runs even when
            ' the work item is not active.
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
#End Region
#Region "Select Command"
        '''<summary>
        ''' Select Command
        ''' </summary>
        ''' <remarks>This handler is defined as LocalCommandHandler and tis command is mapped 
        ''' with the Select button</remarks>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            'Select the record and close the form
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' CurrentDataRow is Nothing when the grid has no current row, so SelectedRow may
                ' be Nothing after OK; setting DialogResult closes a modally shown parent form.
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub
#End Region

        ''' <summary>
        ''' Fires on each row activation; the body does nothing with the row.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.CurrentDataRow Is Nothing Then

            End If
        End Sub



        ''' <summary>
        ''' True only when the work item is active and a current row exists.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no current row; any other index is looked up in the
                ' control's DataView.
                If Me.userControlDataGridvwDepartment.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridvwDepartment.DataView(Me.userControlDataGridvwDepartment.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

    End Class
End Namespace
