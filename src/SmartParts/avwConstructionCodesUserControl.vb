' Shows construction code rows in a read-only grid, filtered by one description value, and serves
' either as a work-with list or as a selection list. The host sets WorkWithMode, FillByRow and
' FillMethod through IFilteredView before the control loads. On load the control wires the
' double-click handler for the mode and locks the grid. It copies any description in FillByRow
' into the hidden filter box and fills at once when it did so. FillData passes the filter text to
' the grid's Fill and hands the resulting DataSet to the controller's work item, whose type
' depends on the mode. The command handlers do their work only while that work item is active, and
' Select stores the current row and closes the parent form with OK.
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaGeneric.SmartParts
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI.NetAdvantage


Namespace SmartParts
<SmartPart()> _
Public Class avwConstructionCodesUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView

    ''' <summary>
    ''' Decides between Select and work-with behaviour in the title, in the double-click wiring at
    ''' load, and in the work item type FillData converts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler, so SelectedRow stays Nothing until a row has been picked.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Optional row of preset filter values from the host; LoadDefault reads only its
    ''' strDescription column.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private m_Controller As aConstructionCodesController
    ''' <summary>
    ''' Set to True only in LoadDefault, when FillByRow supplies a non-null strDescription; at load
    ''' it triggers an immediate paged fill.
    ''' </summary>
    Private parameterSeted As Boolean


    Public Sub New()
        MyBase.New()

        'Esta llamada es exigida por el Diseñador de Windows Forms.
        InitializeComponent()

        ' The title and description built here are replaced by SetSmartPartInfoInformation as soon
        ' as WorkWithMode or FillByRow is set.
        smartPartInfo1 = New SmartPartInfo( _
                        Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwConstructionCodesDescription, _
                        Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwConstructionCodesDescription)

        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridavwConstructionCodes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()
        
    End Sub

    Private Sub Localize()
           
        Me.label1strDescription.Text = StringResources.avwConstructionCodesstrDescriptionParameter
    End Sub

    Public Function GetSmartPartInfo( _
        ByVal smartPartInfoType As System.Type) _
        As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo _
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoprovider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' ObjectBuilder injects a new controller when the control is built; FillData and every command
    ''' handler dereference its WorkItem, so it must be set before they run.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aConstructionCodesController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As NetAdvantage.Controllers.aConstructionCodesController)
            m_Controller = value
        End Set
    End Property     

    ''' <summary>
    ''' Runs after injection, so m_Controller is available. It registers the grid's selected-rows
    ''' service in the controller's work item under ISelectedRowsProviderService so other components
    ''' can query the selection.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim service As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwConstructionCodesDataSet)(Me.userControlDataGridavwConstructionCodes.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
    End Sub

    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            ' The title is recomputed on each set, so it follows the latest mode even though the
            ' grid handlers do not.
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
    Private Sub SetSmartPartInfoInformation()

        ' In Select mode the title becomes the Select resource text followed by "
        ' aConstructionCodes " with a trailing space; the description is then copied from it so
        ' both match.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            Me.smartPartInfo1.Title = String.Format("{0} aConstructionCodes ", Deklarit.Resources.Resources.Select)
        Else
            Me.smartPartInfo1.Title = String.Format("{0} aConstructionCodes ", Deklarit.Resources.Resources.Workwith)
        End If
        Me.smartPartInfo1.Description = Me.smartPartInfo1.Title

    End Sub

    Private Sub avwConstructionCodesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Grid handlers are chosen once, at load. Changing WorkWithMode afterwards does not switch
        ' them. In Select mode a double-click on a row picks the current row.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridavwConstructionCodes.DataGrid.DoubleClickRow, AddressOf Select_Click
           
        Else
            AddHandler userControlDataGridavwConstructionCodes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            
        End If
        ' The grid is made read-only: no delete, edit or add-new, while row filtering, group-by
        ' and single-column header sorting stay available.
        Me.userControlDataGridavwConstructionCodes.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwConstructionCodes.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridavwConstructionCodes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridavwConstructionCodes.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridavwConstructionCodes.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridavwConstructionCodes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' LoadDefault must run before the parameterSeted check, because that call is what sets the
        ' flag.
        LoadDefault()
        If Me.parameterSeted Then
            ' The automatic fill loads by page; FillAll turns paging off only for the duration of
            ' its own fill.
            Me.userControlDataGridavwConstructionCodes.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' Clearing first means a FillByRow without the column, or with a null value, leaves an
        ' empty filter.
        Me.textstrDescription.Text  = ""

        If m_FillByRow IsNot Nothing Then
            Dim strFillBy As String = ""

            ' Both the column and a non-DBNull value are required; otherwise the filter box stays
            ' visible and empty and no automatic fill happens.
            If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso m_FillByRow("strDescription") IsNot DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
                Me.parameterSeted = True
                ' Hiding the box and its label keeps the user from editing a filter that the host
                ' fixed.
                Me.textstrDescription.Visible = False
                Me.label1strDescription.Visible = False
                ' The text is built with a leading comma that Substring(1) removes below; for a
                ' description "ABC" strFillBy is ",ABC " and the title ends in "ABC ".
                strFillBy = strFillBy & "," & m_FillByRow("strDescription").ToString & " "
            End If

            ' The control's Text changes only when FillByRow supplied the description.
            If Me.parameterSeted Then

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + " avwConstructionCodes " + Deklarit.Resources.Resources.For + " " + strFillBy.Substring(1)

                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + " avwConstructionCodes " + Deklarit.Resources.Resources.For + " " + strFillBy.Substring(1)
                End If
            End If

        End If

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' The grid control receives the current filter text, which is empty when nothing was
            ' typed or preset.
            Me.userControlDataGridavwConstructionCodes.ParameterstrDescription = Me.textstrDescription.Text
            
            Me.userControlDataGridavwConstructionCodes.Fill()

            ' The work item is converted to the type for the mode; a work item of another type
            ' raises an InvalidCastException, which the catch below does not handle.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Dim workItem As aConstructionCodesSelectionListWorkItem = Me.m_Controller.WorkItem
                workItem.DataSet = Me.userControlDataGridavwConstructionCodes.DataView.Table.DataSet
            Else
                Dim workItem As avwConstructionCodesWorkWithWorkItem = Me.m_Controller.WorkItem
                workItem.DataSet = Me.userControlDataGridavwConstructionCodes.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)

        End Try
    End Sub
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The sender must be an UltraNumericEditor or CType throws; selecting all lets typing
        ' replace the whole value.
        Dim numericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numericEditor.SelectAll()

    End Sub

    ''' <summary>
    ''' Returns a detached row with the current filter text; it is never added to the table it came
    ''' from.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim parameterRow As DataRow
        Dim parameterDataTable As DataTable = GetParameterDataTable()
        parameterRow = parameterDataTable.NewRow
        parameterRow("strDescription") = Me.textstrDescription.Text
        
        Return parameterRow
    End Function
    ''' <summary>
    ''' Shared, so callers can get the parameter schema without an instance; its single string
    ''' column strDescription matches the key LoadDefault reads from FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim ParameterDataTable As DataTable = New DataTable("Parameters")
        Dim parameterColumn As DataColumn
        parameterColumn = New DataColumn("strDescription", GetType(String))
        ParameterDataTable.Columns.Add(parameterColumn)

        Return ParameterDataTable
    End Function
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
       
    End Sub
    Private Sub DefaultAction()
            End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has at least one non-null row.
        If Me.userControlDataGridavwConstructionCodes.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwConstructionCodes.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridavwConstructionCodes.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Refills with whatever filter text is currently in the box.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub
    <LocalCommandHandler("FillAll")> _
  Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The paging setting is saved, switched off so every row loads, and restored so later
            ' refreshes keep the previous behaviour.
            Dim fillByPage As Boolean = Me.userControlDataGridavwConstructionCodes.DataGrid.FillByPage
            Me.userControlDataGridavwConstructionCodes.DataGrid.FillByPage = False
            Me.FillData()
            Me.userControlDataGridavwConstructionCodes.DataGrid.FillByPage = fillByPage
        End If
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' When the work item is not active the command does nothing.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub


    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Using disposes the dialog after the export, whether or not the user confirmed.
            Using s As New SaveFileDialog
            ' Depending on the kind of file a user wants to 
            ' export the grid into you can set the name and 
            ' extension of the file like 
            ' sets the default extension to xls 

            s.DefaultExt = "xls"

            ' Sets the filter in the Save File Dialog 
            ' to show the Excel files. 

            s.Filter = "Excel file (*.xls)|*.xls"

            ' Display the SaveFileDialog to the end user. 

            If s.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' To Create an excel file. 

                Using ex As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                ex.Export(Me.userControlDataGridavwConstructionCodes.DataGrid, s.FileName)
                End Using
                ' Opens the exported file through the shell, with the program associated with its
                ' extension.
                System.Diagnostics.Process.Start(s.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
   Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview dialog is wired to the grid print document on the first Print only; later
        ' calls reuse it, and this setup runs even when the work item is inactive.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' CurrentDataRow can be Nothing, in which case SelectedRow is Nothing while the dialog
            ' still closes with OK.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then

        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is active and the grid has a current row.
        Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means the grid has no current row; any other value is used as a
            ' position in the grid control's DataView.
            If Me.userControlDataGridavwConstructionCodes.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridavwConstructionCodes.DataView.Item(Me.userControlDataGridavwConstructionCodes.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class
End Namespace
