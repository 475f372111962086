' Lists quote sections in a read-only Infragistics grid, filtered by one description parameter,
' and works either as a work-with view or as a selection list depending on WorkWithMode. The host
' sets WorkWithMode and FillByRow before the control loads. On Load the control wires the
' double-click behaviour and locks the grid against edits. LoadDefault then copies strDescription
' from FillByRow into the hidden filter textbox, which triggers an immediate paged fill. FillData
' passes that text to the grid control's Fill and hands the resulting DataSet to the controller's
' work item. The toolbar commands do their work only while that work item is active, and Select
' stores the current row and closes the parent form with OK.
Imports System.Drawing.Printing

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Printing

Imports BusinessFrameWork

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI

Imports Deklarit.Practices.CompositeUI.Services


Namespace SmartParts
Partial Public Class avwQuoteSectionsUserControl
    Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' The smart-part info is built before any mode is known, so its title here is provisional and
    ''' is rewritten by SetSmartPartInfoInformation whenever WorkWithMode or FillByRow is set.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        InitializeComponent()

        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwQuoteSectionsDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwQuoteSectionsDescription)
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)


        AddHandler userControlDataGridavwQuoteSections.DataGrid.AfterRowActivate, New System.EventHandler(AddressOf DataGrid_AfterRowActivate)
        Localize()

    End Sub

#Region " Localize - Changing language handling "
    Private Sub Localize()
        label1strDescription.Text = StringResources.avwQuoteSectionsstrDescriptionParameter

    End Sub

#End Region

#Region " ISmartPartInfoProvider Interface "

    Private infoProvider As SmartPartInfoProvider

    Private smartPartInfo1 As SmartPartInfo


    ''' <summary>
    ''' Delegates to the provider, whose only item is smartPartInfo1.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region " IFilteredView Interface "

    ''' <summary>
    ''' CreateNew asks the ObjectBuilder to create and inject a new controller during build-up.
    ''' FillData and every command handler dereference m_Controller without a null check, so they
    ''' rely on this injection.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As Controllers.aQuoteSectionsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aQuoteSectionsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after build-up, so the controller is already injected. It registers a selected-rows
    ''' provider over the grid in the work item's services under the ISelectedRowsProviderService
    ''' type.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()

        Dim service As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwQuoteSectionsDataSet)(userControlDataGridavwQuoteSections.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
    End Sub

    Dim m_Controller As Controllers.aQuoteSectionsController

    ''' <summary>
    ''' Besides retitling the smart-part info, the mode decides on Load which double-click handler
    ''' is attached. In FillData it also decides which work item type the controller's work item is
    ''' cast to.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode

        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Dim m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode


    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value

        End Set
    End Property
    Dim m_FillByMethod As String = ""
    ''' <summary>
    ''' If this row has a non-DBNull strDescription column, Load uses it as a fixed filter.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Dim m_FillByRow As DataRow

    ''' <summary>
    ''' Assigned only by SelectHandler. It stays Nothing until a selection is made, and is Nothing
    ''' if no grid row was current at that moment.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get

    End Property

    Dim m_RowSelected As DataRow
#End Region

#Region " Form Level Event Handling "
    ''' <summary>
    ''' The title is the localized Select or Workwith word followed by fixed text. The description
    ''' copies the title, so ShowMessage uses it as the message box caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
            smartPartInfo1.Title = String.Format("{0} aQuoteSections ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aQuoteSections ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' Set only by LoadDefault when FillByRow supplied a description; Load then fills the grid at
    ''' once.
    ''' </summary>
    Dim parameterSeted As Boolean

    Private Sub avwQuoteSectionsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The double-click behaviour is attached once, on Load, so WorkWithMode must be set before
        ' the control loads. In select mode a double-click on a row selects the
        ' current row.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridavwQuoteSections.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwQuoteSections.DataGrid.DoubleClickRow, New DoubleClickRowEventHandler(AddressOf Me.DataGrid_DoubleClickRow)
        End If

        ' The grid is view-only: no deleting, editing or adding rows. Filtering, group-by and
        ' single-column sorting stay available.
        userControlDataGridavwQuoteSections.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridavwQuoteSections.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridavwQuoteSections.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridavwQuoteSections.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridavwQuoteSections.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridavwQuoteSections.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
        ' LoadDefault must run before the parameterSeted check below, because it is what sets the
        ' flag.
        LoadDefault()


        If parameterSeted Then
            userControlDataGridavwQuoteSections.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub

    ''' <summary>
    ''' Clears the filter first. If FillByRow carries a strDescription, the value goes into the
    ''' textbox, and both textbox and label are hidden so the user cannot change the filter. Each
    ''' value is prefixed with a comma that Substring(1) later drops. For a description "Roof",
    ''' titleString becomes ",Roof " and the form text ends with "Roof ".
    ''' </summary>
    Private Sub LoadDefault()
        textstrDescription.Text = ""
        Dim titleString As String
        Dim colArray() As String
        If Not m_FillByRow Is Nothing Then
            titleString = ""
            If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not m_FillByRow.Item("strDescription") Is System.DBNull.Value Then
                FormHelperClass.SetValue(textstrDescription, m_FillByRow.Item("strDescription").ToString(), m_FillByRow.Table.Columns("strDescription").DataType)
                parameterSeted = True
                textstrDescription.Visible = False
                label1strDescription.Visible = False
                titleString = titleString + "," + m_FillByRow.Item("strDescription").ToString() + " "
            End If

            If parameterSeted Then

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "avwQuoteSections " + Deklarit.Resources.Resources.For + " " + titleString.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "avwQuoteSections " + Deklarit.Resources.Resources.For + " " + titleString.Substring(1)
                End If
            End If

        End If

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#End Region

    ''' <summary>
    ''' The textbox text is the grid control's only parameter. After the fill, the DataSet behind
    ''' the grid's DataView is stored on the work item, cast to the selection-list or work-with type
    ''' to match the mode. Only Deklarit.Exception is caught and shown; any other exception,
    ''' including a failed cast, propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

        Try
            userControlDataGridavwQuoteSections.ParameterstrDescription = textstrDescription.Text
            userControlDataGridavwQuoteSections.Fill()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, WorkItems.aQuoteSectionsSelectionListWorkItem).DataSet = userControlDataGridavwQuoteSections.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.avwQuoteSectionsWorkWithWorkItem).DataSet = userControlDataGridavwQuoteSections.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selects the whole value when a numeric editor gains focus, so typing replaces it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim control As UltraNumericEditor = CType(sender, UltraNumericEditor)
        control.SelectAll()
    End Sub

    ''' <summary>
    ''' NewRow returns a detached row with the parameter table's schema; the row is not added to the
    ''' table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim parameterDataTable As DataTable = GetParameterDataTable()
        Dim row As DataRow = parameterDataTable.NewRow()
        row.Item("strDescription") = textstrDescription.Text
        Return row
    End Function

    ''' <summary>
    ''' Shared, so callers can get the parameter schema without an instance. It has a single string
    ''' column, strDescription, matching the filter textbox.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim parameterDataTable As New DataTable("Parameters")
        Dim column As New DataColumn("strDescription", GetType(System.String))
        parameterDataTable.Columns.Add(column)
        Return parameterDataTable

    End Function


#Region "UltraGrid Handling"
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
    End Sub
    Private Sub DefaultAction()
    End Sub
    ''' <summary>
    ''' Rows(0) is touched only after the count check, so an empty grid activates nothing.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridavwQuoteSections.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwQuoteSections.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwQuoteSections.DataGrid.Rows(0).Activate()
        End If
    End Sub
#End Region

#Region " Toolbar Event Handling "

    ''' <summary>
    ''' Refills like RefreshHandler but without the active-status check; its signature fits events
    ''' that pass ComponentEventArgs.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    ''' <summary>
    ''' Turns off FillByPage so this one fill loads all rows, then restores the previous setting so
    ''' later refreshes page as before.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean = userControlDataGridavwQuoteSections.DataGrid.FillByPage
            userControlDataGridavwQuoteSections.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwQuoteSections.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub


    ''' <summary>
    ''' Cancelling the dialog does nothing. Otherwise the grid is written to the chosen file, the
    ''' exporter is disposed, and Process.Start opens the file with the program the shell associates
    ''' with it.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using saveFileDialog1 As New SaveFileDialog
            saveFileDialog1.DefaultExt = "xls"
            saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialog1.ShowDialog = DialogResult.OK Then
                Using excelExport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                excelExport.Export(userControlDataGridavwQuoteSections.DataGrid, saveFileDialog1.FileName)
                End Using
                Process.Start(saveFileDialog1.FileName)
            End If
            End Using

        End If
    End Sub

    ''' <summary>
    ''' The preview dialog is bound to the grid print document only on the first call; later calls
    ''' reuse it. This setup runs even when the work item is inactive, but the preview is shown only
    ''' while it is active.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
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
    ''' Setting the parent form's DialogResult closes that form when it was shown modally, so the
    ''' caller can then read SelectedRow.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK


        End If

    End Sub
#End Region

#Region " User Validation Operations "

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then

        End If

    End Sub
    ''' <summary>
    ''' True only when the work item is active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function
#End Region

#Region "Helper Functions"

    ''' <summary>
    ''' CurrentRowIndex of -1 means no current row. Any other value indexes the grid control's
    ''' DataView, and the underlying DataRow at that position is returned.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridavwQuoteSections.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridavwQuoteSections.DataView(userControlDataGridavwQuoteSections.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

End Class
End Namespace
