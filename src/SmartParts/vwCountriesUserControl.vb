Option Explicit On
Option Strict On
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports NetAdvantage.Services
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.IO
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Deklarit.Resources

Namespace SmartParts
<SmartPart()> _
Public Class vwCountriesUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    Private m_WorkWithMode As WorkWithMode
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Private m_Controller As NetAdvantage.Controllers.xCountriesController
    Private parameterSeted As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' This title and description hold only until WorkWithMode or FillByRow is set, since both
        ' rebuild them.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.vwCountriesDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.vwCountriesDescription)

        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        ' add event handling for the after row activate.  We need this so that the current row is always the
        ' active row.
        AddHandler userControlDataGridvwCountries.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        ' Runs after InitializeComponent so the resource strings replace the designer label
        ' captions.
        Localize()
    End Sub


    '************************************************************************
    ' Name:		    Localize
    ' Purpose:		Load all Resource strings in Captions
    '************************************************************************
    Private Sub Localize()
        label1strCode.Text = StringResources.vwCountriesstrCodeParameter
        label1strName.Text = StringResources.vwCountriesstrNameParameter
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function


    ' <snippet2>
    '*******************************************************************************
    ' Name:		    Controller
    ' Purpose:     Controller property. Needed for Acces 
    '              Work Item and Controller Method of construction
    ' Remarks:		
    '*******************************************************************************
    <CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.xCountriesController
        Set(ByVal Value As NetAdvantage.Controllers.xCountriesController)
            m_Controller = Value
        End Set
        Get
            Return m_Controller
        End Get
    End Property
    ' </snippet2>

    ' <snippet2Bis>
    '*******************************************************************************
    ' Name:		    AddSelectedRowProviderService
    ' Purpose:     Add the SelectedRowProvider Service to the controller WorItem
    ' Remarks:	
    '*******************************************************************************
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim uiService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwCountriesDataSet)(Me.userControlDataGridvwCountries.DataGrid)
        ' Runs after build-up and uses the injected Controller, so m_Controller must already be
        ' set here. Other parts of the work item get the grid's selected rows through
        ' ISelectedRowsProviderService.
        m_Controller.WorkItem.Services.Add( _
            GetType(ISelectedRowsProviderService), _
            uiService)
    End Sub
    ' </snippet2Bis>


    ' <snippet5>
#Region " Parameters Region"
    '*******************************************************************************
    ' Name:		        WorkWithMode
    ' Purpose:          Set a property Indicating if the view is in Select or 
    '                   Work With Mode. Also set The SmartPartInfo correctly.
    ' Remarks:          Must be set Before Smart Part Is Shown
    '*******************************************************************************
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            ' Rebuilds the title from the new mode.
            SetSmartPartInfoInformation()
        End Set
    End Property
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property
    '*******************************************************************************
    ' Name:		        FillByRow
    ' Purpose:          Set a property used to set parameters indicated in 
    '                   Refercences ID's.
    ' Remarks:          Controller Calls this Property if Present with the curren  
    '                   Row in the Patents grid of the calling element.
    '*******************************************************************************
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            ' The rebuilt title depends only on the mode, not on the row passed in.
            SetSmartPartInfoInformation()
        End Set
    End Property
    '*******************************************************************************
    ' Name:		        SelectedRow
    ' Purpose:          Property to hold the Selected Row when in Select Mode.
    ' Remarks: This Is the Value Returned by the Dialog ShowDialog Method When The 
    '          User Presses OK button
    '*******************************************************************************
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
    Private Sub SetSmartPartInfoInformation()
        ' Only Select gets the select title; every other mode gets the work-with title.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xCountries ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xCountries ", Deklarit.Resources.Resources.Workwith)
        End If
        ' ShowMessage uses Description as the message box caption, so the caption follows the
        ' title.
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub
#End Region
    ' </snippet5>

    ' <snippet6>
#Region " Form Load "
    '*******************************************************************************
    ' Name:		    vwCountriesUserControl_Load
    ' Purpose:     Sub that fires when The smart part is loaded.
    ' Remarks:     It Invokes LoadDefault to load the start Values and finally 
    '              calls FillData if parameters are setted.
    '*******************************************************************************
    Private Sub vwCountriesUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The double-click handler is chosen once, at load, so WorkWithMode must be set before the
        ' control is shown. Changing the mode later does not swap the handler.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            'Add Double Click handler for provide Select behavior
            AddHandler Me.userControlDataGridvwCountries.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            'Add Double Click handler for provide Edit behavior
            AddHandler Me.userControlDataGridvwCountries.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        ' The grid is read-only; no row can be deleted, edited or added in it.
        Me.userControlDataGridvwCountries.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridvwCountries.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridvwCountries.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        Me.userControlDataGridvwCountries.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        ' OutlookGroupBy shows the group-by area, so users can group by dragging column headers.
        Me.userControlDataGridvwCountries.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        ' Header clicks sort, and several columns can be combined into one sort.
        Me.userControlDataGridvwCountries.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        LoadDefault()
        If parameterSeted Then
            ' The grid fills on load only when the parent row supplied a filter value.
            ' FillAtStartup is False, so otherwise the grid stays empty until Refresh or FillAll
            ' runs.
            Me.userControlDataGridvwCountries.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub
    ' </snippet6>

    ' <snippet7>
    '*******************************************************************************
    ' Name:		    LoadDefault
    ' Purpose:     Function that fires when The smart part is loaded. 
    '              Sets deafult parameters if the coresponding row is received from 
    '              the Controller.
    ' Remarks:     
    '*******************************************************************************
    Private Sub LoadDefault()
        ' Clears both filters first, so only values from the current parent row are kept.
        Me.textstrCode.Text = ""
        Me.textstrName.Text = ""
        If Not m_FillByRow Is Nothing Then
            Dim selectedTo As String = ""

            'Control Update in search parameter default values
            If m_FillByRow.Table.Columns.Contains("strCode") AndAlso Not m_FillByRow.IsNull("strCode") Then
                FormHelperClass.SetValue(Me.textstrCode, m_FillByRow("strCode").ToString(), m_FillByRow.Table.Columns("strCode").DataType)
                ' Marks that a parent value fixed this filter, which makes the load fill the grid
                ' at once. The field is set only here and never cleared.
                parameterSeted = True
                ' Hides the fixed filter and its label so the user cannot change a value taken
                ' from the parent row.
                Me.textstrCode.Visible = False
                Me.label1strCode.Visible = False
                selectedTo = selectedTo + "," + m_FillByRow("strCode").ToString() + " "
            End If
            If m_FillByRow.Table.Columns.Contains("strName") AndAlso Not m_FillByRow.IsNull("strName") Then
                FormHelperClass.SetValue(Me.textstrName, m_FillByRow("strName").ToString(), m_FillByRow.Table.Columns("strName").DataType)
                parameterSeted = True
                Me.textstrName.Visible = False
                Me.label1strName.Visible = False
                selectedTo = selectedTo + "," + m_FillByRow("strName").ToString() + " "
            End If
            If parameterSeted Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' Substring(1) drops the leading comma. For strCode "AR" and strName
                    ' "Argentina", selectedTo is ",AR ,Argentina " and the text becomes "AR
                    ' ,Argentina ".
                    Me.Text = Deklarit.Resources.Resources.Select & "vwCountries " & Deklarit.Resources.Resources.For & " " & selectedTo.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "vwCountries " & Deklarit.Resources.Resources.For & " " & selectedTo.Substring(1)
                End If
            End If
        End If
    End Sub
    ' </snippet7>

    '*******************************************************************************
    ' Name:		    Select_Click
    ' Purpose:     Defines the Select statament in Double Click Handler.
    ' Remarks: This sub will call the Select method of the Controller in the case
    '           that the form was called in a select mode. 
    '*******************************************************************************
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Select mode hooks the grid's DoubleClickRow, which fires for a double-click on a row.
        ' The selected row is therefore the row double-clicked.
        SelectHandler(sender, e)
    End Sub

    ' <snippet9>
    ' Calls in Controller invoked by View
    ' In order to periform a datasource setting to the Controller's 
    ' WorkItem by sending to the controller the DataTable affected
    ' by the View, we must Add Services to the Controller with 
    ' AddSelectedRowProviderService
    ' Other way is to directly set the DataSet or DataTable 
    ' Property as we see in the code bellow. 
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

        Try
            ' Grid Load

            ' Add entry to these parameter fields.  Information will be stored in the underlying data object and passed to FillData

            Me.userControlDataGridvwCountries.ParameterstrCode = Me.textstrCode.Text
            Me.userControlDataGridvwCountries.ParameterstrName = Me.textstrName.Text

            ' Both parameters must be assigned before Fill, because Fill reads them.
            Me.userControlDataGridvwCountries.Fill()
            'Asign the Datagrid Fill Dataset to the Controller if we are in SelectionList 
            'WorkItem  else to the WorkWith 
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                ' The WorkItem's concrete type must match the mode. Select mode expects the
                ' selection-list work item, and any other mode expects the work-with work item;
                ' otherwise CType throws InvalidCastException.
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.xCountriesSelectionListWorkItem).DataSet = Me.userControlDataGridvwCountries.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.vwCountriesWorkWithWorkItem).DataSet = Me.userControlDataGridvwCountries.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ' Only Deklarit exceptions are shown to the user; any other exception propagates to
            ' the caller.
            ShowMessage(ex.Message)
        End Try
    End Sub
    ' </snippet9>

    '***************************************************************************************
    ' Name:		    ShowMessage
    ' Purpose:		Show a Messagebox using the message passed as a parameter
    '****************************************************************************************
    Private Sub ShowMessage(ByVal msg As String)
        ' The caption is the smart part description, set by SetSmartPartInfoInformation.
        Dim strCaption As String = Me.smartPartInfo1.Description
        MessageBox.Show(msg, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ' <snippet10>

    '*************************************************************************
    ' Name:		    numericEditor_Enter
    ' Purpose:		Enter Event of NumericEditor (Integer, Decimal) Controls
    '*************************************************************************
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim control As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)

        ' Selecting all text on entry means typing replaces the whole value.
        control.SelectAll()
    End Sub


    '*************************************************************************
    ' Name:		    GetParameterRow
    ' Purpose:		Transfer the Paramaters values in GridControls to a 
    '               Parameter DataTable Row.
    ' Remarks: 
    Private Function GetParameterRow() As DataRow
        Dim dtParameters As DataTable = GetParameterDataTable()
        ' The new row takes the table's schema but is not added to its rows.
        Dim row As DataRow = dtParameters.NewRow

        row("strCode") = textstrCode.Text
        row("strName") = textstrName.Text
        Return row

    End Function

    ' <snippet11>
    Public Shared Function GetParameterDataTable() As DataTable
        ' Column names must match those that GetParameterRow writes and LoadDefault reads.
        Dim dt As New DataTable("Parameters")
        Dim col As System.Data.DataColumn


        col = New System.Data.DataColumn("strCode", GetType(System.String))
        dt.Columns.Add(col)

        col = New System.Data.DataColumn("strName", GetType(System.String))
        dt.Columns.Add(col)

        Return dt
    End Function
    ' </snippet11>

    ' </Parameters>

    ' <snippet12>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub
    ' </snippet12>

#End Region  ' Grid Double-click


    ' <snippet12Bis>
    Private Sub DefaultAction()

    End Sub
    ' </snippet12Bis>

    ' <snippet1X>

    ' <snippet13>

    '*************************************************************************
    ' Name:		    DataGrid_SetFocus
    ' Purpose:		Set the correct Focus on the Grid
    ' Remarks: 
    Private Sub DataGrid_SetFocus()
        ' Set the correct focus by activating the first row.

        If Me.userControlDataGridvwCountries.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwCountries.DataGrid.Rows(0) Is Nothing Then
            ' Activating the first row raises AfterRowActivate.
            Me.userControlDataGridvwCountries.DataGrid.Rows(0).Activate()
        End If
    End Sub
    ' </snippet13>
    ' </snippet1X>

    ' <snippet14>
    '*************************************************************************
    ' Name:		    RefreshGrid
    ' Purpose:		Handles the OnExecute event of a SubmiteOnExecuteGrid Command 
    '               form the IxCountriesView, in order to Refresh the Grids data.
    ' Remarks:		
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        'Refresh Grid Data with current Parameters 
        FillData()
    End Sub
    ' </snippet14>

    ' <snippet15>
    '
    ' Command Handlers for Local Commands
    '
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' Commands are ignored unless the work item is active.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Keeps the caller's paging setting so one full unpaged fill can run and paging is
            ' then restored as it was.
            Dim fbp As Boolean = Me.userControlDataGridvwCountries.DataGrid.FillByPage
            Me.userControlDataGridvwCountries.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridvwCountries.DataGrid.FillByPage = fbp
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        'Refresh Data With Current Parameters

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using fileDialog As SaveFileDialog = New SaveFileDialog()
            fileDialog.DefaultExt = "xls"
            fileDialog.Filter = "Excel file (*.xls)|*.xls"
            If fileDialog.ShowDialog() = DialogResult.OK Then
                ' Exports the grid as displayed, so grouping, sorting and filtering carry into the
                ' file.
                Using excelExporter As UltraGridExcelExporter = New UltraGridExcelExporter()
                excelExporter.Export(Me.userControlDataGridvwCountries.DataGrid, _
                    fileDialog.FileName)
                End Using
                ' Opens the saved file with the application the shell associates with .xls.
                System.Diagnostics.Process.Start(fileDialog.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview is wired to the grid print document once, on the first print; later calls
        ' reuse it.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The document is attached even when the work item is inactive, but the preview is
            ' shown only when it is active.
            ultraPrintPreviewDialog1.ShowDialog(CType(Me, System.Windows.Forms.IWin32Window))
        End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' The row is stored before the dialog closes so that SelectedRow can be read
            ' afterwards. It is Nothing when no row is current.
            m_RowSelected = CurrentDataRow
            ' Setting DialogResult on the parent form closes it when it is shown modally. The
            ' control must be hosted in a form.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
    ' </snippet15>


    ' <snippet16>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If CurrentDataRow Is Nothing Then
            Return
        End If

    End Sub
    ' </snippet16>

    ' <snippet17>
    ' READ ONLY PROPRTY, this way you can only Disable and Enable the GRID.

    '*************************************************************************
    ' Name:		    InValidState
    ' Purpose:		Chec if the views WorkItem is Active and if the CurrentDataRow
    '                is nothing has a current row.
    ' Remarks: 
    Private Function InValidState() As Boolean
        ' True only when the work item is active and a row is current.
        Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active _
                                 AndAlso Not Me.CurrentDataRow Is Nothing)

    End Function

    '*************************************************************************
    ' Name:		    CurrentDataRow
    ' Purpose:		Return The Active DataRow.
    ' Remarks: 
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, so the property returns Nothing.
            If Me.userControlDataGridvwCountries.DataGrid.CurrentRowIndex = -1 Then
                'Return Nothing - otherwise UI can run into an exception
                Return Nothing
            Else
                ' CurrentRowIndex indexes the wrapper's DataView, so the returned row follows the
                ' view's current sort and filter.
                Return Me.userControlDataGridvwCountries.DataView.Item(Me.userControlDataGridvwCountries.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    ' </snippet17>
End Class
End Namespace
