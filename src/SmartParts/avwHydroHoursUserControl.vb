' Shows rows of the avwHydroHours view in an Infragistics grid, filtered by one intJobID
' parameter, either for browsing (work-with mode) or for picking a row (selection mode).
' WorkWithMode and FillByRow arrive through IFilteredView and also change the tile title.
' avwHydroHoursUserControl_Load reads the mode to choose the double-click action, makes the grid
' read-only, and calls LoadDefault, which copies intJobID from FillByRow. The grid is filled
' automatically only if LoadDefault found that value. FillData pushes the parameter into the grid,
' fills it and hands the resulting DataSet to the controller's WorkItem, and the toolbar handlers
' act mostly while that WorkItem is active.
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts

    <SmartPart()> _
    Public Class avwHydroHoursUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider
        Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region " Declaration "
        ''' <summary>
        ''' Drives three things: the title wording, which double-click handler the load routine
        ''' wires, and which concrete WorkItem type FillData casts to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler and exposed through SelectedRow; it stays Nothing until a
        ''' selection is made, and is also Nothing if there was no current row then.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Related row whose intJobID column, when present and not DBNull, becomes the fixed
        ''' filter; if it is Nothing, no parameter is taken from it.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private smartPartInfo1 As SmartPartInfo
        Private infoProvider As SmartPartInfoProvider
        Private m_Controller As aHydroHoursController
        ''' <summary>
        ''' Becomes True only in LoadDefault when FillByRow supplies a non-null intJobID; nothing
        ''' here sets it back to False, and it gates the automatic fill at load.
        ''' </summary>
        Private parameterSeted As Boolean

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Standard constructor.
        ''' Constructs a new instance of the UserControl, sets properties for the tile information,
        ''' and adds the instance of the UserControl to the <see cref="SmartPartInfoProvider" />'s collection
        ''' of child smart parts.
        ''' </summary>
        Public Sub New()
            InitializeComponent()

            ' Set the ISmartPartInfo for the UserControl
            smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwHydroHoursDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwHydroHoursDescription)
            ' Create a new SmartPartInfoProvider
            Me.infoProvider = New SmartPartInfoProvider

            ' Add to the collection of child smart parts.  This will also set the parent smart part, if necessary.
            Me.infoProvider.Items.Add(smartPartInfo1)

            AddHandler userControlDataGridavwHydroHours.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
            Localize()
        End Sub

#End Region

#Region "ISmartPartInfoProvider Implementation"

        Private Sub Localize()
            label1intJobID.Text = StringResources.avwHydroHoursintJobIDParameter
        End Sub

        ''' <summary>
        ''' Delegates to the provider that holds smartPartInfo1, so title changes made later by
        ''' SetSmartPartInfoInformation show up for anyone asking afterwards.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region

#Region "Controller"

        ''' <summary>
        ''' ObjectBuilder creates and injects a fresh controller when the part is built;
        ''' AddSelectedRowProviderService and every toolbar handler dereference it.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aHydroHoursController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aHydroHoursController)
                m_Controller = Value
            End Set
        End Property

#End Region

#Region "Add services to parent WorkItem"

        ''' <summary>
        ''' Runs after injection, so m_Controller and its WorkItem are available here; registers a
        ''' service that exposes this grid's selected rows to the parent WorkItem under
        ''' ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            ' Get selected row
            Dim serviceInstance As New UltraGridSelectedRowsProviderService(Of avwHydroHoursDataSet)(userControlDataGridavwHydroHours.DataGrid)
            ' Add a service to provide selected rows
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), serviceInstance)
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' Updates the title at once, but the double-click wiring reads the mode only in the load
        ''' routine, so it must be set before that runs.
        ''' </summary>
        WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Maps the grid's CurrentRowIndex into the DataView, so the index follows the view's order
        ''' rather than the table's; for example, index 3 gives the fourth row of the view, and -1
        ''' means no current row and yields Nothing.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If userControlDataGridavwHydroHours.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridavwHydroHours.DataView(userControlDataGridavwHydroHours.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

#Region "Methods"

#Region "General Form_Events"

        ''' <summary>
        ''' Produces a title such as the localized Select word followed by " aHydroHours " (trailing
        ''' space kept), and copies it into Description, which ShowMessage uses as the message box
        ''' caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

                smartPartInfo1.Title = String.Format("{0} aHydroHours ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aHydroHours ", Deklarit.Resources.Resources.Workwith)

            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub avwHydroHoursUserControl_Load( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs)


            ' The handler is chosen once here; changing the mode afterwards does not rewire the
            ' double-click.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In selection mode a double-click on a row confirms the current row.
                AddHandler userControlDataGridavwHydroHours.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler userControlDataGridavwHydroHours.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            ' Locks the grid against delete, edit and add while enabling row filtering, the
            ' group-by area and single-column header sorting.
            userControlDataGridavwHydroHours.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            userControlDataGridavwHydroHours.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False

            userControlDataGridavwHydroHours.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            userControlDataGridavwHydroHours.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            userControlDataGridavwHydroHours.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwHydroHours.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            'LoadDefault; Set Default values
            LoadDefault()

            ' Without a parameter from the related row, the grid stays empty until Refresh or
            ' FillAll is used; paging is switched on before this first fill.
            If parameterSeted Then
                ' Fill the data grid
                userControlDataGridavwHydroHours.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        Private Sub LoadDefault()

            ' Starts from "0" so FillData and GetParameterRow can always parse a Long even when no
            ' related row is supplied.
            textintJobID.Text = "0"

            'Set the default value for this User control that is Parameters of a Related View

            If Not m_FillByRow Is Nothing Then

                ' Set a variable that will hold all fields where search with parameter
                ' Will be filled to use in WorkItem Title
                Dim txtParameter As String = ""

                'set default value for  intJobID
                If m_FillByRow.Table.Columns.Contains("intJobID") AndAlso Not m_FillByRow("intJobID") Is System.DBNull.Value Then
                    ' the column intJobID exists into m_FillByRow
                    FormHelperClass.SetValue(textintJobID, m_FillByRow("intJobID").ToString, m_FillByRow.Table.Columns("intJobID").DataType)
                    parameterSeted = True

                    ' The value is fixed by the related row, so the editor and its label are
                    ' hidden to keep the user from changing it.
                    textintJobID.Visible = False
                    label1intJobID.Visible = False

                    ' Each parameter is appended with a leading comma, which Substring(1) strips
                    ' later; for intJobID 42 this builds ",42 " and the title ends with "42 ".
                    txtParameter += "," + m_FillByRow("intJobID").ToString + " "

                End If

                If parameterSeted Then
                    If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        ' The resource text is joined directly to "avwHydroHours " with no
                        ' separating space, then the localized "for" word and the parameter list
                        ' follow.
                        Me.Text = Deklarit.Resources.Resources.Select + "avwHydroHours " + Deklarit.Resources.Resources.For + " " + txtParameter.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith + "avwHydroHours " + Deklarit.Resources.Resources.For + " " + txtParameter.Substring(1)
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click( _
               ByVal sender As System.Object, _
               ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Parses the editor value with the current culture; only Deklarit.Exception is turned into
        ''' a message box, so other exceptions, such as a FormatException from the parse, reach the
        ''' caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData

            Try
                ' Set Parameters and Fill the Grid
                userControlDataGridavwHydroHours.ParameterintJobID = Long.Parse(Me.textintJobID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)

                'Fill the grid
                userControlDataGridavwHydroHours.Fill()

                ' The cast must match the mode: selection mode expects
                ' aHydroHoursSelectionListWorkItem and any other mode
                ' avwHydroHoursWorkWithWorkItem, otherwise an InvalidCastException is raised.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aHydroHoursSelectionListWorkItem).DataSet = userControlDataGridavwHydroHours.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.avwHydroHoursWorkWithWorkItem).DataSet = userControlDataGridavwHydroHours.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selects all text when a numeric editor gains focus, so typing replaces the whole value
        ''' instead of inserting into it.
        ''' </summary>
        Private Sub numericEditor_Enter( _
                  ByVal sender As System.Object, _
                  ByVal e As System.EventArgs)
            Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor

            numericEditor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            numericEditor.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a detached row (NewRow is not added to the table) whose intJobID is parsed
        ''' exactly as FillData parses it.
        ''' </summary>
        Private Function GetParameterRow() As DataRow

            Dim dtParameters As DataTable = GetParameterDataTable()
            Dim drParameters As DataRow = dtParameters.NewRow
            ' Set Parameters 

            drParameters("intJobID") = Long.Parse(Me.textintJobID.Value.ToString(), Globalization.CultureInfo.CurrentCulture)

            Return drParameters

        End Function

        ''' <summary>
        ''' Shared, so callers can get the parameter schema without an instance; the single Long
        ''' column is named intJobID, matching the key LoadDefault reads from FillByRow.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim dtParameters As New DataTable("Parameters")
            Dim dcParameters As DataColumn
            ' Create and Add Columns 

            dcParameters = New DataColumn("intJobID", GetType(Long))
            dtParameters.Columns.Add(dcParameters)

            Return dtParameters
        End Function

        Private Sub DataGrid_DoubleClickRow( _
  ByVal sender As System.Object, _
  ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        End Sub

        Private Sub DefaultAction()

        End Sub


        ''' <summary>
        ''' Activates the first row only when the grid has at least one row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridavwHydroHours.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwHydroHours.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridavwHydroHours.DataGrid.Rows(0).Activate()
            End If
        End Sub


        ''' <summary>
        ''' Signature matches a ComponentEventArgs event so it can be used as a handler; it refills
        ''' using the current intJobID and paging setting.
        ''' </summary>
        Public Shadows Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

#End Region

#Region " ToolBar Events"

#Region "Fill All"
        ''' <summary>
        ''' Turns paging off only for this fill so all rows load, then restores the previous
        ''' setting; if FillByPage was True, it is False during FillData and True again afterwards.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Fill the grid whith all rows
                Dim fillByPage As Boolean = userControlDataGridavwHydroHours.DataGrid.FillByPage
                userControlDataGridavwHydroHours.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwHydroHours.DataGrid.FillByPage = fillByPage
            End If
        End Sub
#End Region

#Region "Refresh"
        ''' <summary>
        ''' Reloads with the current intJobID, keeping whatever paging setting the grid has.
        ''' </summary>
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Refresh de grid
                FillData()
            End If
        End Sub
#End Region

#Region "Export Excel"
        ''' <summary>
        ''' Exports the grid as it is laid out to the chosen .xls file, then opens that file with
        ''' the shell's default program through Process.Start.
        ''' </summary>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using dlg As New SaveFileDialog
                dlg.DefaultExt = "xls"
                dlg.Filter = "Excel file (*.xls)|*.xls"
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Using exportExcel As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    exportExcel.Export(userControlDataGridavwHydroHours.DataGrid, dlg.FileName)
                    End Using
                    Process.Start(dlg.FileName)
                End If
                End Using
            End If
        End Sub
#End Region

#Region "Print"
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Binds the preview dialog to the grid print document on first use and reuses it
            ' afterwards; this binding happens even when the WorkItem is not active.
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
#End Region

#Region "Select"
        ''' <summary>
        ''' Stores the current row, which can be Nothing, for SelectedRow and sets the parent form's
        ''' DialogResult to OK so a modal host form closes with that result.
        ''' </summary>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK

            End If
        End Sub
#End Region

#End Region

#Region " DataGrid Events"

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.CurrentDataRow Is Nothing Then


            End If
        End Sub

#End Region

#Region "Control Rules"
        ''' <summary>
        ''' True only while the WorkItem is active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Me.CurrentDataRow IsNot Nothing)
        End Function
#End Region

#End Region

    End Class
End Namespace
