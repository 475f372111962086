' A suburb list smart part that shows a read-only grid filtered by one suburb text parameter, used
' either to pick a row (Select mode) or to browse. The builder injects the controller, and the
' host sets WorkWithMode and FillByRow before Load runs. Load then chooses the double-click
' action, locks the grid against edits, copies any suburb from FillByRow into the filter and fills
' the grid only when that value was present. FillData pushes the filter into the grid, fills it
' and hands the resulting DataSet to the work item, cast by mode. Command handlers act only while
' the work item is active; Select stores the current row and closes the parent form with OK.
Imports System.Data
Imports System.Windows.Forms
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Imports ValtatiaGeneric
Imports ValtatiaGeneric.vwSuburbsDataSet
Imports ValtatiaGeneric.WorkItems
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems.Services
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.Helper

Namespace SmartParts

	<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
	Partial Public Class vwSuburbsUserControl

        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
        Implements IFilteredView


#Region "Declarations"
        Private m_Controller As xSuburbsController
		''' <summary>
		''' Read by Load, FillData and SetSmartPartInfoInformation, so it must be set before Load
		''' for the double-click wiring to match.
		''' </summary>
		Private m_WorkWithMode As WorkWithMode
		''' <summary>
		''' Filled only by SelectHandler, and read back by the caller through SelectedRow after the
		''' dialog closes.
		''' </summary>
		Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Optional row from the calling screen; only its strSuburb column, if present and not
        ''' DBNull, is used as a fixed filter.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        ''' <summary>
        ''' Set True by LoadDefault when FillByRow supplied a suburb and never reset here; Load
        ''' fills the grid automatically only when it is True.
        ''' </summary>
        Private parameterSeted As Boolean
#End Region

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            ' Returns smartPartInfo1, added to this provider in the constructor, whose title and
            ' description SetSmartPartInfoInformation rewrites.
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function


       Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()

			' Initial text comes from resources; it is overwritten each time WorkWithMode or
			' FillByRow is assigned.
			Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo((Deklarit.Resources.Resources.Providerfor & " " & StringResources.vwSuburbsDescription), (Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.vwSuburbsDescription))
            Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            Me.infoProvider.Items.Add(Me.smartPartInfo1)

            'Event Handler du datagrid
            AddHandler userControlDataGridvwSuburbs.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

            Localize()

        End Sub

        Private Sub Localize()
            'Main Form Labels
			label1strSuburb.Text = StringResources.vwSuburbsstrSuburbParameter
        End Sub

#Region "controller injection"

        ''' <summary>
        ''' The builder creates and injects a new controller here; every command handler
        ''' dereferences m_Controller.WorkItem, so this must be set before any of them run.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As xSuburbsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As xSuburbsController)
                m_Controller = Value
            End Set
        End Property

#End Region

#Region "Services"

        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            ' Runs after injection, so m_Controller is available; registers the grid's selection
            ' provider in the work item under ISelectedRowsProviderService so other parts can read
            ' the selected rows.
            Dim Service As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwSuburbsDataSet)(userControlDataGridvwSuburbs.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), Service)
        End Sub


#End Region

#Region " Work With Form properties"

        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                'Set Smartpart Info Focus details
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                'Set Smartpart Info Focus details
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Title is the Select or Workwith resource followed by the fixed text "xSuburbs";
        ''' Description copies it and later serves as the message box caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            'Set Title
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                smartPartInfo1.Title = String.Format("{0} xSuburbs ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xSuburbs ", Deklarit.Resources.Resources.Workwith)
            End If

            'Set description
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

#End Region

#Region " Form Events"

        ''' <summary>
        ''' The mode is read here once, so changing WorkWithMode after Load does not rewire
        ''' double-click.
        ''' </summary>
        Private Sub vwSuburbsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            'Attach default command
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                ' In select mode, double-clicking a row returns that row.
                AddHandler Me.userControlDataGridvwSuburbs.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                ' In browse mode double-click goes to DataGrid_DoubleClickRow, whose body is
                ' empty, so it has no effect.
                AddHandler userControlDataGridvwSuburbs.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            'Set base grid properties
            Me.userControlDataGridvwSuburbs.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.[False]
            Me.userControlDataGridvwSuburbs.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.[False]
            Me.userControlDataGridvwSuburbs.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            Me.userControlDataGridvwSuburbs.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.[True]
            Me.userControlDataGridvwSuburbs.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridvwSuburbs.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            'Defini par dfaut les valeurs du dataset pass
            'en occurence, dans OnSelectionChanged quand on revient
            'sur l'cran qui a appel le workwith
            LoadDefault()

            ' Without a parameter from FillByRow the grid stays empty until a Refresh or FillAll
            ' command.
            If (parameterSeted) Then
                ' FillByPage is switched on before the first automatic fill; FillAll clears it
                ' temporarily for a complete load.
                userControlDataGridvwSuburbs.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub


        ''' <summary>
        ''' Clears the filter first, so with no FillByRow the grid is filled with an empty suburb
        ''' parameter.
        ''' </summary>
        Private Sub LoadDefault()
            'utilis pour vider le parameterXX lors d'un clique sur le grid
            Me.textstrSuburb.Text = ("")

            If Not (m_FillByRow Is Nothing) Then
                'Set Default parameter
                Dim strParameter As String = ""
                ' Both checks guard the lookup: a missing column or a DBNull value leaves the text
                ' box empty.
                If (m_FillByRow.Table.Columns.Contains("strSuburb") AndAlso m_FillByRow("strSuburb") IsNot DBNull.Value) Then
                    FormHelperClass.SetValue(textstrSuburb, m_FillByRow("strSuburb").ToString(), m_FillByRow.Table.Columns("strSuburb").DataType)
                    parameterSeted = True
                    ' Hides the filter controls so the user cannot change a suburb fixed by the
                    ' calling screen.
                    Me.textstrSuburb.Visible = False
                    Me.label1strSuburb.Visible = False
                    ' Builds entries of the form ",value "; for "Ashfield" this gives ",Ashfield
                    ' ", and Substring(1) below strips the leading comma to give "Ashfield ".
                    strParameter = strParameter & "," & m_FillByRow("strSuburb").ToString & " "

                End If


                If (parameterSeted) Then
                    If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                        ' Window text is the mode resource, "vwSuburbs ", the For resource and the
                        ' suburb list.
                        Me.Text = Deklarit.Resources.Resources.Select & "vwSuburbs " & Deklarit.Resources.Resources.For & " " & strParameter.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "vwSuburbs " & Deklarit.Resources.Resources.For & " " & strParameter.Substring(1)
                    End If
                End If
            End If
        End Sub


        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Double-click in Select mode reuses the Select command, so both paths share the
            ' active-status check.
            SelectHandler(sender, e)
        End Sub


        ''' <summary>
        ''' Grid parameter comes from the text box, not from FillByRow directly; LoadDefault must
        ''' run first for a fixed suburb to apply.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData

            Try

                ' Parameter properties From WhereClause
                Me.userControlDataGridvwSuburbs.ParameterstrSuburb = Me.textstrSuburb.Text

                Me.userControlDataGridvwSuburbs.Fill()

                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    ' The cast depends on mode, so the work item must be of the matching type,
                    ' otherwise an InvalidCastException is thrown and not caught here.
                    CType(m_Controller.WorkItem, xSuburbsSelectionListWorkItem).DataSet = userControlDataGridvwSuburbs.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, vwSuburbsWorkWithWorkItem).DataSet = userControlDataGridvwSuburbs.DataView.Table.DataSet
                End If
            Catch CompositeUIException As Deklarit.Exception
                ' Only Deklarit.Exception is shown to the user; any other exception propagates to
                ' the caller.
                ShowMessage(CompositeUIException.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub


        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Selects the whole value on entry so typing replaces it; sender must be an
            ' UltraNumericEditor or the cast throws.
            CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
        End Sub


        'Build parameter row
        Private Function GetParameterRow() As DataRow
            Dim oParameterTable As DataTable = GetParameterDataTable()
            Dim oParameterRow As DataRow

            ' NewRow gives a detached row with the table's schema; it is not added to
            ' oParameterTable.
            oParameterRow = oParameterTable.NewRow()
            'Set Parameter DataRow with called method interface form values entered by user
			oParameterRow("strSuburb") = Me.textstrSuburb.Text
    
            Return oParameterRow
        End Function

        'Build parameter table
        Public Shared Function GetParameterDataTable() As DataTable

            Dim oParameterTable As DataTable
            Dim oParameterColumn As DataColumn
           
            ' Single string column named strSuburb, the same name LoadDefault looks for in
            ' FillByRow.
            oParameterTable = New DataTable("Parameters")
			oParameterColumn = New DataColumn("strSuburb", GetType(String))
            oParameterTable.Columns.Add(oParameterColumn)
            
            Return oParameterTable
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
            ' Default Actection specified in properties
        End Sub

        Private Sub DataGrid_SetFocus()
            ' Activates the first row only when the grid has at least one.
            If userControlDataGridvwSuburbs.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridvwSuburbs.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridvwSuburbs.DataGrid.Rows(0).Activate()
            End If
        End Sub

        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            ' Refills with whatever suburb is currently in the text box.
            FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            'Remettre ou pas le Select sur la droite lors du retour des valeurs de la page suivante, dans le cas d'une SelectFormDialog
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' Saves FillByPage, turns it off so this fill loads everything, then restores it
                ' so later Refresh calls keep the earlier setting.
                Dim _FillByPage As Boolean = userControlDataGridvwSuburbs.DataGrid.FillByPage
                userControlDataGridvwSuburbs.DataGrid.FillByPage = False
                FillData()
                userControlDataGridvwSuburbs.DataGrid.FillByPage = _FillByPage
            End If

        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Commands are ignored unless the work item is active.
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                Exit Sub
            End If

            Using oSaveDlg As New SaveFileDialog()

            oSaveDlg.DefaultExt = "xls"
            oSaveDlg.Filter = "Excel file (*.xls)|*.xls"

            ' Cancelling the dialog exits before any file is written.
            If (oSaveDlg.ShowDialog() <> DialogResult.OK) Then
                Exit Sub
            End If

            Using _exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
            ' Exports the grid as displayed, then opens the file with whatever application the
            ' shell associates with .xls.
            _exporter.Export(Me.userControlDataGridvwSuburbs.DataGrid, oSaveDlg.FileName)
            End Using
            System.Diagnostics.Process.Start(oSaveDlg.FileName)
            End Using
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The preview document is assigned lazily on the first Print and reused on later
            ' calls.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1

                ' Configure the printing document's header text
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If

            ' Setup above runs even when inactive; only showing the preview depends on the work
            ' item status.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Use the ShowDialog method to show the form as a modal dialog box.  
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' Stores Nothing if no row is current; setting DialogResult to OK closes a modal
                ' parent form, and ParentForm must not be Nothing.
                Me.m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If CurrentDataRow Is Nothing Then
                Exit Sub
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is active and a grid row is current.
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' CurrentRowIndex -1 means no current row; any other index is used directly on the
                ' DataView, so grid row order must match DataView order.
                If userControlDataGridvwSuburbs.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridvwSuburbs.DataView(userControlDataGridvwSuburbs.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

	End Class

End Namespace
