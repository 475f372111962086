' A reusable panel that lists equipment rows in a read-only grid, filtered by code, description
' and an active flag, either for picking one row or for browsing. The host sets WorkWithMode and
' FillByRow before the load handler runs. FillByRow pre-fills the filter inputs, hides them and
' sets parameterSeted, so loading fills the grid at once. FillData pushes the filter values into
' the grid control, fills it and hands the resulting DataSet to the controller's work item. The
' FillAll, Refresh, ExportExcel, Print and Select commands act only while that work item is
' active, and Select stores the current row before closing the parent dialog with OK.
Imports Infragistics.Win.UltraWinGrid.UltraGrid
Imports Infragistics.Win.UltraWinEditors.UltraTextEditor
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage

Imports Deklarit.Practices.CompositeUI

Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts

    <SmartPart()> _
    Public Class avwEquipmentUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider
        Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region " Windows Form Designer generated code "

        ''' <summary>
        ''' InitializeComponent must run first because every later step, including the event hookup
        ''' and Localize, touches designer-created controls.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' These starting texts last only until WorkWithMode or FillByRow is set, because both
            ' setters call SetSmartPartInfoInformation, which overwrites the title and
            ' description.
            Me.smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwEquipmentDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwEquipmentDescription)

            Me.infoProvider = New SmartPartInfoProvider()
            ' The provider holds this single info object, so GetSmartPartInfo answers from it.
            infoProvider.Items.Add(Me.smartPartInfo1)

            AddHandler Me.userControlDataGridavwEquipment.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate


            Localize()

        End Sub

        ''' <summary>
        ''' Label captions come from resources, so the filter labels follow the resource culture
        ''' rather than designer text.
        ''' </summary>
        Private Sub Localize()
            label1strCode.Text = StringResources.avwEquipmentstrCodeParameter
            label1strDescription.Text = StringResources.avwEquipmentstrDescriptionParameter
            label1blnIsActive.Text = StringResources.avwEquipmentblnIsActiveParameter
        End Sub

#End Region
#Region "ISmartPartInfoProvider Members"

        ''' <summary>
        ''' Delegates to the provider built in the constructor, which returns the registered info
        ''' matching the requested type.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region
#Region "Fields"

        Private smartPartInfo1 As SmartPartInfo
        Private infoProvider As SmartPartInfoProvider
        ''' <summary>
        ''' Nearly every command and FillData read m_Controller.WorkItem, so the controller must be
        ''' injected before any of them run.
        ''' </summary>
        Private m_Controller As Controllers.aEquipmentController
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Only SelectHandler writes this, so SelectedRow stays Nothing until a row is picked.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        Private m_FillByRow As DataRow
        ''' <summary>
        ''' Set by LoadDefault once at least one non-null value has been copied from FillByRow, and
        ''' the load handler then fills the grid without waiting for the user.
        ''' </summary>
        Private parameterSeted As Boolean
#End Region
#Region "Properties"

        ''' <summary>
        ''' The builder creates a fresh controller for this control and assigns it here while
        ''' building the smart part.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As Controllers.aEquipmentController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As Controllers.aEquipmentController)
                Me.m_Controller = Value
            End Set
        End Property

#End Region
#Region "Builder Methods"

        ''' <summary>
        ''' Runs after the builder has injected the controller, so m_Controller.WorkItem is usable.
        ''' It registers the grid's selected-rows provider as a work item service so other parts can
        ''' read the selection.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim selectedRowsProvider As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwEquipmentDataSet)(Me.userControlDataGridavwEquipment.DataGrid)

            Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProvider)

        End Sub

#End Region
#Region "Presentation Methods"

        ''' <summary>
        ''' Besides the title, the mode chooses which double-click handler the load handler attaches
        ''' and which work item type FillData casts to.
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
                'NOT working with FillMethods for now
            End Set
        End Property

        ''' <summary>
        ''' Must be set before the load handler runs, because LoadDefault reads it only there.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return Me.m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Description is copied from Title, so ShowMessage captions its message boxes with the
        ''' same Select or Workwith text.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aEquipment ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aEquipment ", Deklarit.Resources.Resources.Workwith)
            End If

            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' The double-click wiring depends on m_WorkWithMode, so the mode must already be set here.
        ''' The grid is then locked against delete, update and add, with a filter row, group-by area
        ''' and multi-column header sorting.
        ''' </summary>
        Private Sub avwEquipmentUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridavwEquipment.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridavwEquipment.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            userControlDataGridavwEquipment.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwEquipment.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwEquipment.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridavwEquipment.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridavwEquipment.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwEquipment.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            ' Must precede the check below, since LoadDefault is where parameterSeted becomes
            ' True.
            LoadDefault()

            If parameterSeted Then
                ' Paging is enabled for this automatic fill, and FillAll turns it off temporarily
                ' when every row is wanted.
                userControlDataGridavwEquipment.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub

        ''' <summary>
        ''' For each of the three columns present in FillByRow with a non-null value, this copies
        ''' the value into its input, hides the input and its label so the user cannot change that
        ''' filter, and appends ",value " to the title part. Example: strCode "A1" and blnIsActive
        ''' True give ",A1 ,True ", shown as "A1 ,True ".
        ''' </summary>
        Private Sub LoadDefault()
            textstrCode.Text = ""
            textstrDescription.Text = ""

            If Not Me.m_FillByRow Is Nothing Then

                Dim strTitlePart As String = ""

                ' The Contains check lets FillByRow come from any table, and columns it lacks are
                ' simply skipped.
                If Me.m_FillByRow.Table.Columns.Contains("strCode") AndAlso m_FillByRow.Item("strCode") IsNot System.DBNull.Value Then
                    FormHelperClass.SetValue(textstrCode, m_FillByRow("strCode").ToString, m_FillByRow.Table.Columns("strCode").DataType)
                    parameterSeted = True
                    textstrCode.Visible = False
                    label1strCode.Visible = False
                    strTitlePart = strTitlePart + "," + m_FillByRow("strCode").ToString + " "
                End If

                If Me.m_FillByRow.Table.Columns.Contains("strDescription") AndAlso m_FillByRow.Item("strDescription") IsNot System.DBNull.Value Then
                    FormHelperClass.SetValue(textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
                    parameterSeted = True
                    textstrDescription.Visible = False
                    label1strDescription.Visible = False
                    strTitlePart = strTitlePart + "," + m_FillByRow("strDescription").ToString + " "
                End If

                If Me.m_FillByRow.Table.Columns.Contains("blnIsActive") AndAlso m_FillByRow.Item("blnIsActive") IsNot System.DBNull.Value Then
                    ' The check box gets the value's text form, and FormHelperClass.SetValue
                    ' converts it using the column's DataType.
                    FormHelperClass.SetValue(checkblnIsActive, m_FillByRow("blnIsActive").ToString, m_FillByRow.Table.Columns("blnIsActive").DataType)
                    parameterSeted = True
                    checkblnIsActive.Visible = False
                    label1blnIsActive.Visible = False
                    strTitlePart = strTitlePart + "," + m_FillByRow("blnIsActive").ToString + " "
                End If

                If parameterSeted Then

                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        ' Substring(1) drops the leading comma that the first appended value
                        ' brought with it.
                        Me.Text = Deklarit.Resources.Resources.Select + "avwEquipment " + Deklarit.Resources.Resources.For + " " + strTitlePart.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith + "avwEquipment " + Deklarit.Resources.Resources.For + " " + strTitlePart.Substring(1)
                    End If

                End If

            End If

        End Sub
        ''' <summary>
        ''' Attached in Select mode only, so double-clicking a row acts like the Select command.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Only Deklarit.Exception is caught and shown. Other exceptions, including a failed work
        ''' item cast below, propagate to the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try
                userControlDataGridavwEquipment.ParameterstrCode = Me.textstrCode.Text
                userControlDataGridavwEquipment.ParameterstrDescription = Me.textstrDescription.Text
                ' The check box state is always sent, so the active flag filters every fill, even
                ' when its input is hidden.
                userControlDataGridavwEquipment.ParameterblnIsActive = Me.checkblnIsActive.Checked
                userControlDataGridavwEquipment.Fill()

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' Which work item type to cast to follows the mode, so the controller's work
                    ' item must match the mode set on this view.
                    CType(m_Controller.WorkItem, WorkItems.aEquipmentSelectionListWorkItem).DataSet = Me.userControlDataGridavwEquipment.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, WorkItems.avwEquipmentWorkWithWorkItem).DataSet = Me.userControlDataGridavwEquipment.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception

                ShowMessage(ex.Message)

            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selecting all on entry means typing replaces the current number instead of inserting
        ''' into it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim item As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender

            item.SelectAll()
        End Sub
#Region "Security Command Parameters"
        ''' <summary>
        ''' The row comes from NewRow and is never added to the table; it only carries the current
        ''' filter inputs in the parameter schema.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim table As DataTable = GetParameterDataTable()

            Dim row As DataRow = table.NewRow

            'Se settean los valores de la interfaz

            row("strCode") = Me.textstrCode.Text
            row("strDescription") = Me.textstrDescription.Text
            row("blnIsActive") = Me.checkblnIsActive.Checked

            Return row

        End Function

        ''' <summary>
        ''' Shared so callers can get the schema without an instance. Its column names match the
        ''' ones LoadDefault looks for, so a row of this shape can be passed back as FillByRow.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim table As New DataTable("Parameters")

            Dim column As DataColumn

            column = New DataColumn("strCode", GetType(String))
            table.Columns.Add(column)

            column = New DataColumn("strDescription", GetType(String))
            table.Columns.Add(column)

            column = New DataColumn("blnIsActive", GetType(Boolean))
            table.Columns.Add(column)

            Return table
        End Function
#End Region


        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()


        End Sub

        ''' <summary>
        ''' The Count check keeps an empty grid from failing on Rows(0).
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If Me.userControlDataGridavwEquipment.DataGrid.Rows.Count > 0 AndAlso Me.userControlDataGridavwEquipment.DataGrid.Rows(0) IsNot Nothing Then
                Me.userControlDataGridavwEquipment.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Has an event-handler signature so it can subscribe to component events, and it refills
        ''' using the current filter inputs.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)


            FillData()

        End Sub


        ''' <summary>
        ''' Turns paging off so one fill loads every matching row, then restores the previous
        ''' setting. If FillData throws something other than Deklarit.Exception, the restore is
        ''' skipped.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim actual As Boolean = userControlDataGridavwEquipment.DataGrid.FillByPage
                userControlDataGridavwEquipment.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwEquipment.DataGrid.FillByPage = actual
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then


                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Exports the grid to the chosen .xls path and then opens the file with the shell's
        ''' associated application. Cancelling the dialog does nothing.
        ''' </summary>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)

            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using saveFileDialog As New SaveFileDialog()

                saveFileDialog.DefaultExt = "xls"
                saveFileDialog.Filter = "Excel file (*.xls)|*.xls"

                If saveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Using ultraGridExcelExporter1 As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    ultraGridExcelExporter1.Export(Me.userControlDataGridavwEquipment.DataGrid, saveFileDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(saveFileDialog.FileName)
                End If
                End Using
            End If
        End Sub
        ''' <summary>
        ''' If you like teo use another Print Preview change this form
        ''' You only must change the parent of the user control
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>
        ''' </remarks>
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The print document is attached on the first print only and reused after that. This
            ' setup runs even when the work item is inactive.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"

                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        ''' <summary>
        ''' Stores the current row and then sets the parent form's DialogResult to OK, which closes
        ''' a modally shown dialog so its caller can read SelectedRow.
        ''' </summary>
        <LocalCommandHandler("Select")> _
         Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)

            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                m_RowSelected = Me.CurrentDataRow

                Me.ParentForm.DialogResult = DialogResult.OK

            End If

        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If CurrentDataRow IsNot Nothing Then
            End If
        End Sub


        ''' <summary>
        ''' True only when the work item is active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing)
        End Function
        ''' <summary>
        ''' A CurrentRowIndex of -1 means no current row. Any other index is used directly as a
        ''' position in the grid control's DataView, so the two must stay in the same order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If Me.userControlDataGridavwEquipment.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridavwEquipment.DataView.Item(Me.userControlDataGridavwEquipment.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

    End Class
End Namespace
