' Shows a read-only, filterable grid of measure units, either for picking one row (Select mode) or
' for browsing (work-with mode). The host sets WorkWithMode and FillByRow through IFilteredView,
' and each of those setters rewrites the smart-part title. avwMeasureUnitsUserControl_Load
' attaches the double-click action for the current mode, locks the grid against edits and calls
' LoadDefault, which copies a strDescription value from FillByRow into a hidden filter box.
' FillData passes the filter text to the grid, fills it and hands the resulting DataSet to the
' controller's work item. The Refresh, FillAll, ExportExcel, Print and Select commands act only
' while that work item is active.
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Namespace SmartParts

<SmartPart()> _
Public Class avwMeasureUnitsUserControl
    Inherits  System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements IFilteredView

    ''' <summary>
    ''' Builds the smart-part info from resource strings and registers it in its own provider, which
    ''' GetSmartPartInfo later answers from. Row activation is hooked here, while the double-click
    ''' hook waits until the mode is known.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Llamada requerida para el Diseñador de Windows Forms.
        InitializeComponent()
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwMeasureUnitsDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwMeasureUnitsDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        AddHandler Me.userControlDataGridavwMeasureUnits.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()
    End Sub

    Private Sub Localize()
        Me.label1strDescription.Text = StringResources.avwMeasureUnitsstrDescriptionParameter
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#Region "  Controller and CompositeWorkItem for this form  "
    Private m_Controller As aMeasureUnitsController

    ''' <summary>
    ''' CreateNew makes the object builder create a fresh controller for this view, so m_Controller
    ''' is set before AddSelectedRowProviderService runs.
    ''' </summary>
    <CreateNew()> Public Property Controller() As aMeasureUnitsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aMeasureUnitsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs once build-up is complete. It registers the grid's selected-row provider in the
    ''' controller's work item under the ISelectedRowsProviderService key.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUpAttribute()> Public Sub AddSelectedRowProviderService()
        Dim svc As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwMeasureUnitsDataSet) = _
                        New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwMeasureUnitsDataSet)(Me.userControlDataGridavwMeasureUnits.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), svc)
    End Sub


    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' The mode decides the title here and, in the load routine, which double-click handler is
    ''' attached, so it must be set before that routine runs.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' Only a strDescription column that exists and is not DBNull is used; it becomes a fixed
    ''' filter.
    ''' </summary>
    Private m_FillByRow As DataRow
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    ''' <summary>
    ''' Set only by SelectHandler; it stays Nothing until then, or if no row was current.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
#End Region

    Private infoProvider As SmartPartInfoProvider
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    ''' <summary>
    ''' For example, in Select mode the title becomes the Select resource text followed by "
    ''' aMeasureUnits ". The description copies the title, so message boxes share the same caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aMeasureUnits ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aMeasureUnits ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwMeasureUnitsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode a double-click goes through Select_Click to SelectHandler, which sets
            ' the parent form's DialogResult.
            AddHandler Me.userControlDataGridavwMeasureUnits.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridavwMeasureUnits.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' The grid is view-only: no delete, update or new rows.
        Me.userControlDataGridavwMeasureUnits.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridavwMeasureUnits.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridavwMeasureUnits.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

        ' Users can still filter rows, group by dragging headers and sort on several columns at
        ' once.
        Me.userControlDataGridavwMeasureUnits.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridavwMeasureUnits.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwMeasureUnits.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

        LoadDefault()

        ' The grid fills on its own only when LoadDefault found a parameter. Otherwise it stays
        ' empty until a Refresh or FillAll command.
        If parameterSeted Then
            userControlDataGridavwMeasureUnits.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub

    ''' <summary>
    ''' Starts False and is only ever set to True by LoadDefault; nothing resets it.
    ''' </summary>
    Dim parameterSeted As Boolean
    Private Sub LoadDefault()

        'inicialization of the parameters with default values
        Me.textstrDescription.Text = ""
        
        If Not m_FillByRow Is Nothing Then
            Dim title As String = ""
            ' Both checks are needed: the column may be absent from the passed row's table, and a
            ' DBNull value is skipped.
            If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not m_FillByRow("strDescription") Is DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
                parameterSeted = True
                ' The box and label are hidden so the user cannot change a filter that the caller
                ' fixed.
                Me.textstrDescription.Visible = False
                Me.label1strDescription.Visible = False
                ' Each value is prefixed with a comma so Substring(1) can drop the first one. A
                ' strDescription of "Kg" gives ",Kg ", and the caption ends in "Kg ".
                title = title & "," & m_FillByRow("strDescription").ToString & " "
            End If
            If (parameterSeted) Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & "avwMeasureUnits " & Deklarit.Resources.Resources.For & " " & title.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwMeasureUnits " & Deklarit.Resources.Resources.For & " " & title.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Only Deklarit.Exception is caught and shown. Any other exception, including a failed cast of
    ''' the work item, reaches the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            Me.userControlDataGridavwMeasureUnits.ParameterstrDescription = Me.textstrDescription.Text
            Me.userControlDataGridavwMeasureUnits.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The work item's type depends on the mode, so the cast must match the mode the
                ' host set.
                CType(m_Controller.WorkItem, aMeasureUnitsSelectionListWorkItem).DataSet = Me.userControlDataGridavwMeasureUnits.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, avwMeasureUnitsWorkWithWorkItem).DataSet = Me.userControlDataGridavwMeasureUnits.DataView.Table.DataSet
            End If
        Catch gEx As Deklarit.Exception
            ShowMessage(gEx.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting all the text on entry lets typing replace the old value.
        Dim numericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub

    ''' <summary>
    ''' The row comes from a fresh table and is never added to it; it only carries the current
    ''' filter value.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dtParameters As DataTable = GetParameterDataTable()
        Dim Row_Values As DataRow

        Row_Values = dtParameters.NewRow
        Row_Values("strDescription") = Me.textstrDescription.Text
        Return Row_Values
    End Function

    ''' <summary>
    ''' The single string column mirrors the one filter parameter, strDescription.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim tableParameters As DataTable = New DataTable("Parameters")
        Dim col_Values As DataColumn

        col_Values = New DataColumn("strDescription", GetType(String))
        tableParameters.Columns.Add(col_Values)

        Return tableParameters
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, _
         ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub

    Private Sub DefaultAction()

    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has any rows.
        If Me.userControlDataGridavwMeasureUnits.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwMeasureUnits.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwMeasureUnits.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Refills regardless of the work item's status, unlike the command handlers below.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' Saves FillByPage, clears it so every record loads, then restores it. Exceptions other
        ' than Deklarit.Exception escape FillData before the restore runs.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            'in the paged vew we fill all the records (set FillByPage to false)
            Dim fillByPage As Boolean = userControlDataGridavwMeasureUnits.DataGrid.FillByPage
            userControlDataGridavwMeasureUnits.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwMeasureUnits.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Both Using blocks dispose the dialog and exporter. The saved file is then opened
            ' with the application registered for it.
            Using saveFileDialog As New SaveFileDialog
            saveFileDialog.DefaultExt = "xls"
            saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExporter.Export(userControlDataGridavwMeasureUnits.DataGrid, saveFileDialog.FileName)
                End Using
                Process.Start(saveFileDialog.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The print document is attached lazily on the first Print command, even when the work
        ' item is inactive.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' CurrentDataRow may be Nothing when no row is active; SelectedRow then returns Nothing
        ' even though the dialog result is OK.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then

        End If

    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is active and a grid row is current.
        Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current; any other value indexes the grid's
            ' DataView.
            If userControlDataGridavwMeasureUnits.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridavwMeasureUnits.DataView(userControlDataGridavwMeasureUnits.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class

End Namespace
