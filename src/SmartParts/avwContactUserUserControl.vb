' A smart-part user control that lists avwContactUser rows in a read-only grid filtered by one
' lngUserID value, either for browsing or for picking a row in a dialog. The host sets
' WorkWithMode and FillByRow before the control loads. avwContactUserUserControl_Load then wires
' double-click by mode, locks the grid layout, seeds the parameter through LoadDefault, and fills
' only when FillByRow supplied the value. FillData puts the parsed parameter on the grid, fills
' it, and publishes the resulting DataSet on the controller's work item. The local commands act
' only while that work item is active, and Select hands the current row back by closing the parent
' form with OK.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.ComponentModel

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems

Imports ValtatiaGeneric


Namespace SmartParts

    ''' <summary>
    ''' Implements ISmartPartInfoProvider so the workspace can read a title and description, and
    ''' IFilteredView so the host can pass mode, fill method and filter row, trigger a fill and read
    ''' back the chosen row.
    ''' </summary>
    <SmartPart()> _
    Public Class avwContactUserUserControl
        Inherits UserControl
        Implements ISmartPartInfoProvider
        Implements IFilteredView


#Region "Constructors and other Initializers"

        ''' <summary>
        ''' InitializeComponent must run first because the grid and label it creates are used right
        ''' after, to subscribe AfterRowActivate and to set localized text.
        ''' </summary>
        Public Sub New()

            MyBase.New()

            InitializeComponent()

            'Set Smart Part Info
            Me.smartPartInfo1 = New SmartPartInfo( _
                Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwContactUserDescription, _
                Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwContactUserDescription)

            ' smartPartInfo1 is registered by reference, so later Title and Description changes
            ' made by SetSmartPartInfoInformation are what GetSmartPartInfo returns.
            Me.infoProvider = New SmartPartInfoProvider()
            Me.infoProvider.Items.Add(smartPartInfo1)

            'Add Events
            AddHandler Me.userControlDataGridavwContactUser.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            Localize()

        End Sub

        Private Sub Localize()

            Me.label1lngUserID.Text = StringResources.avwContactUserlngUserIDParameter

        End Sub

        Private smartPartInfo1 As SmartPartInfo
        Private infoProvider As SmartPartInfoProvider

#End Region

#Region "Methods that overrides SmartPartInfoProvider"

        ''' <summary>
        ''' Delegates to infoProvider, which answers with the registered info matching the requested
        ''' type.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region

#Region "Properties, Events, and Methods used to communicate with application layer"
        ''' <summary>
        ''' CreateNew asks ObjectBuilder to build a new controller when this control is built;
        ''' FillData and every command handler dereference m_Controller, so the control must be
        ''' created through the builder.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As avwContactUserController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal value As avwContactUserController)
                Me.m_Controller = value
            End Set
        End Property

        'Add SelectedRowsProviderService to the WorkItem Services collection
        <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
            ' Runs after build-up, once m_Controller has been injected, and registers a service
            ' over this grid under ISelectedRowsProviderService in the work item, so other parts
            ' can read the grid's selected rows.
            Dim selectedRowsService As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of avwContactUserDataSet) = _
                New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of avwContactUserDataSet)(userControlDataGridavwContactUser.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsService)
        End Sub

        ''' <summary>
        ''' Must be set before the control loads, because the load handler reads m_WorkWithMode to
        ''' decide what a row double-click does; setting it also retitles the smart part.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                Me.m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                Me.m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Row whose lngUserID column, when present and not null, becomes the fixed filter during
        ''' LoadDefault; setting it also refreshes the title.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                Me.m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Stays Nothing until SelectHandler stores the grid's current row.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return Me.m_RowSelected
            End Get
        End Property


        Dim m_Controller As avwContactUserController

        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        Private m_FillByRow As DataRow


#End Region

#Region "UI Event Handlers - Form and Controls"

        ''' <summary>
        ''' In Select mode the title becomes the Select resource followed by " avwContactUser "; any
        ''' other mode uses the Workwith resource. The description is kept equal to the title, and
        ''' ShowMessage uses it as the caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} avwContactUser ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} avwContactUser ", Deklarit.Resources.Resources.Workwith)
            End If

            smartPartInfo1.Description = smartPartInfo1.Title

        End Sub

        ''' <summary>
        ''' In Select mode a double-click picks the row and closes the dialog; in other modes it
        ''' goes to DataGrid_DoubleClickRow.
        ''' </summary>
        Private Sub avwContactUserUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)

            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then            'Add Events
                AddHandler userControlDataGridavwContactUser.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridavwContactUser.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            ' The grid is view-only: no delete, edit or add, but users may filter rows, group by
            ' column headers in Outlook style and sort by one column at a time.
            userControlDataGridavwContactUser.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            userControlDataGridavwContactUser.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            userControlDataGridavwContactUser.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            userControlDataGridavwContactUser.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            userControlDataGridavwContactUser.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwContactUser.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            ' LoadDefault has to run before the check below because it is the only place
            ' parameterSeted becomes True.
            LoadDefault()

            ' Without a parameter from FillByRow the grid stays empty until a Refresh or FillAll
            ' command fills it using the text box value.
            If parameterSeted Then
                'Set FillByPage before Fill
                userControlDataGridavwContactUser.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub
        ''' <summary>
        ''' False by default; True only after LoadDefault copied a non-null lngUserID from
        ''' FillByRow.
        ''' </summary>
        Private parameterSeted As Boolean

        Private Sub LoadDefault()

            ' Default filter value, used when no FillByRow value applies; FillData parses this
            ' text as an Int64.
            textlngUserID.Text = "0"

            If Not m_FillByRow Is Nothing Then
                Dim parameterString As String = ""

                ' Both checks are needed: the row may come from a table without this column, or
                ' hold DBNull. When a value is taken, the text box and its label are hidden so the
                ' user cannot change the fixed filter.
                If m_FillByRow.Table.Columns.Contains("lngUserID") AndAlso m_FillByRow.Item("lngUserID") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(textlngUserID, m_FillByRow.Item("lngUserID").ToString, m_FillByRow.Table.Columns("lngUserID").DataType)
                    parameterSeted = True
                    Me.textlngUserID.Visible = False
                    Me.label1lngUserID.Visible = False
                    ' Each taken parameter appends ",value ", and Substring(1) later drops the
                    ' leading comma; for lngUserID 42 this gives ",42 " and then "42 " in the
                    ' caption.
                    parameterString += "," & m_FillByRow.Item("lngUserID").ToString & " "
                End If


                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        ' The Select or Workwith resource is joined to "avwContactUser " with no
                        ' space between them, followed by the For resource and the parameter text.
                        Me.Text = Deklarit.Resources.Resources.Select + "avwContactUser " + Deklarit.Resources.Resources.For + " " + parameterString.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith + "avwContactUser " + Deklarit.Resources.Resources.For + " " + parameterString.Substring(1)
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Double-click adapter that runs the same path as the Select command, including its active
        ''' work item check.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Parses the text box with the current culture; a non-numeric or out-of-range value raises
        ''' a parse exception that is not caught here, since only Deklarit.Exception is turned into
        ''' a message box. The cast below requires the controller's work item to be an
        ''' avwContactUserWorkWithWorkItem.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                userControlDataGridavwContactUser.ParameterlngUserID = System.Int64.Parse(textlngUserID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
                userControlDataGridavwContactUser.Fill()
                CType(m_Controller.WorkItem, avwContactUserWorkWithWorkItem).DataSet = userControlDataGridavwContactUser.DataView.Table.DataSet
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selecting all text on entry lets typing replace the whole number instead of inserting
        ''' into it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

            Dim editor As UltraNumericEditor = CType(sender, UltraNumericEditor)
            editor.SelectAll()

        End Sub

        ''' <summary>
        ''' Builds a row from the Parameters schema holding the parsed text box value; NewRow leaves
        ''' the row detached, so the table's Rows collection stays empty.
        ''' </summary>
        Private Function GetParameterRow() As DataRow

            Dim parameterDt As DataTable = GetParameterDataTable()
            Dim parameterRow As DataRow

            parameterRow = parameterDt.NewRow
            parameterRow("lngUserID") = System.Int64.Parse(textlngUserID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)

            Return parameterRow
        End Function

        ''' <summary>
        ''' Shared so callers can get the parameter schema without an instance: one Int64 column
        ''' named lngUserID, matching the grid's fill parameter.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable

            Dim parameter As DataTable
            Dim column As DataColumn

            parameter = New DataTable("Parameters")

            column = New DataColumn("lngUserID", GetType(System.Int64))
            parameter.Columns.Add(column)

            Return parameter

        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)


        End Sub

        Private Sub DefaultAction()

            Return

        End Sub

        ''' <summary>
        ''' Activates the first row only when the grid has rows, so an empty result leaves nothing
        ''' active.
        ''' </summary>
        Private Sub DataGrid_SetFocus()

            If userControlDataGridavwContactUser.DataGrid.Rows.Count > 0 AndAlso userControlDataGridavwContactUser.DataGrid.Rows(0) IsNot Nothing Then
                userControlDataGridavwContactUser.DataGrid.Rows(0).Activate()
            End If

        End Sub

#End Region

#Region "Event Handlers - global and local events"

        ''' <summary>
        ''' Signature fits a ComponentEventArgs event, so an external change can refill the grid
        ''' with the current parameter.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)

            FillData()

        End Sub

#End Region

#Region "Event Handlers - local commands"

        'local commands

        <LocalCommandHandlerAttribute("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)

            ' Paging is turned off for this one fill so every row is loaded, then the previous
            ' FillByPage value is restored, so later Refresh calls keep the earlier paging
            ' behaviour.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                Dim tmpFillByPage As Boolean = userControlDataGridavwContactUser.DataGrid.FillByPage

                userControlDataGridavwContactUser.DataGrid.FillByPage = False

                FillData()

                userControlDataGridavwContactUser.DataGrid.FillByPage = tmpFillByPage

            End If

        End Sub

        <LocalCommandHandlerAttribute("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If

        End Sub

        <LocalCommandHandlerAttribute("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            ' The user picks an .xls path, the exporter writes the grid as displayed to it, and
            ' Process.Start opens the file with the shell's associated program; cancelling the
            ' dialog exports nothing.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                Using sfd As New SaveFileDialog

                ' Default extension is .xls.
                sfd.DefaultExt = "xls"

                ' Only shows .xls files.
                sfd.Filter = "Excel file (*.xls)|*.xls"
                If (sfd.ShowDialog() = DialogResult.OK) Then

                    Using ultra As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                    ultra.Export(userControlDataGridavwContactUser.DataGrid, sfd.FileName)
                    End Using
                    Process.Start(sfd.FileName)

                End If
                End Using
            End If
        End Sub

        <LocalCommandHandlerAttribute("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The print document is attached on the first Print only; later calls reuse it, and
            ' the preview opens only while the work item is active.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then

                ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub


        <LocalCommandHandlerAttribute("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Setting the parent form's DialogResult closes a modal host, and the caller then
            ' reads SelectedRow; with no current row, SelectedRow becomes Nothing.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                Me.m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK

            End If
        End Sub
#End Region

#Region "Event Handlers - global commands"

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub

#End Region

#Region "Private functions"

        ''' <summary>
        ''' True only when the work item is active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
                Not CurrentDataRow Is Nothing
        End Function

        ''' <summary>
        ''' A CurrentRowIndex of -1 means no current row and yields Nothing; any other index is read
        ''' from the control's DataView at that same position.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If userControlDataGridavwContactUser.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridavwContactUser.DataView(userControlDataGridavwContactUser.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

    End Class

End Namespace
