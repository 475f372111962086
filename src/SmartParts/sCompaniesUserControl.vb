' Shows company rows in a read-only grid, filtered by code and name, as a smart part inside a
' CompositeUI work item. The host sets WorkWithMode and FillByRow through IFilteredView before
' sCompaniesUserControl_Load runs; that method then wires double-click behaviour, configures the
' grid and pre-fills the two filter boxes from FillByRow, hiding any filter the row supplies. When
' FillByRow supplied a value, the grid fills at once; otherwise filling waits for the Refresh or
' FillAll commands. FillData passes both text boxes to the grid control as parameters and gives
' the resulting DataSet to the controller's work item, whose type depends on the mode. In Select
' mode a double-click or the Select command stores the current row in SelectedRow and closes the
' parent form with OK.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.SmartParts

Imports DeKlarit.Win.Helper
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI.BuilderStrategies

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class sCompaniesUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, IFilteredView

#Region "Fields"
    ''' <summary>
    ''' Holds the workspace title and description. SetSmartPartInfoInformation rewrites both from
    ''' the mode, and ShowMessage uses the description as the message box caption.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As System.Data.DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As System.Data.DataRow
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As Controllers.xCompaniesController
    ''' <summary>
    ''' Set only by LoadDefault, when FillByRow gives a non-null strCode or strName; the Load
    ''' handler reads it to decide whether to fill straight away.
    ''' </summary>
    Private parameterSeted As Boolean

#End Region ' Fields


#Region "Constructor"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Starting title and description; replaced as soon as WorkWithMode or FillByRow is
        ' assigned.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.sCompaniesDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.sCompaniesDescription)

        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler Me.userControlDataGridsCompanies.DataGrid.AfterRowActivate, New System.EventHandler(AddressOf Me.DataGrid_AfterRowActivate)


        Me.Localize()

    End Sub

    Private Sub Localize()


        Me.label1strCode.Text = StringResources.sCompaniesstrCodeParameter
        Me.label1strName.Text = StringResources.sCompaniesstrNameParameter


    End Sub

#End Region 'Constructor


#Region "ISmartPartInfoProvider"
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region


#Region "Controller"

    ''' <summary>
    ''' CreateNew has ObjectBuilder create a new controller for this view when it is built up. Every
    ''' command handler reads m_Controller.WorkItem, so none of them can run before this is set.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
Public Property Controller() As Controllers.xCompaniesController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As Controllers.xCompaniesController)
            Me.m_Controller = Value
        End Set
    End Property
    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set here. Registers a service
    ''' that exposes the grid's selected rows to the work item under ISelectedRowsProviderService.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim service As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.sCompaniesDataSet)(Me.userControlDataGridsCompanies.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)

    End Sub

#End Region 'Controller

#Region "IFilteredView"
    ''' <summary>
    ''' Must be set before the Load handler runs, which reads the mode to choose the double-click
    ''' handler; LoadDefault uses it for the window text.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            Me.m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Only stored; no code in this class reads m_FillByMethod.
    ''' </summary>
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value

        End Set
    End Property

    ''' <summary>
    ''' Supplies fixed filter values: a strCode or strName column that is missing or DBNull leaves
    ''' the matching filter box visible and editable.
    ''' </summary>
    Public WriteOnly Property FillByRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As System.Data.DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until SelectHandler runs while the work item is active, and is still Nothing
    ''' if no grid row was current then.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get

            Return m_RowSelected
        End Get

    End Property
#End Region

#Region "Private properties"

    ''' <summary>
    ''' Both branches give the pattern "{mode text} xCompanies " and differ only in the resource
    ''' used; the description is kept equal to the title.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xCompanies ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xCompanies ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title

    End Sub
#End Region ' Private properties

#Region " User Control EventHandlers"
    Private Sub sCompaniesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' In Select mode a double-click picks the row and closes the dialog; in other modes it
        ' reaches DataGrid_DoubleClickRow, whose body is empty.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridsCompanies.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridsCompanies.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Makes the grid read-only while still allowing row filtering, the group-by area and
        ' sorting on one column at a time.
        Me.userControlDataGridsCompanies.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridsCompanies.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.userControlDataGridsCompanies.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        Me.userControlDataGridsCompanies.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Me.userControlDataGridsCompanies.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        Me.userControlDataGridsCompanies.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        LoadDefault()

        ' Fills automatically only when FillByRow fixed a filter, and turns paged filling on for
        ' that fill.
        If (Me.parameterSeted) Then
            Me.userControlDataGridsCompanies.DataGrid.FillByPage = True
            FillData()
        End If

    End Sub


    Private Sub LoadDefault()
        ' Clears both boxes first so that a column not supplied by FillByRow reaches FillData as
        ' an empty string.
        Me.textstrCode.Text = ""
        Me.textstrName.Text = ""

        ' Example: strCode "C01" and strName DBNull give oFillBydescription ",C01 ". Only the code
        ' box and its label are hidden, and Substring(1) turns the text into "C01 ".
        If Not (Me.m_FillByRow Is Nothing) Then
            Dim oFillBydescription As String
            oFillBydescription = ""

            If Me.m_FillByRow.Table.Columns.Contains("strCode") AndAlso Not Me.m_FillByRow("strCode") Is DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrCode, m_FillByRow("strCode").ToString, m_FillByRow.Table.Columns("strCode").DataType)
                Me.parameterSeted = True
                Me.textstrCode.Visible = False
                Me.label1strCode.Visible = False
                oFillBydescription += "," + Me.m_FillByRow("strCode").ToString + " "
            End If
            If Me.m_FillByRow.Table.Columns.Contains("strName") AndAlso Not Me.m_FillByRow("strName") Is DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrName, m_FillByRow("strName").ToString, m_FillByRow.Table.Columns("strName").DataType)
                Me.parameterSeted = True
                Me.textstrName.Visible = False
                Me.label1strName.Visible = False
                oFillBydescription += "," + Me.m_FillByRow("strName").ToString + " "
            End If
            ' Substring(1) drops the comma placed before the first appended value.
            If Me.parameterSeted Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "sCompanies " + Deklarit.Resources.Resources.For + " " + oFillBydescription.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "sCompanies " + Deklarit.Resources.Resources.For + " " + oFillBydescription.Substring(1)
                End If

            End If
        End If

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Only Deklarit.Exception is caught and shown as an information message; other exceptions
    ''' propagate. The work item cast must match the mode: xCompaniesSelectionListWorkItem for
    ''' Select, sCompaniesWorkWithWorkItem otherwise. Any other type throws InvalidCastException.
    ''' </summary>
    Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            Me.userControlDataGridsCompanies.ParameterstrCode = Me.textstrCode.Text
            Me.userControlDataGridsCompanies.ParameterstrName = Me.textstrName.Text
            Me.userControlDataGridsCompanies.Fill()
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.xCompaniesSelectionListWorkItem).DataSet = Me.userControlDataGridsCompanies.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.sCompaniesWorkWithWorkItem).DataSet = Me.userControlDataGridsCompanies.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            Me.ShowMessage(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Selects the whole value when the editor gains focus, so typing replaces it instead of
    ''' appending to it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = _
            DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        editor.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds the row from a new table made by GetParameterDataTable; the row is never added to
    ''' that table.
    ''' </summary>
    Private Function GetParameterRow() As System.Data.DataRow

        Dim parameters As System.Data.DataTable = Me.GetParameterDataTable
        Dim parameterRow As System.Data.DataRow = parameters.NewRow
        parameterRow("strCode") = Me.textstrCode.Text
        parameterRow("strName") = Me.textstrName.Text
        Return parameterRow
    End Function
    ''' <summary>
    ''' Shared, so callers can build the same two-column string schema, strCode and strName, without
    ''' an instance.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim parameters As New DataTable("Parameters")
        Dim col As DataColumn
        col = New DataColumn("strCode", GetType(String))
        parameters.Columns.Add(col)
        col = New DataColumn("strName", GetType(String))
        parameters.Columns.Add(col)
        Return parameters

    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub


    Private Sub DefaultAction()
    End Sub

    ''' <summary>
    ''' Activates the first row only when the grid has at least one.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridsCompanies.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridsCompanies.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridsCompanies.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Its signature matches a handler for ComponentEventArgs events; it refills using the current
    ''' filter text.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub


#End Region

#Region " Command Handlers"
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)


        ' Every command handler here does nothing unless the controller's work item is Active.
        If (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
            ' Turns paging off for a single full fill, then restores the caller's setting, so
            ' FillAll does not change later Refresh behaviour.
            Dim tmpFillByPage As Boolean = Me.userControlDataGridsCompanies.DataGrid.FillByPage
            Me.userControlDataGridsCompanies.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridsCompanies.DataGrid.FillByPage = tmpFillByPage
        End If

    End Sub
    <LocalCommandHandler("Refresh")> _
Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)


        If (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
            FillData()
        End If

    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
            ' After the export, Process.Start opens the saved file with whatever application the
            ' system associates with .xls.
            Using dialog As New SaveFileDialog
            dialog.DefaultExt = "xls"
            dialog.Filter = "Excel file (*.xls)|*.xls"
            If (dialog.ShowDialog = DialogResult.OK) Then

                Using objexcelexpoter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                objexcelexpoter.Export(Me.userControlDataGridsCompanies.DataGrid, dialog.FileName)
                End Using
                System.Diagnostics.Process.Start(dialog.FileName)

            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Binds the preview dialog to the grid print document on the first Print command only. The
        ' binding happens even when the work item is inactive, but the preview is shown only when
        ' it is active.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""


        End If

        If (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub
    <LocalCommandHandler("Select")> _
Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
            ' CurrentDataRow maps the grid's current index through the DataView, so the row
            ' follows the view's sorting and filtering. Setting the parent form's DialogResult
            ' closes a form shown modally.
            Me.m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub

#End Region ' Command Handlers

#Region " Control Event Handlers"

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then

        End If

    End Sub

    ''' <summary>
    ''' True only when the work item is Active and the grid has a current row.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
    End Function

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' An index of -1 means the grid has no current row, so Nothing is returned and no
            ' DataView lookup is made.
            If (Me.userControlDataGridsCompanies.DataGrid.CurrentRowIndex = -1) Then
                Return Nothing
            Else
                Return Me.userControlDataGridsCompanies.DataView(Me.userControlDataGridsCompanies.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
    ''' <summary>
    ''' Always shown with an OK button and an information icon, using the view description as the
    ''' caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region ' Control Event Handlers


End Class
End Namespace
