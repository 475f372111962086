' Shows variation rows in a read-only grid, filtered by one job ID, and serves as either a
' selection list or a work-with view. The host sets WorkWithMode and FillByRow through
' IFilteredView, and both setters retitle the shared smartPartInfo1. When
' avwVariationUserControl_Load runs, it wires double-click by mode and locks the grid. LoadDefault
' then copies lngJobID from FillByRow into the hidden text box and sets parameterSeted, and only
' then does FillData run. FillData fills the grid and passes the DataSet to the controller's
' WorkItem. The command handlers act only while that WorkItem is active.
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.CompilerServices

Imports ValtatiaGeneric
Imports Deklarit.Resources
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports System.IO
Imports System.Globalization
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.Printing
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI

Namespace SmartParts

''' <summary>
''' Implements ISmartPartInfoProvider so the shell can read the title and description. IFilteredView
''' lets a caller push the mode and the parameter row in, and read the chosen row back out.
''' </summary>
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class avwVariationUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements IFilteredView
    ''' <summary>
    ''' Chooses between select and work-with behaviour for the title, the double-click handler and
    ''' the WorkItem type that FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Assigned only by SelectHandler and exposed through SelectedRow. It can be Nothing if no grid
    ''' row was current.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Supplies the parameter value from the caller; LoadDefault reads only its lngJobID column.
    ''' </summary>
    Private m_FillByRow As DataRow

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    Private m_Controller As Controllers.aVariationsController
    ''' <summary>
    ''' Becomes True once LoadDefault finds a non-null lngJobID. Load uses it to decide whether to
    ''' fill the grid straight away.
    ''' </summary>
    Private parameterSeted As Boolean

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
        Resources.Providerfor & " " & StringResources.avwVariationDescription, _
        Resources.WorkWithTitle & " " & StringResources.avwVariationDescription)

        ' The provider holds the same smartPartInfo1 object that SetSmartPartInfoInformation later
        ' changes, so GetSmartPartInfo always returns the current title.
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)
        AddHandler Me.userControlDataGridavwVariation.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()
    End Sub
    Private Sub Localize()
        Me.label1lngJobID.Text = StringResources.avwVariationlngJobIDParameter
    End Sub


    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' ObjectBuilder injects a new controller instance when the control is built.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As Controllers.aVariationsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aVariationsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after injection, so m_Controller is already set. It registers the grid as the
    ''' selected-rows provider in the WorkItem's services.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim UltraGridSelectedRowsProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwVariationDataSet)(userControlDataGridavwVariation.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), UltraGridSelectedRowsProviderService)
    End Sub

    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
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

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' In select mode the title becomes Resources.Select followed by " aVariations ". Otherwise it
    ''' uses Resources.Workwith, and the description copies the title.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aVariations ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aVariations ", Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub avwVariationUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim condition As Boolean
        ' In select mode a double-click on a row selects the current row. Other modes
        ' get the row handler instead.
        condition = m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select
        ' The mode is read once, here. Changing WorkWithMode after this point does not rewire the
        ' double-click handler.
        If condition Then
            AddHandler userControlDataGridavwVariation.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwVariation.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid becomes read-only but still allows row filtering, Outlook-style group-by and
        ' single-column sorting.
        userControlDataGridavwVariation.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwVariation.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwVariation.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridavwVariation.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridavwVariation.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridavwVariation.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' LoadDefault must run before the check below because it is what sets parameterSeted.
        LoadDefault()
        condition = parameterSeted
        If condition Then
            ' The automatic fill pages its data. FillAll is the path that loads everything.
            userControlDataGridavwVariation.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' The default "0" keeps the Long.Parse in FillData valid when no parameter row was
        ' supplied.
        textlngJobID.Text = "0"
        Dim s As String
        Dim condition As Boolean
        condition = Not (m_FillByRow Is Nothing)
        If condition Then
            Dim b As Boolean
            s = ""

            ' The column must exist and hold a non-null value. Otherwise the text box stays
            ' visible with "0" so the user can type a job ID.
            b = m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso Not (m_FillByRow.Item("lngJobID") Is DBNull.Value)
            condition = b
            If condition Then
                FormHelperClass.SetValue(textlngJobID, m_FillByRow.Item("lngJobID").ToString(), m_FillByRow.Table.Columns("lngJobID").DataType)
                parameterSeted = True
                textlngJobID.Visible = False
                label1lngJobID.Visible = False
                ' Each value is added as a leading comma plus the value plus a space. For job 42,
                ' s is ",42 ", and Substring(1) below trims it to "42 ".
                s &= "," & m_FillByRow.Item("lngJobID").ToString() & " "
            End If
            ' This check guarantees s is non-empty, so Substring(1) cannot fail.
            condition = parameterSeted
            If condition Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "avwVariation " & Resources.For & " " & s.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "avwVariation " & Resources.For & " " & s.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try

            ' The parse uses the current culture. Only Deklarit.Exception is caught below, so a
            ' FormatException from non-numeric text propagates to the caller.
            userControlDataGridavwVariation.ParameterlngJobID = Long.Parse(textlngJobID.Value.ToString(), CultureInfo.CurrentCulture)
            userControlDataGridavwVariation.Fill()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The WorkItem's runtime type must match the mode, or the CType raises
                ' InvalidCastException.
                CType(m_Controller.WorkItem, WorkItems.aVariationsSelectionListWorkItem).DataSet = userControlDataGridavwVariation.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.avwVariationWorkWithWorkItem).DataSet = userControlDataGridavwVariation.DataView.Table.DataSet
            End If
        Catch x As Deklarit.Exception
            ShowMessage(x.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Overloads Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Selecting all text on entry means the user's first keystroke replaces the whole value.
        Dim s As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        s.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a row with the Parameters schema and the current job ID. The row is returned without
    ''' being added to its table.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim dt As DataTable = GetParameterDataTable()

        GetParameterRow = dt.NewRow()

        GetParameterRow("lngJobID") = Long.Parse(textlngJobID.Value.ToString(), CultureInfo.CurrentCulture)


    End Function

    ''' <summary>
    ''' Shared, so callers can get the parameter schema without an instance. The schema has a single
    ''' Long column named lngJobID.
    ''' </summary>
    Public Overloads Shared Function GetParameterDataTable() As DataTable
        Dim Parameterdt As New DataTable("Parameters")
        Dim c As DataColumn
        c = New DataColumn("lngJobID", GetType(Long))
        Parameterdt.Columns.Add(c)
        Return Parameterdt
    End Function


    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Makes the first row active whenever the grid has any rows.
        If userControlDataGridavwVariation.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwVariation.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwVariation.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Its signature fits a ComponentEventArgs event. It reloads using the job ID that is in the
    ''' text box now.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Paging is switched off temporarily so every row loads, then the previous setting is
        ' restored. Deklarit errors are caught inside FillData, so the restore still runs after
        ' them.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim OldValue As Boolean
            OldValue = Me.userControlDataGridavwVariation.DataGrid.FillByPage
            Me.userControlDataGridavwVariation.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridavwVariation.DataGrid.FillByPage = OldValue
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The dialog and the exporter are both disposed by Using. The exported file is then
            ' opened with whatever application the system associates with .xls.
            Using saveFile As New SaveFileDialog
            saveFile.DefaultExt = "xls"
            saveFile.Filter = "Excel file (*.xls)|*.xls"

            If saveFile.ShowDialog = DialogResult.OK Then
                Using Excelexport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                Excelexport.Export(Me.userControlDataGridavwVariation.DataGrid, saveFile.FileName)
                End Using
                System.Diagnostics.Process.Start(saveFile.FileName)
            End If
            End Using
        End If
    End Sub
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview document is attached the first time the handler runs, even if the WorkItem
        ' is not active.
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

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' CurrentDataRow may be Nothing when no row is current, yet the parent form still closes
        ' with OK. The control is assumed to sit on a form.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
        End If


    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not IsNothing(CurrentDataRow) Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the WorkItem is active and a grid row is current.
        InValidState = (m_Controller.WorkItem.Status = WorkItemStatus.Active) AndAlso Not IsNothing(CurrentDataRow)
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current. Any other index is used directly
            ' against the DataView, so the grid's row order must match the view's.
            If userControlDataGridavwVariation.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return CType(CType(userControlDataGridavwVariation.DataView, DataView).Item(userControlDataGridavwVariation.DataGrid.CurrentRowIndex), DataRowView).Row
            End If
        End Get
    End Property

End Class
End Namespace
