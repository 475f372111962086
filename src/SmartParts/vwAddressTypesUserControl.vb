' Shows address type rows in a grid that cannot be edited, with two filter inputs: a text box and
' a check box. The host sets WorkWithMode, FillMethod and FillByRow through IFilteredView. On
' Load, the control wires up double-click, locks the grid and copies any non-null values from
' FillByRow into the filter inputs, hiding them. It then fills the grid only when such a value was
' found. FillData sends the filter values to the grid control, fills it and gives the resulting
' DataSet to the controller's work item. The local command handlers act only while that work item
' is Active, and in select mode SelectHandler records the current row and closes the parent form
' with OK.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Resources
Imports NetAdvantage.WorkItems
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Printing
Imports Infragistics.Win.Misc
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports System.Data
Imports DeKlaritLibrary
Imports NetAdvantage.SmartParts
Imports ValtatiaGeneric
Imports DeKlarit.Win.Helper
Namespace SmartParts
<SmartPart()> _
Public Class vwAddressTypesUserControl
    Inherits UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

#Region "workitem properties"

    ''' <summary>
    ''' Every command handler and FillData reach through m_Controller.WorkItem, so this field must
    ''' be set before any of them run.
    ''' </summary>
    Private m_Controller As xAddressTypesController
    ''' <summary>
    ''' CreateNew has the object builder create a controller and assign it here during build-up,
    ''' before the OnBuiltUp method below runs.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As xAddressTypesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As xAddressTypesController)
            m_Controller = Value
        End Set
    End Property


    ''' <summary>
    ''' Runs after build-up, once Controller is set. It registers a provider over the grid's
    ''' selected rows in the controller's work item under ISelectedRowsProviderService, so other
    ''' parts of that work item can read the selection.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowProviderService As New UltraGridSelectedRowsProviderService(Of vwAddressTypesDataSet)(userControlDataGridvwAddressTypes.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowProviderService)
    End Sub

#End Region

#Region "Attribute "
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler and exposed through SelectedRow. It stays Nothing until a
    ''' selection is made.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' Set to True by LoadDefault when FillByRow supplies at least one non-null filter value. Load
    ''' uses it to decide whether to fill the grid automatically.
    ''' </summary>
    Private parameterSeted As Boolean
    Private infoProvider As SmartPartInfoProvider

#End Region

    ''' <summary>
    ''' Builds the single SmartPartInfo entry from resource strings and hooks row activation. Row
    ''' double-click is wired later, at Load, because it depends on the mode.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        smartPartInfo1 = New SmartPartInfo(Resources.Providerfor & " " & StringResources.vwAddressTypesDescription, Resources.WorkWithTitle & " " & StringResources.vwAddressTypesDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridvwAddressTypes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub

    Private Sub Localize()
        Me.label1strAddressType.Text = StringResources.vwAddressTypesstrAddressTypeParameter
        Me.label1blnIsActive.Text = StringResources.vwAddressTypesblnIsActiveParameter
    End Sub

#Region "ISmartPartInfoProvider Members"

    ''' <summary>
    ''' Delegates to infoProvider, whose only item is smartPartInfo1, so title changes made by
    ''' SetSmartPartInfoInformation show up here.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo

        Return infoProvider.GetSmartPartInfo(smartPartInfoType)

    End Function

#End Region

#Region "IFilteredView Members"

    ''' <summary>
    ''' Setting the mode immediately rewrites the smart part title and description.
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
    ''' Also refreshes the title, although the title text depends only on the mode.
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
    ''' Picks the Select or Workwith resource by mode, followed by a fixed literal. The description
    ''' copies the title, and ShowMessage uses it as the message box caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xAddressTypes ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xAddressTypes ", Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub
#End Region

    Private Sub vwAddressTypesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Handlers are attached at Load, so WorkWithMode must be set before the control loads. In
        ' select mode a double-click on a row selects the current row.
        Dim TheModeIsSelect As Boolean = m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select
        If TheModeIsSelect Then
            AddHandler userControlDataGridvwAddressTypes.DataGrid.DoubleClickRow, AddressOf Select_Click

        Else
            AddHandler userControlDataGridvwAddressTypes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is read-only: no delete, update or add-new. Row filtering, group-by and
        ' single-column header sorting stay available.
        userControlDataGridvwAddressTypes.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridvwAddressTypes.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridvwAddressTypes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridvwAddressTypes.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridvwAddressTypes.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy

        userControlDataGridvwAddressTypes.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' LoadDefault must run first because it is what sets parameterSeted.
        LoadDefault()

        If (parameterSeted) Then
            ' An automatic fill at Load is paged, while FillAll turns paging off for its fill.
            userControlDataGridvwAddressTypes.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub
    Private Sub LoadDefault()
        'erase things
        Me.textstrAddressType.Text = ""


        ' For each of the two filter columns that exists in FillByRow and is not DBNull, the value
        ' is copied into its input. The input and its label are then hidden, since the caller
        ' fixed that value.
        If Not m_FillByRow Is Nothing Then
            Dim parameters As String
            parameters = ""

            If m_FillByRow.Table.Columns.Contains("strAddressType") AndAlso Not (m_FillByRow("strAddressType") Is DBNull.Value) Then
                FormHelperClass.SetValue(Me.textstrAddressType, m_FillByRow("strAddressType").ToString, m_FillByRow.Table.Columns("strAddressType").DataType)
                parameterSeted = True
                Me.textstrAddressType.Visible = False
                Me.label1strAddressType.Visible = False
                parameters += "," & m_FillByRow("strAddressType").ToString & " "
            End If

            If m_FillByRow.Table.Columns.Contains("blnIsActive") AndAlso Not (m_FillByRow("blnIsActive") Is DBNull.Value) Then
                FormHelperClass.SetValue(Me.checkblnIsActive, m_FillByRow("blnIsActive").ToString, m_FillByRow.Table.Columns("blnIsActive").DataType)
                parameterSeted = True
                Me.checkblnIsActive.Visible = False
                Me.label1blnIsActive.Visible = False
                parameters += "," & m_FillByRow("blnIsActive").ToString & " "
            End If

            ' For example, strAddressType "Home" and blnIsActive True build ",Home ,True ", and
            ' Substring(1) drops the leading comma to give "Home ,True ". This runs only when at
            ' least one value was appended, so the string is never empty here.
            If parameterSeted Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "vwAddressTypes " & Resources.For & " " & parameters.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "vwAddressTypes " & Resources.For & " " & parameters.Substring(1)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Attached as the double-click handler in select mode, so double-clicking a row behaves like
    ''' the Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Reads the current input values whether the inputs are visible or hidden. The work item is
    ''' cast to the selection-list type in select mode and to the work-with type otherwise. Only
    ''' Deklarit.Exception is caught and shown, so other exceptions, including a failed cast,
    ''' propagate.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try

            userControlDataGridvwAddressTypes.ParameterstrAddressType = Me.textstrAddressType.Text
            userControlDataGridvwAddressTypes.ParameterblnIsActive = Me.checkblnIsActive.Checked
            userControlDataGridvwAddressTypes.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, xAddressTypesSelectionListWorkItem).DataSet = userControlDataGridvwAddressTypes.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, vwAddressTypesWorkWithWorkItem).DataSet = userControlDataGridvwAddressTypes.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Selects all text on entry. The sender must be an UltraNumericEditor or the cast throws.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numeric As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numeric.SelectAll()
    End Sub

    ''' <summary>
    ''' NewRow creates a row with the parameter schema that is not added to the table; it holds the
    ''' current filter values.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim parametersTable As DataTable = GetParameterDataTable()
        Dim parameterRow As DataRow = parametersTable.NewRow
        parameterRow("strAddressType") = Me.textstrAddressType.Text
        parameterRow("blnIsActive") = Me.checkblnIsActive.Checked
        Return parameterRow
    End Function

    ''' <summary>
    ''' Column names and types match the ones LoadDefault looks for in FillByRow: a String
    ''' strAddressType and a Boolean blnIsActive.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable

        Dim parameterTable As New DataTable("Parameters")
        Dim parameterColumn As DataColumn


        parameterColumn = New DataColumn("strAddressType", GetType(System.String))
        parameterTable.Columns.Add(parameterColumn)

        parameterColumn = New DataColumn("blnIsActive", GetType(System.Boolean))
        parameterTable.Columns.Add(parameterColumn)

        Return parameterTable
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()

    End Sub

    ''' <summary>
    ''' Activates the first row only when the grid has at least one row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        If userControlDataGridvwAddressTypes.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridvwAddressTypes.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridvwAddressTypes.DataGrid.Rows(0).Activate()
        End If


    End Sub

    ''' <summary>
    ''' Has an event-handler signature so it can be attached to a component event; it simply refills
    ''' the grid.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#Region "Local Commands Events"

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ' Paging is turned off just for this fill and then restored. FillData handles
            ' Deklarit.Exception itself, so the restore still runs in that case.
            Dim fillByPage As Boolean = userControlDataGridvwAddressTypes.DataGrid.FillByPage
            userControlDataGridvwAddressTypes.DataGrid.FillByPage = False
            FillData()
            userControlDataGridvwAddressTypes.DataGrid.FillByPage = fillByPage
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' If the dialog is cancelled, nothing is exported. On OK, the grid is written to the
            ' chosen file and the file is opened with its associated program.
            Using saveFileDialog1 As New System.Windows.Forms.SaveFileDialog
            saveFileDialog1.DefaultExt = "xls"
            saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                Using excelExpoter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExpoter.Export(userControlDataGridvwAddressTypes.DataGrid, saveFileDialog1.FileName)
                End Using
                System.Diagnostics.Process.Start(saveFileDialog1.FileName)
            End If
            End Using
        End If
    End Sub


    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

        ' On the first call only, the grid print document is attached to the preview dialog. This
        ' setup happens even when the work item is not Active; only showing the dialog checks the
        ' status.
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

    ''' <summary>
    ''' The stored row is Nothing when the grid has no current row. Setting the parent form's
    ''' DialogResult closes it when it is shown modally, and the caller then reads SelectedRow.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub

#End Region


    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)

        If CurrentDataRow Is Nothing Then
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' True only when the work item is Active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

    ''' <summary>
    ''' A CurrentRowIndex of -1 means there is no current row. Any other value is used as a position
    ''' in the grid control's DataView to get the underlying DataRow.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridvwAddressTypes.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridvwAddressTypes.DataView(userControlDataGridvwAddressTypes.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class
End Namespace
