' Shows address rows in a grid filtered by one integer company value, and lets the user refresh,
' fill everything, export, print or pick a row. The host injects the controller, then sets
' WorkWithMode and FillByRow through the filtered-view contract. LoadDefault copies the company
' value from FillByRow into the text editor, and FillData parses it back into the grid parameter,
' fills the grid and hands the resulting DataSet to the work item that matches the mode. The
' command handlers act only while the controller's work item is active. In select mode, choosing a
' row stores it in m_RowSelected and closes the parent form with OK, and SelectedRow then returns
' that row.
Imports System.ComponentModel

Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Resources

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport


Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Namespace SmartParts
    ''' <summary>
    ''' Acts as a smart part that supplies its own title and description through infoProvider, and
    ''' as a filtered view that the host configures before display.
    ''' </summary>
    <SmartPart()> _
    Public Class vwAddressUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

        ''' <summary>
        ''' Used to hold information about the services that this component (user control) can provide.
        ''' </summary>
        Private infoProvider As SmartPartInfoProvider
#Region " Windows Form Designer generated code "

        Public Sub New()

            ' El Diseñador de Windows Forms requiere esta llamada.
            components = Nothing
            m_FillByMethod = ""

            InitializeComponent()

            ' Agregue cualquier inicialización después de la llamada a InitializeComponent()
            smartPartInfo1 = New SmartPartInfo(Resources.Providerfor & " " & StringResources.vwAddressDescription, Resources.WorkWithTitle & " " & StringResources.vwAddressDescription)
            ' The provider holds smartPartInfo1 itself, and SetSmartPartInfoInformation later
            ' rewrites the title and description on that same object.
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            AddHandler userControlDataGridvwAddress.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            Localize()
        End Sub

#End Region

        Private Sub Localize()
            Me.label1intCompanyID.Text = StringResources.vwAddressintCompanyIDParameter

        End Sub
        ''' <summary>
        ''' Delegates to infoProvider, whose only item is smartPartInfo1.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
        ''' <summary>
        ''' CreateNew makes the object builder create and inject a new xAddressesController. Every
        ''' command handler and FillData dereference m_Controller.WorkItem, so this injection must
        ''' happen before any of them runs.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As xAddressesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As xAddressesController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller is already set here. It registers, in
        ''' the controller's work item, a service that exposes the grid's selected rows typed as
        ''' vwAddressDataSet, under the ISelectedRowsProviderService key.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            'Initialize a services to export from the selected row in the grid, it is asociated with the add in interface ISelectedRowsProviderService
            Dim selectedRowsProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwAddressDataSet)(Me.userControlDataGridvwAddress.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProviderService)
        End Sub

        ''' <summary>
        ''' Setting the mode immediately retitles the smart part between the Select and Workwith
        ''' wording.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                'Actualiza la barra de titulo y la descripcion del Smartpart
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value

            End Set
        End Property
        ''' <summary>
        ''' LoadDefault reads only the intCompanyID column of this row. Setting it also refreshes
        ''' the smart-part title.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                'Actualiza la barra de titulo y la descripcion del Smartpart
                SetSmartPartInfoInformation()

            End Set
        End Property

        ''' <summary>
        ''' Stays Nothing until SelectHandler runs while the work item is active.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get

        End Property

        ''' <summary>
        ''' The description always mirrors the title. For example, in Select mode both become
        ''' Resources.Select followed by " xAddresses ".
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            'Actualiza la barra de titulo y la descripcion del Smartpart
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xAddresses ", Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xAddresses ", Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' Which double-click event gets wired is decided once, here, from m_WorkWithMode.
        ''' WorkWithMode must therefore be set before the control loads. In select mode a
        ''' double-click on a row selects the current row.
        ''' </summary>
        Private Sub vwAddressUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            'Register Events
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridvwAddress.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler userControlDataGridvwAddress.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If
            'Load combos,grids, etc in the User Control
            Me.userControlDataGridvwAddress.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridvwAddress.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridvwAddress.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridvwAddress.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridvwAddress.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridvwAddress.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' Must run before the check below, because LoadDefault is the only place that sets
            ' parameterSeted.
            LoadDefault()

            ' Without a company value in FillByRow, nothing is loaded yet; the grid is filled only
            ' later by the Refresh or FillAll commands.
            If parameterSeted Then
                'When it is necessary to force the pagination. (Grid.FillBypage=True)
                userControlDataGridvwAddress.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub
        ''' <summary>
        ''' The editor starts at "0", so the Int32.Parse in FillData and GetParameterRow has a
        ''' number to parse even when no parameter row was supplied.
        ''' </summary>
        Private Sub LoadDefault()
            Me.textintCompanyID.Text = "0"
            If Not m_FillByRow Is Nothing Then
                Dim strFilterChaining As String = ""
                ' A missing column or a DBNull value leaves the editor at "0" and visible.
                ' Example: intCompanyID = 5 sets the editor to 5, hides it and its label, and
                ' makes strFilterChaining ",5 ".
                If (m_FillByRow.Table.Columns.Contains("intCompanyID") AndAlso (Not m_FillByRow("intCompanyID") Is DBNull.Value)) Then
                    FormHelperClass.SetValue(Me.textintCompanyID, m_FillByRow("intCompanyID").ToString(), m_FillByRow.Table.Columns("intCompanyID").DataType)
                    parameterSeted = True
                    Me.textintCompanyID.Visible = False
                    Me.label1intCompanyID.Visible = False
                    strFilterChaining += "," + m_FillByRow("intCompanyID").ToString() + " "
                End If
                ' parameterSeted becomes true only together with the append above, so the string
                ' always has the leading comma that Substring(1) removes. With 5, the caption ends
                ' in Resources.For, a space, then "5 ".
                If parameterSeted Then
                    If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                        Me.Text = Resources.Select + "vwAddress " + Resources.For + " " + strFilterChaining.Substring(1)
                    Else
                        Me.Text = Resources.Workwith + "vwAddress " + Resources.For + " " + strFilterChaining.Substring(1)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Makes a double-click in select mode behave exactly like the Select command.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try
                ' Parsing uses the current culture. Only Deklarit.Exception is caught and shown;
                ' any other exception, such as a parse failure, propagates to the caller.
                userControlDataGridvwAddress.ParameterintCompanyID = Int32.Parse(textintCompanyID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
                userControlDataGridvwAddress.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The cast must match the mode. Select mode expects an
                    ' xAddressesSelectionListWorkItem and other modes a vwAddressWorkWithWorkItem;
                    ' any other work item type throws InvalidCastException.
                    CType(m_Controller.WorkItem, WorkItems.xAddressesSelectionListWorkItem).DataSet = userControlDataGridvwAddress.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, WorkItems.vwAddressWorkWithWorkItem).DataSet = userControlDataGridvwAddress.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub
        Private Sub ShowMessage(ByVal msg As String)
            ' Uses the mode-dependent description as the message box caption.
            System.Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selecting the whole value on entry means the first keystroke replaces the number instead
        ''' of inserting into it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim ueditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ueditor.SelectAll()
        End Sub

        ''' <summary>
        ''' NewRow gives a row with the parameter schema that is not added to dt. It parses the
        ''' editor the same way FillData does.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dt As DataTable = GetParameterDataTable()
            Dim row As DataRow = dt.NewRow
            row("intCompanyID") = Int32.Parse(textintCompanyID.Value.ToString(), System.Globalization.CultureInfo.CurrentCulture)
            Return row
        End Function
        ''' <summary>
        ''' Shared, so callers can get the parameter schema without an instance. Its one Int32
        ''' column uses the same name that LoadDefault looks for in FillByRow.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim dt As New DataTable("Parameters")
            Dim column As DataColumn
            column = New DataColumn("intCompanyID", GetType(System.Int32))
            dt.Columns.Add(column)
            Return dt
        End Function

#Region "UltraGridEvents"
        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow
        Private m_Controller As xAddressesController
        Private m_FillByMethod As String 'Stores the Filter method to  Fill the UltraGrid
        Private m_FillByRow As DataRow 'Stores the Filter Parameter values to  Fill the UltraGrid
        ''' <summary>
        ''' Set by LoadDefault when FillByRow supplied a non-null intCompanyID. It decides whether
        ''' the load step fills the grid at once with paging.
        ''' </summary>
        Private parameterSeted As Boolean

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        End Sub
        Private Sub DefaultAction()
        End Sub


        Private Sub DataGrid_SetFocus()
            ' Returns when the grid has no rows; otherwise it activates the first row.
            If Not Me.userControlDataGridvwAddress.DataGrid.Rows.Count > 0 OrElse Me.userControlDataGridvwAddress.DataGrid.Rows(0) Is Nothing Then Return
            Me.userControlDataGridvwAddress.DataGrid.Rows(0).Activate()
        End Sub
#End Region
#Region "Handlers"
        ''' <summary>
        ''' Has the signature of a component event handler, so it can be attached to such events to
        ''' refill the grid.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As System.Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)

            FillData()
        End Sub
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Turns paging off only for this fill, so every row is loaded, then puts back whatever
            ' FillByPage value was there before.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                'Forces to not Paginate
                Dim fillByPage As Boolean = userControlDataGridvwAddress.DataGrid.FillByPage
                userControlDataGridvwAddress.DataGrid.FillByPage = False
                FillData()
                'Reset FillByPage Value
                userControlDataGridvwAddress.DataGrid.FillByPage = fillByPage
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
                ' The dialog, and the exporter inside it, are disposed on every path. After a
                ' confirmed save, the file is opened with its shell association through
                ' Process.Start.
                Using SaveFile As New Windows.Forms.SaveFileDialog()
                SaveFile.DefaultExt = "xls"
                SaveFile.Filter = "Excel file (*.xls)|*.xls"

                If SaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Using ultraGridExcelExporter As New UltraGridExcelExporter()
                    ultraGridExcelExporter.Export(userControlDataGridvwAddress.DataGrid, SaveFile.FileName)
                    End Using
                    System.Diagnostics.Process.Start(SaveFile.FileName)
                End If
                End Using
            End If
        End Sub
        <LocalCommandHandler("Print")> _
       Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The preview is linked to the grid print document on the first print and reused
            ' afterwards. This setup runs even when the work item is inactive, although the dialog
            ' is only shown while it is active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' If no row is current, CurrentDataRow is Nothing, so SelectedRow becomes Nothing
            ' while the parent form still closes with OK.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                CType(Me.ParentForm, System.Windows.Forms.Form).DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub
        ''' <summary>
        ''' True only when the work item is active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
        End Function
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means no current row. Otherwise the index is used as a
                ' position in the control's DataView, and the underlying DataRow at that position
                ' is returned.
                If userControlDataGridvwAddress.DataGrid.CurrentRowIndex = -1 Then Return Nothing
                'Create a new Selected Row
                Return userControlDataGridvwAddress.DataView(CType(userControlDataGridvwAddress.DataGrid.CurrentRowIndex, Integer)).Row
            End Get
        End Property
#End Region
    End Class
End Namespace
