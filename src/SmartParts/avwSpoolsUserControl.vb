Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies

Imports Deklarit.Practices.CompositeUI.Services
Imports System.Data.SqlClient
Imports Deklarit.Resources
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI.NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports NetAdvantage.WorkItems
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric

Namespace SmartParts
    ''' <summary>
    ''' Smart part for the Work With / Select aSpools view. In Select mode it returns the chosen row
    ''' through SelectedRow. In other modes it only lists, exports and prints.
    ''' </summary>
    <SmartPart()> _
    Public Class avwSpoolsUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView

#Region " Windows Form Designer generated code "

        ''' <summary>
        ''' InitializeComponent must run first, because the info items, the grid event hook and
        ''' Localize all use controls it creates.
        ''' </summary>
        Public Sub New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            ' We create the item providing different description for different purpose
            ' Usually, the Description is used to show as ToolTip or status bar message.
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
                Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwSpoolsDescription, _
                Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwSpoolsDescription)

            ' Notice,
            '  In order to simplify the work required, we can actually implement the
            '  ISmartPartInfoProvider interface using an instance of SmartPartInfoProvider
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)

            ' The grid exists only after InitializeComponent, so this handler can't be attached
            ' earlier.
            AddHandler Me.userControlDataGridavwSpools.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

            'localize
            Me.Localize()
        End Sub

        ''' <summary>
        ''' Replaces the designer's placeholder label texts with the localized resource strings.
        ''' </summary>
        Private Sub Localize()
            Me.label1lngJobID.Text = StringResources.avwSpoolslngJobIDParameter
            Me.label1strNumber.Text = StringResources.avwSpoolsstrNumberParameter
            Me.label1strDrawing.Text = StringResources.avwSpoolsstrDrawingParameter

        End Sub

#End Region

        '  Your classes may implement the following interface by invoking a member of your
        '  web control or by returning an instance of SmartPartInfoProvider.
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        '  Create the SmartPartInfoProvider
        Private infoProvider As SmartPartInfoProvider

        '  The SmartPartInfo 
        '  We initialize this field within the constructor.
        Private smartPartInfo1 As SmartPartInfo

#Region " Controller "

        Private m_Controller As aSpoolsController
        ''' <summary>
        ''' Set only by LoadDefault when FillByRow supplied at least one non-null criterion. Load
        ''' fills the grid automatically only in that case.
        ''' </summary>
        Private parameterSeted As Boolean
        ''' <summary>
        ''' ObjectBuilder injects a new controller during build-up. m_Controller is therefore set
        ''' before any OnBuiltUp method or command handler runs.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aSpoolsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aSpoolsController)
                m_Controller = Value
            End Set
        End Property
#End Region

        '' Name of method to fill data
        Private m_FillByMethod As String = ""

        ' Row to filter data in grid
        Private m_FillByRow As DataRow

#Region "Implement IWorkWith interface"

        'This method must be executed before Load call
        '  This implementation uses [OnBuiltUp] delegate, feel free to 
        '  create your own strategy, to do See CompositeUI.QuickStart for samples
        <OnBuiltUp()> _
      Public Sub AddSelectedRowProviderService()
            ' Runs after injection, so m_Controller.WorkItem is available. Registering here makes
            ' the service available before Load.
            Dim srps As New UltraGridSelectedRowsProviderService(Of avwSpoolsDataSet)(userControlDataGridavwSpools.DataGrid)

            ' SelectedRow are requested (called) when the SelectedRow is added to
            '  the command arguments of a command or set as result of an Action.
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), srps)
        End Sub


        '  This property is setted when the controller is created (i.e.AddNewController)
        '  Property set WorkWithMode. SmartPartInfo will be changes to reflect the new DisplayText
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' The title depends on the mode, so it is rebuilt whenever the mode is set.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                ' update information
                Me.m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property


        ' The Controller sets the FillMethod
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        '   Maybe a Row to search, UserControl shows record within this row
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        '  Notice
        '   Implementation of IWorkWith.SelectedRow returns the selectedRow
        '   However, in order to allow SelectHandler getting the row, we declare
        '   In this implementation model, they shares the same RowSelected Object
        Private m_RowSelected As DataRow
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Description mirrors Title because ShowMessage uses Description as the message box
        ''' caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            ' This class does NOT provide a default localized based behavior based on the LocalizedMethod
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = _
                              String.Format("{0} aSpools ", Deklarit.Resources.Resources.Select)
            Else

                ' In this example WorkWithMode.Provider and WorkWithMode Default is treated the same way
                smartPartInfo1.Title = String.Format( _
                                                "{0} aSpools ", _
                                                Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title

        End Sub

#Region " Fill Data only by FillByRow parameter "

        ''' <summary>
        ''' The double-click handler is chosen here, so WorkWithMode must be set before the control
        ''' loads. Changing the mode later does not rewire it.
        ''' </summary>
        Private Sub avwSpoolsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' ''  Add CommandHandlerMethod  while we are loading (Designer Mode Not Supported)

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler Me.userControlDataGridavwSpools.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler Me.userControlDataGridavwSpools.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If
            '' Disallow Delete, AddNew Update // for the time being
            Me.userControlDataGridavwSpools.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwSpools.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwSpools.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            ' Rows are read-only, but the user can still filter them in the grid.
            Me.userControlDataGridavwSpools.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            ' Shows the group-by area so rows can be grouped by dragging column headers.
            Me.userControlDataGridavwSpools.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridavwSpools.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            ' Must come before FillData, which reads the filter values from the editors that
            ' LoadDefault sets.
            LoadDefault()
            ' Without a FillByRow criterion the grid stays empty, since FillAtStartup is False.
            ' The user fills it with Refresh or FillAll.
            If parameterSeted Then
                Me.userControlDataGridavwSpools.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub

        ''' <summary>
        ''' Resets the editors to their defaults, then applies every non-null FillByRow value. Each
        ''' applied criterion's editor and label are hidden so the fixed criterion can't be changed.
        ''' </summary>
        Private Sub LoadDefault()
            ' ''' Put the Default Object values in Controls
            Me.textlngJobID.Text = "0"
            Me.textstrNumber.Text = ""
            Me.textstrDrawing.Text = ""
            ''' Set headerLine with parameter
            If Not (m_FillByRow Is Nothing) Then
                Dim fillBycriteria As String
                fillBycriteria = ""
                ' Columns.Contains lets FillByRow come from any table. Missing or DBNull columns
                ' leave the default in place.
                If m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso m_FillByRow("lngJobID") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(Me.textlngJobID, m_FillByRow("lngJobID").ToString(), m_FillByRow.Table.Columns("lngJobID").DataType)
                    parameterSeted = True
                    ' Hidden rather than disabled, so only the free criteria stay on screen.
                    Me.textlngJobID.Visible = False
                    Me.label1lngJobID.Visible = False
                    fillBycriteria &= "," & m_FillByRow("lngJobID").ToString() & " "
                End If

                If m_FillByRow.Table.Columns.Contains("strNumber") AndAlso m_FillByRow("strNumber") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(Me.textstrNumber, m_FillByRow("strNumber").ToString(), m_FillByRow.Table.Columns("strNumber").DataType)
                    parameterSeted = True
                    Me.textstrNumber.Visible = False
                    Me.label1strNumber.Visible = False
                    fillBycriteria &= "," & m_FillByRow("strNumber").ToString() & " "
                End If

                If m_FillByRow.Table.Columns.Contains("strDrawing") AndAlso m_FillByRow("strDrawing") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(Me.textstrDrawing, m_FillByRow("strDrawing").ToString(), m_FillByRow.Table.Columns("strDrawing").DataType)
                    parameterSeted = True
                    Me.textstrDrawing.Visible = False
                    Me.label1strDrawing.Visible = False
                    fillBycriteria &= "," & m_FillByRow("strDrawing").ToString() & " "
                End If

                ' Substring(1) drops the leading comma of the first appended criterion. Example:
                ' lngJobID 42 and strDrawing "D1" build ",42 ,D1 ", which becomes "42 ,D1 ".
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = String.Concat(Deklarit.Resources.Resources.Select, "avwSpools ", Deklarit.Resources.Resources.For, " ", fillBycriteria.Substring(1))
                    Else
                        Me.Text = String.Concat(Deklarit.Resources.Resources.Workwith, "avwSpools ", Deklarit.Resources.Resources.For, " ", fillBycriteria.Substring(1))
                    End If
                End If

            End If
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectHandler(sender, e)
        End Sub
#End Region

#Region " FillData "

        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                ' The mask allows up to 12 digits and no decimal part, so the Double value fits a
                ' Long. Only Deklarit.Exception is caught below. Any other exception, including
                ' one from Long.Parse, reaches the caller.
                Me.userControlDataGridavwSpools.ParameterlngJobID = Long.Parse(Me.textlngJobID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
                Me.userControlDataGridavwSpools.ParameterstrNumber = Me.textstrNumber.Text
                Me.userControlDataGridavwSpools.ParameterstrDrawing = Me.textstrDrawing.Text


                ' The parameters must be assigned before Fill, which uses them as the query
                ' filter.
                Me.userControlDataGridavwSpools.Fill()

                ' The WorkItem type must match the mode: aSpoolsSelectionListWorkItem for Select,
                ' avwSpoolsWorkWithWorkItem otherwise. A mismatch throws InvalidCastException.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, aSpoolsSelectionListWorkItem).DataSet = Me.userControlDataGridavwSpools.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, avwSpoolsWorkWithWorkItem).DataSet = Me.userControlDataGridavwSpools.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selecting all on entry lets typing replace the default "0" instead of appending to it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim maskedEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            maskedEditor.SelectAll()
        End Sub

        ''' <summary>
        ''' Returns a detached row; NewRow does not add it to the table. The job ID is parsed the
        ''' same way as in FillData.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim ParameterDt As DataTable = GetParameterDataTable()
            Dim r As DataRow = ParameterDt.NewRow()
            r("lngJobID") = Long.Parse(Me.textlngJobID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)
            r("strNumber") = Me.textstrNumber.Text
            r("strDrawing") = Me.textstrDrawing.Text
            Return r
        End Function

        ''' <summary>
        ''' The column names must match the ones LoadDefault looks for. A row from this table can
        ''' then be passed back as FillByRow.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            ' ''' Parameters of the aSpools table
            Dim ParameterDt As New DataTable("Parameters")
            Dim c As DataColumn
            c = New DataColumn("lngJobID", GetType(Long))
            ParameterDt.Columns.Add(c)
            c = New DataColumn("strNumber", GetType(String))
            ParameterDt.Columns.Add(c)
            c = New DataColumn("strDrawing", GetType(String))
            ParameterDt.Columns.Add(c)
            Return ParameterDt
        End Function

#End Region

#Region " Functions "

        ''' <summary>
        ''' Outside Select mode, double-clicking a row has no effect.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activates the first row only when the grid has one.
            If (Me.userControlDataGridavwSpools.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwSpools.DataGrid.Rows(0) Is Nothing) Then
                Me.userControlDataGridavwSpools.DataGrid.Rows(0).Activate()
            End If
        End Sub

#End Region

#Region " Action Event Handlers "

        '  Implements actions and commands. We define the CommandHandlers using
        '  method attributes rather than subscribing to the events on Items added to 
        '  the Root WorkItem. This is useful for UIElements added via the Designer or
        '  via custom builders
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub


        ''' <summary>
        ''' Turns paging off so every matching row is loaded, then restores the previous FillByPage
        ''' setting.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' The command is ignored unless this view's WorkItem is active.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim ocurrFillByPage As Boolean = Me.userControlDataGridavwSpools.DataGrid.FillByPage
                Me.userControlDataGridavwSpools.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridavwSpools.DataGrid.FillByPage = ocurrFillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
          Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            '' Shouldn't Execute?, if no Form (WorkItem) is Active                
            '' Actually, the CommandHandler should be  not be visible
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
           Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            '  Shouldn't Execute?, if no Form (WorkItem) is Active                
            '  Actually, the CommandHandler should be  not be visible
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using saveFileDlg As New SaveFileDialog
                saveFileDlg.DefaultExt = "xls"
                saveFileDlg.Filter = "Excel file (*.xls)|*.xls"
                ' Cancelling the dialog skips both the export and opening the file.
                If saveFileDlg.ShowDialog() = DialogResult.OK Then
                    Using grdExcelE As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    ' Exports the grid's rows as they are shown in the grid.
                    grdExcelE.Export(Me.userControlDataGridavwSpools.DataGrid, saveFileDlg.FileName)
                    End Using
                    'open the file in Excel
                    System.Diagnostics.Process.Start(saveFileDlg.FileName)
                End If
                End Using
            End If
        End Sub

        ''' <summary>
        ''' The preview dialog is bound to the grid print document on first use only. Later calls
        ''' reuse that binding.
        ''' </summary>
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            ' The binding above happens even when inactive, but the preview opens only for an
            ' active WorkItem.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        '  Must be invoked explicitly.
        <LocalCommandHandler("Select")> _
Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ''  Shouldn't Execute?, if no Form (WorkItem) is Active
            ''  Actually, the CommandHandler should be  not be visible
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ''      Return Selected Row
                m_RowSelected = CurrentDataRow

                ''      Set the DialogResult of the container form
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub


#End Region

#Region " DataGrid Event Handlers "

        ''' <summary>
        ''' The body does nothing, so activating a row has no side effect here.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            'CurrentDataRow will be not null Is an UltraGridSelectedRowsProviderService managed Stratefy.
            ' The currentRow is not close to the underlying control, just to the Cell being edit
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub

#End Region

#Region " Helper Functions "

        ''' <summary>
        ''' True only when the WorkItem is active and a current row exists.
        ''' </summary>
        Private Function InValidState() As Boolean
            ''  Should return true only in Active Status and CurrentDataRow not null;
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
        End Function

        ''' <summary>
        ''' Returns Nothing when the grid reports no current row (-1). Otherwise CurrentRowIndex is
        ''' used as the index into the DataView.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If Me.userControlDataGridavwSpools.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridavwSpools.DataView.Item(Me.userControlDataGridavwSpools.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

    End Class

End Namespace
