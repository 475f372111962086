' Hosts a read-only, filterable grid of company-type rows inside a composite UI shell. It acts
' either as a browse view or as a selection dialog, depending on WorkWithMode. The host sets
' WorkWithMode and FillByRow, and the object builder injects Controller and then calls
' AddSelectedRowProviderService. vwCompanyTypesUserControl_Load then reads the mode to wire
' double-click, and reads FillByRow to preset and hide the parameter inputs. FillData pushes the
' text box and check box values into the grid control, fills it, and hands the resulting DataSet
' to the controller's work item, whose concrete type must match the mode. The command handlers act
' only while that work item is Active, except that Print still binds its preview document when the
' work item is inactive.
Imports System
Imports System.IO

Imports System.ComponentModel

Imports System.Data
Imports System.Drawing.Printing

Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.EventTopics
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.Services ' Layer Supertype Name Space
Imports Deklarit.Practices.CompositeUI.NetAdvantage ' Layer Supertype Name Space
Imports Deklarit.Resources

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Documents
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class vwCompanyTypesUserControl
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
        Implements Deklarit.Practices.CompositeUI.IFilteredView

        ''' <summary>
        ''' The same info object is registered in infoProvider at construction and retitled whenever
        ''' WorkWithMode or FillByRow is set. Its Description also serves as the caption of message
        ''' boxes.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' LoadDefault reads this row's non-null strCompanyType and blnShow values, when those
        ''' columns exist, to preset the filter inputs; Nothing means no preset.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As Controllers.xCompanyTypesController
        ''' <summary>
        ''' Set by LoadDefault when FillByRow supplied at least one parameter value; only then does
        ''' load start an automatic paged fill. Nothing in this class resets it to False.
        ''' </summary>
        Private parameterSeted As Boolean

        ''' <summary>
        ''' Both titles join a localized prefix with the view description. The row-activation
        ''' handler is attached here, before load, and Localize then replaces the designer label
        ''' texts.
        ''' </summary>
        Public Sub New()
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Me.smartPartInfo1 = New SmartPartInfo(String.Format("{0} {1}", Resources.Providerfor, StringResources.vwCompanyTypesDescription), _
            String.Format("{0} {1}", Resources.WorkWithTitle, StringResources.vwCompanyTypesDescription))
            Me.infoProvider = New SmartPartInfoProvider
            Me.infoProvider.Items.Add(smartPartInfo1)
            AddHandler Me.userControlDataGridvwCompanyTypes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            Me.Localize()
        End Sub

        Private Sub Localize()
            Me.label1strCompanyType.Text = StringResources.vwCompanyTypesstrCompanyTypeParameter
            Me.label1blnShow.Text = StringResources.vwCompanyTypesblnShowParameter
        End Sub

        ''' <summary>
        ''' Return the SmartPartInfo based on the type of smartpart info
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            ' Delegates to infoProvider, which holds only smartPartInfo1.
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' CreateNew lets the object builder create a fresh controller for this view. It must be
        ''' set before AddSelectedRowProviderService runs, because that method reads its WorkItem.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As Controllers.xCompanyTypesController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As Controllers.xCompanyTypesController)
                Me.m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after build-up, once Controller is injected. It registers a service wrapping this
        ''' grid under ISelectedRowsProviderService in the controller's work item.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim service As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwCompanyTypesDataSet) = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwCompanyTypesDataSet)(Me.userControlDataGridvwCompanyTypes.DataGrid)
            Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
        End Sub

        ''' <summary>
        ''' Retitles the smart part info at once: Select gets the select prefix, and every other
        ''' mode gets the work-with prefix.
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
            End Set
        End Property

        ''' <summary>
        ''' Setting the row also retitles, though the title does not depend on the row; the row's
        ''' values reach the inputs only when LoadDefault runs during load.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Returns the row captured by the last Select command, or Nothing if none has run.
        ''' Assigning to the property name inside the getter sets the return value in VB.
        ''' </summary>
        Public ReadOnly Property [SelectedRow]() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                SelectedRow = m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' The title text ends with a trailing space. Description is copied from Title, so both
        ''' strings, and the message box captions that use Description, stay in step.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xCompanyTypes ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xCompanyTypes ", Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' The double-click handler is picked once, from the mode at load time, so WorkWithMode
        ''' must be set before the control loads. In Select mode a double-click on a row
        ''' selects and closes the dialog.
        ''' </summary>
        Private Sub vwCompanyTypesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridvwCompanyTypes.DataGrid.DoubleClickRow, AddressOf Select_Click

            Else
                AddHandler userControlDataGridvwCompanyTypes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If
            ' The grid is made read-only here, with no delete, edit or add, while row filtering,
            ' group-by and multi-column header sorting stay available.
            userControlDataGridvwCompanyTypes.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            userControlDataGridvwCompanyTypes.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            userControlDataGridvwCompanyTypes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridvwCompanyTypes.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            userControlDataGridvwCompanyTypes.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridvwCompanyTypes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            'Fill on Load Behaviour
            LoadDefault()

            ' Only a preset from FillByRow triggers a fill on load, and that fill is paged.
            ' Without a preset the grid stays empty until a Refresh or FillAll command.
            If parameterSeted Then
                userControlDataGridvwCompanyTypes.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub

        ''' <summary>
        ''' Only the text filter is cleared; the check box keeps its designer state unless FillByRow
        ''' supplies blnShow.
        ''' </summary>
        Private Sub LoadDefault()
            'strCompanyType
            textstrCompanyType.Text = ""

            ' For each parameter column that FillByRow carries with a non-null value, this copies
            ' the value into the input and hides the input and its label so the fixed filter
            ' cannot be changed. It also appends the value to a caption list.
            If Not m_FillByRow Is Nothing Then
                Dim strToShow As String = ""
                'strCompanyType
                If m_FillByRow.Table.Columns.Contains("strCompanyType") AndAlso Not m_FillByRow.Item("strCompanyType") Is DBNull.Value Then
                    FormHelperClass.SetValue(Me.textstrCompanyType, m_FillByRow("strCompanyType").ToString, m_FillByRow.Table.Columns("strCompanyType").DataType)
                    parameterSeted = True
                    Me.textstrCompanyType.Visible = False
                    Me.label1strCompanyType.Visible = False
                    strToShow += "," + m_FillByRow("strCompanyType").ToString + " "
                End If

                'blnShow
                If m_FillByRow.Table.Columns.Contains("blnShow") AndAlso Not m_FillByRow.Item("blnShow") Is DBNull.Value Then
                    FormHelperClass.SetValue(Me.checkblnShow, m_FillByRow("blnShow").ToString, m_FillByRow.Table.Columns("blnShow").DataType)
                    parameterSeted = True
                    Me.checkblnShow.Visible = False
                    Me.label1blnShow.Visible = False
                    strToShow += "," + m_FillByRow("blnShow").ToString + " "
                End If

                ' Each value adds a leading comma that Substring(1) drops. For example,
                ' strCompanyType "A" and blnShow True build ",A ,True ", and the caption ends with
                ' "A ,True ".
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Resources.Select + "vwCompanyTypes " + Resources.For + " " + strToShow.Substring(1)
                    Else
                        Me.Text = Resources.Workwith + "vwCompanyTypes " + Resources.For + " " + strToShow.Substring(1)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Lets a grid double-click in Select mode take the same path as the Select command.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Copies the current input values into the grid control's parameters before filling, so
        ''' hidden preset inputs still drive the query. The DirectCast requires the selection-list
        ''' work item in Select mode and the work-with work item otherwise. Only the caught
        ''' exception type is shown, as an information message.
        ''' </summary>
        Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try
                userControlDataGridvwCompanyTypes.ParameterstrCompanyType = textstrCompanyType.Text
                userControlDataGridvwCompanyTypes.ParameterblnShow = checkblnShow.Checked

                userControlDataGridvwCompanyTypes.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    DirectCast(m_Controller.WorkItem, WorkItems.xCompanyTypesSelectionListWorkItem).DataSet = userControlDataGridvwCompanyTypes.DataView.Table.DataSet
                Else
                    DirectCast(m_Controller.WorkItem, WorkItems.vwCompanyTypesWorkWithWorkItem).DataSet = userControlDataGridvwCompanyTypes.DataView.Table.DataSet
                End If
            Catch exc As Deklarit.Exception
                ShowMessage(exc.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Uses the smart part description as the caption.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub


        ''' <summary>
        ''' Selects the whole content on entry so typing replaces the value. Because sender is cast,
        ''' this handler must only be attached to UltraNumericEditor controls.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim numericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
            numericEditor.SelectAll()
        End Sub

        ''' <summary>
        ''' NewRow builds a detached row on the GetParameterDataTable schema without adding it to
        ''' the table, and it is filled from the current input values.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim paramTable As DataTable = GetParameterDataTable()
            Dim row As DataRow = paramTable.NewRow()


            'strCompanyType
            row("strCompanyType") = textstrCompanyType.Text
            'blnShow
            row("blnShow") = checkblnShow.Checked
            Return row
        End Function

        ''' <summary>
        ''' The schema for the two filter parameters. Its column names match those LoadDefault looks
        ''' for in FillByRow: strCompanyType as String and blnShow as Boolean. Being Shared, it can
        ''' be called without an instance.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim columnvalue As DataColumn
            Dim table As New DataTable("Parameters")
            'strCompanyType
            columnvalue = New DataColumn("strCompanyType", GetType(String))
            table.Columns.Add(columnvalue)
            'blnShow
            columnvalue = New DataColumn("blnShow", GetType(Boolean))
            table.Columns.Add(columnvalue)
            Return table
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        Private Sub DataGrid_SetFocus()
            ' The count is checked before indexing, so an empty grid leaves activation unchanged.
            If (Me.userControlDataGridvwCompanyTypes.DataGrid.Rows.Count > 0) AndAlso Not Me.userControlDataGridvwCompanyTypes.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridvwCompanyTypes.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' The signature fits a component event, and any such event refills the grid with the
        ''' current inputs.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As System.Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

        ''' <summary>
        ''' Turns paging off so every row loads, then restores the previous FillByPage value, so a
        ''' load-time paged setting survives the full fill.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim Value As Boolean = userControlDataGridvwCompanyTypes.DataGrid.FillByPage
                userControlDataGridvwCompanyTypes.DataGrid.FillByPage = False
                FillData()
                userControlDataGridvwCompanyTypes.DataGrid.FillByPage = Value
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub

        ''' <summary>
        ''' A CurrentRowIndex of -1 means there is no current row. Otherwise the index is applied to
        ''' the control's DataView, so it is a position in that view rather than in the table.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If userControlDataGridvwCompanyTypes.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridvwCompanyTypes.DataView(Me.userControlDataGridvwCompanyTypes.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property


        ''' <summary>
        ''' Refills with the current inputs and keeps whatever FillByPage setting is in effect.
        ''' </summary>
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Exports the grid to the chosen .xls path, then opens the file with the shell's
        ''' associated application. Cancelling the dialog does nothing, and both the dialog and the
        ''' exporter are disposed by their Using blocks.
        ''' </summary>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using SaveFileDialog As New SaveFileDialog
                SaveFileDialog.DefaultExt = "xls"
                SaveFileDialog.Filter = "Excel file (*.xls)|*.xls"
                If SaveFileDialog.ShowDialog = DialogResult.OK Then
                    Using gridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    gridExcelExporter.Export(userControlDataGridvwCompanyTypes.DataGrid, SaveFileDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(SaveFileDialog.FileName)
                End If
                End Using
            End If


        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog is bound to the grid print document on first use only, and its
            ' blank name and title are set at the same time. This binding happens even when the
            ' work item is inactive, but the dialog is shown only when the work item is Active.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If

        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Stores the current row, or Nothing if none is current, then closes the hosting
            ' dialog by setting DialogResult on the parent form, so a parent form must exist. The
            ' caller then reads the row through SelectedRow.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is Active and a current row exists.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function


    End Class
End Namespace
