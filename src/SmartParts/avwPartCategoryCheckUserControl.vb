' A filterable list of part categories hosted in a composite UI work item, backed by a grid user
' control that fills by one strDescription parameter. The work item sets WorkWithMode and
' FillByRow before the control loads. FillByRow can preset the description, hide its input and
' trigger a paged fill when the Load routine runs. FillData pushes the parameter into the grid
' control, fills it, and hands the resulting DataSet to the work item, cast by mode. Command
' handlers act only while the controller's work item is active, and Select stores the current row
' in SelectedRow and sets the parent form's result to OK.
#Region "Imports"
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Services
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports DeKlarit.Practices.CompositeUI.BuilderStrategies
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports ValtatiaGeneric
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports DeKlarit.Practices.CompositeUI.NetAdvantage.Services
#End Region

Namespace SmartParts

    ''' <summary>
    ''' Implements ISmartPartInfoProvider so the host can read its title and description, and
    ''' IFilteredView so the work item can configure the view, fill it and read the chosen row.
    ''' </summary>
    <SmartPart()> _
    Public Class avwPartCategoryCheckUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView

#Region "Fields"
        ''' <summary>
        ''' Holds the title and description shown by the host. SetSmartPartInfoInformation rewrites
        ''' it, and its description also serves as the message box caption.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler and stays Nothing until a selection is made; it is Nothing as
        ''' well when no grid row was current.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Optional row of preset filter values. LoadDefault reads only its strDescription column,
        ''' and only if that column exists.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As aPartCategoriesController
        ''' <summary>
        ''' Becomes True when FillByRow supplies a non-null strDescription, and no shown code sets
        ''' it back to False. While it is False, the grid stays empty until a fill command runs.
        ''' </summary>
        Private parameterSeted As Boolean
#End Region
#Region "Constructors"
        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Starting title and description, built from resource strings plus the view
            ' description; both are replaced once WorkWithMode or FillByRow is set.
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwPartCategoryCheckDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwPartCategoryCheckDescription)
            infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            infoProvider.Items.Add(Me.smartPartInfo1)
            AddHandler userControlDataGridavwPartCategoryCheck.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            Me.Localize()
        End Sub


        Private Sub Localize()

            Me.label1strDescription.Text = StringResources.avwPartCategoryCheckstrDescriptionParameter
        End Sub
#End Region
#Region "ISmartPartInfoProvider Implementation"
        ''' <summary>
        ''' Delegates to a provider that holds only smartPartInfo1, so a request for that info type
        ''' returns it.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
#End Region

#Region "Methods"
        ''' <summary>
        ''' CreateNew makes ObjectBuilder create and inject a fresh controller when the control is
        ''' built. Every command handler reads Controller.WorkItem, so they all depend on this
        ''' injection.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aPartCategoriesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aPartCategoriesController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' OnBuiltUp runs after injection, so Controller is already set here. It registers a
        ''' service that exposes the grid's selected rows to the work item under
        ''' ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim selectedRowProviderService As New UltraGridSelectedRowsProviderService(Of avwPartCategoryCheckDataSet)(Me.userControlDataGridavwPartCategoryCheck.DataGrid)
            Me.Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowProviderService)
        End Sub
        ''' <summary>
        ''' Setting the mode refreshes the title at once, so the host shows a Select or a Work with
        ''' caption to match.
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


        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements IFilteredView.FillByRow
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
        ''' The title is the Select or Workwith resource followed by "aPartCategories". The
        ''' description is copied from the title, so message boxes get the same caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aPartCategories ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aPartCategories ", Deklarit.Resources.Resources.Workwith)
            End If

            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub
        ''' <summary>
        ''' LoadDefault must run before parameterSeted is checked, because it is what sets that flag
        ''' from FillByRow.
        ''' </summary>
        Private Sub avwPartCategoryCheckUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' In Select mode, a double-click on a row selects the current row and
            ' closes the dialog.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In Select mode a double-click goes through Select_Click to SelectHandler, which
                ' records the row and closes the dialog with OK.
                AddHandler userControlDataGridavwPartCategoryCheck.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                ' In the other modes a double-click reaches a handler with an empty body, so it
                ' has no effect.
                AddHandler userControlDataGridavwPartCategoryCheck.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' The grid is read-only: rows cannot be deleted, edited or added. The next line turns
            ' on row filtering.
            userControlDataGridavwPartCategoryCheck.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwPartCategoryCheck.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwPartCategoryCheck.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridavwPartCategoryCheck.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            ' OutlookGroupBy lets users group rows by dragging column headers, and a header click
            ' sorts by that one column.
            userControlDataGridavwPartCategoryCheck.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwPartCategoryCheck.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle


            LoadDefault()
            If parameterSeted Then
                ' An automatic fill from a preset parameter loads by page. FillAll turns paging
                ' off only for its own call.
                Me.userControlDataGridavwPartCategoryCheck.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub
        ''' <summary>
        ''' Clears the description box first, so a view without a preset filters on an empty
        ''' description. With a preset, SetValue copies it using the column's data type. The input
        ''' and its label are then hidden so the fixed filter can't be changed.
        ''' </summary>
        Private Sub LoadDefault()



            Me.textstrDescription.Text = ""


            Dim completeDescription As String
            If Not Me.m_FillByRow Is Nothing Then
                completeDescription = ""
                If Me.m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not (m_FillByRow("strDescription") Is DBNull.Value) Then
                    FormHelperClass.SetValue(Me.textstrDescription, m_FillByRow("strDescription").ToString, Me.m_FillByRow.Table.Columns("strDescription").DataType)
                    parameterSeted = True
                    Me.textstrDescription.Visible = False
                    Me.label1strDescription.Visible = False
                    ' Each preset adds a comma, its value and a space. For a description of Bolts
                    ' this gives ",Bolts ", and Substring(1) below strips the comma to leave
                    ' "Bolts ".
                    completeDescription &= "," & m_FillByRow("strDescription").ToString & " "

                End If
                If Me.parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        ' The caption is the mode resource, "avwPartCategoryCheck ", the For
                        ' resource, a space and the preset values, for example ending in "Bolts ".
                        Me.Text = String.Concat(Deklarit.Resources.Resources.Select, "avwPartCategoryCheck ", Deklarit.Resources.Resources.For, " ", completeDescription.Substring(1))
                    Else
                        Me.Text = String.Concat(Deklarit.Resources.Resources.Workwith, "avwPartCategoryCheck ", Deklarit.Resources.Resources.For, " ", completeDescription.Substring(1))
                    End If
                End If
            End If

        End Sub
        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectHandler(sender, e)

        End Sub
        ''' <summary>
        ''' Sends the current text box value to the grid as its parameter, fills the grid, then
        ''' stores the grid's DataSet on the work item. The work item is cast to the type that
        ''' matches the mode. Only Deklarit.Exception is caught and shown; any other exception
        ''' propagates.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Me.userControlDataGridavwPartCategoryCheck.ParameterstrDescription = Me.textstrDescription.Text

                Me.userControlDataGridavwPartCategoryCheck.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    DirectCast(Controller.WorkItem, aPartCategoriesSelectionListWorkItem).DataSet = Me.userControlDataGridavwPartCategoryCheck.DataView.Table.DataSet
                Else
                    DirectCast(Controller.WorkItem, avwPartCategoryCheckWorkWithWorkItem).DataSet = Me.userControlDataGridavwPartCategoryCheck.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub


        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            editor.SelectAll()
        End Sub
        ''' <summary>
        ''' Builds a row with the GetParameterDataTable schema holding the current description. The
        ''' row is detached and never added to the table.
        ''' </summary>
        Private Function GetParameterRow() As System.Data.DataRow
            Dim dt As System.Data.DataTable = GetParameterDataTable()
            Dim dr As System.Data.DataRow

            dr = dt.NewRow
            dr.Item("strDescription") = Me.textstrDescription.Text
            Return dr
        End Function
        ''' <summary>
        ''' Shared schema for the filter parameters: a table named "Parameters" with one string
        ''' column named strDescription, the same key LoadDefault reads from FillByRow.
        ''' </summary>
        Public Overloads Shared Function GetParameterDataTable() As System.Data.DataTable
            Dim dt As New System.Data.DataTable("Parameters")
            Dim dc As System.Data.DataColumn

            dc = New System.Data.DataColumn("strDescription", GetType(String))
            dt.Columns.Add(dc)

            Return dt
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        End Sub
        Private Sub DefaultAction()
        End Sub
        ''' <summary>
        ''' Activates the first row only when the grid has at least one row; on an empty grid it
        ''' does nothing.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridavwPartCategoryCheck.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwPartCategoryCheck.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridavwPartCategoryCheck.DataGrid.Rows(0).Activate()
            End If
        End Sub
        ''' <summary>
        ''' Its signature matches a ComponentEventArgs event, so it can be subscribed to one. Each
        ''' call refills the grid with the current parameter.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        'Command Handlers 
        <LocalCommandHandler("FillAll")> _
            Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Saves the paging flag and turns it off so one fill loads every row, then
                ' restores it so later refreshes page as before.
                Dim pbp As Boolean = userControlDataGridavwPartCategoryCheck.DataGrid.FillByPage
                userControlDataGridavwPartCategoryCheck.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwPartCategoryCheck.DataGrid.FillByPage = pbp
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
            Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Reloads with the current parameter and paging setting.
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub
        <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Both the dialog and the exporter are disposed by Using. A cancelled dialog
                ' exports nothing, and after a successful export Process.Start opens the file with
                ' the program associated with .xls.
                Using saveFileDialog As New SaveFileDialog
                saveFileDialog.DefaultExt = "xls"
                saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
                If saveFileDialog.ShowDialog = DialogResult.OK Then
                    Using gridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    gridExcelExporter.Export(Me.userControlDataGridavwPartCategoryCheck.DataGrid, saveFileDialog.FileName)
                    End Using
                    System.Diagnostics.Process.Start(saveFileDialog.FileName)
                End If
                End Using
            End If

        End Sub


        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog gets the grid print document on the first Print call only, and
            ' later calls reuse it. This setup runs even when the work item is not active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If

        End Sub

        <LocalCommandHandler("Select")> _
            Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Records the current row, which may be Nothing, then sets the parent form's
            ' DialogResult to OK; for a form shown modally, that closes it.
            If Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.CurrentDataRow Is Nothing Then

            End If
        End Sub
        ''' <summary>
        ''' True only when the work item is active and a grid row is current.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing
        End Function

        ''' <summary>
        ''' A CurrentRowIndex of -1 means no current row and yields Nothing. Any other index is used
        ''' as a position into the grid control's DataView, and that entry's underlying row is
        ''' returned.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If Me.userControlDataGridavwPartCategoryCheck.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridavwPartCategoryCheck.DataView(Me.userControlDataGridavwPartCategoryCheck.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

    End Class


End Namespace
