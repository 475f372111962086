' A list view for a grid of rows filtered by one lngJobID parameter, working in either select or
' work-with mode. The host sets WorkWithMode, FillByRow and FillMethod through IFilteredView
' before the load routine runs. LoadDefault takes lngJobID from the supplied row, hides the
' parameter input and sets parameterSeted, which lets the load routine fill the grid at once.
' FillData passes the parsed parameter to the grid control, fills it, and gives the resulting
' DataSet to the controller's work item, whose type depends on the mode. The command handlers act
' only while that work item is Active, and Select stores the current row and closes the parent
' dialog with OK.
Namespace SmartParts

    ''' <summary>
    ''' The SmartPart attribute makes the composite UI framework treat this control as a view, and
    ''' the two interfaces let the host read its title info and drive its filtering.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> Public Class avwHydroSummaryUserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

#Region " Constructor method "

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'create on runtime usercontrol.
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwHydroSummaryDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwHydroSummaryDescription)
            ' The provider holds this single info object, so later title changes on smartPartInfo1
            ' show through GetSmartPartInfo.
            infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)

            'Add any initialization after the InitializeComponent() call
            'add handler for datagrid
            AddHandler userControlDataGridavwHydroSummary.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            Me.Localize()
        End Sub

        Private Sub Localize()
            label1lngJobID.Text = StringResources.avwHydroSummarylngJobIDParameter
        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region

#Region " Visual Studio Properties "

        ''' <summary>
        ''' ObjectBuilder creates a new controller at build-up and injects it here, and every
        ''' command handler reads m_Controller.WorkItem, so they depend on that build-up having run.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
            Public Property Controller() As NetAdvantage.Controllers.aHydroSummaryController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aHydroSummaryController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after build-up, when m_Controller is already injected, and registers a
        ''' selected-rows service over the grid in the controller's work item so other components
        ''' can read the grid selection.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUpAttribute()> _
            Public Sub AddSelectedRowProviderService()
            'Registro SelectRowProviderService per Infragistics DataGrid
            Dim service As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwHydroSummaryDataSet)(userControlDataGridavwHydroSummary.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
        End Sub

        ''' <summary>
        ''' The mode also decides which double-click handler the load routine attaches and which
        ''' work item type FillData casts to, so it has to be set before loading.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' The row is only stored here and read later by LoadDefault, which looks for a non-null
        ''' lngJobID column in it.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Stays Nothing until SelectHandler runs while the work item is Active.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' In Select mode the title becomes the Select resource followed by " aHydroSummary ", and
        ''' Description copies it, so ShowMessage dialogs use the same caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aHydroSummary ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aHydroSummary ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub
#End Region

#Region " Private Members "

        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        Private m_RowSelected As System.Data.DataRow
        Private m_FillByMethod As String = ""
        Private m_FillByRow As DataRow
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As NetAdvantage.Controllers.aHydroSummaryController
        ''' <summary>
        ''' Set only by LoadDefault when the filler row supplies a non-null lngJobID, and it decides
        ''' whether the grid fills automatically on load.
        ''' </summary>
        Private parameterSeted As Boolean

#End Region

#Region " Form Load "

        ''' <summary>
        ''' In Select mode a double-click selects the row and closes the dialog, otherwise it goes
        ''' to DataGrid_DoubleClickRow, and the grid is then made read-only with filtering, group-by
        ''' and single-column header sorting.
        ''' </summary>
        Private Sub avwHydroSummaryUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridavwHydroSummary.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridavwHydroSummary.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            userControlDataGridavwHydroSummary.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwHydroSummary.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwHydroSummary.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridavwHydroSummary.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridavwHydroSummary.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwHydroSummary.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' LoadDefault has to run before the check below because it is what sets
            ' parameterSeted.
            LoadDefault()

            If parameterSeted Then
                'setta ListMode myDataGrid
                userControlDataGridavwHydroSummary.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub

        ''' <summary>
        ''' The textbox starts at "0", so without a usable filler row the parameter stays visible
        ''' and nothing fills until a command asks for it.
        ''' </summary>
        Private Sub LoadDefault()
            Me.textlngJobID.Text = "0"

            'Check FillByRows
            If Not m_FillByRow Is Nothing Then
                Dim parameterValues As String = ""
                Dim valid As Boolean

                ' A missing column or a DBNull value leaves valid False, so parameterSeted stays
                ' False and the title stays unchanged.
                valid = m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso m_FillByRow("lngJobID") IsNot DBNull.Value
                If valid Then
                    ' The value goes through the column's own data type, so the editor receives a
                    ' typed value and not just text.
                    FormHelperClass.SetValue(Me.textlngJobID, m_FillByRow("lngJobID").ToString(), m_FillByRow.Table.Columns("lngJobID").DataType)
                    parameterSeted = True
                    'hide fields
                    Me.textlngJobID.Visible = False
                    Me.label1lngJobID.Visible = False
                    ' Each value is prefixed with a comma, and Substring(1) below strips the first
                    ' one: a lngJobID of 42 gives ",42 " and then "42 " in the title.
                    parameterValues += "," + m_FillByRow("lngJobID").ToString + " "
                End If

                'Update Form Title
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = String.Concat(Deklarit.Resources.Resources.Select, "avwHydroSummary ", Deklarit.Resources.Resources.For, " ", parameterValues.Substring(1))
                    Else
                        Me.Text = String.Concat(Deklarit.Resources.Resources.Workwith, "avwHydroSummary ", Deklarit.Resources.Resources.For, " ", parameterValues.Substring(1))
                    End If
                End If
            End If

        End Sub

        Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

#End Region

#Region " Fill Datagrid "

        ''' <summary>
        ''' The textbox value is parsed with the current culture, and only Deklarit.Exception is
        ''' caught, so a parse failure from Long.Parse propagates to the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try
                'assegna la proprietà Parameters della DataGrid
                userControlDataGridavwHydroSummary.ParameterlngJobID = Long.Parse(textlngJobID.Value.ToString, Globalization.CultureInfo.CurrentCulture)

                'riempe DataGrid
                userControlDataGridavwHydroSummary.Fill()

                'Update DataSet datasource for Custom Providerfor Datasource
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The cast must match the work item type the controller was built with for
                    ' this mode, otherwise an InvalidCastException is thrown.
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aHydroSummarySelectionListWorkItem).DataSet = userControlDataGridavwHydroSummary.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.avwHydroSummaryWorkWithWorkItem).DataSet = userControlDataGridavwHydroSummary.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' The caption comes from smartPartInfo1.Description, so it follows the current mode title.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selecting all text on entry lets typing replace the numeric value instead of inserting
        ''' into it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numericEditorInstance As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            numericEditorInstance.SelectAll()
        End Sub

        ''' <summary>
        ''' NewRow gives a row with the parameter schema that is not added to the table, filled from
        ''' the same parsing as FillData.
        ''' </summary>
        Private Function GetParameterRow() As System.Data.DataRow
            Dim parameterDataTable As DataTable = GetParameterDataTable()
            Dim parameterDataRow As DataRow = parameterDataTable.NewRow()
            parameterDataRow("lngJobID") = Long.Parse(textlngJobID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
            Return parameterDataRow
        End Function

        ''' <summary>
        ''' Shared so callers can get the parameter schema, a table "Parameters" with one Long
        ''' column lngJobID, without an instance.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim parameterTable As DataTable = New DataTable("Parameters")
            Dim parameterDataColumn As DataColumn
            parameterDataColumn = New DataColumn("lngJobID", GetType(Long))
            parameterTable.Columns.Add(parameterDataColumn)
            Return parameterTable
        End Function

#End Region

#Region " Default action e focus "

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        ''' <summary>
        ''' Activates the first row only when the grid has at least one row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            'set una prima riga per mantenere il comportamento del frame precedente
            If Me.userControlDataGridavwHydroSummary.DataGrid.Rows.Count > 0 AndAlso Me.userControlDataGridavwHydroSummary.DataGrid.Rows(0) IsNot Nothing Then
                Me.userControlDataGridavwHydroSummary.DataGrid.Rows(0).Activate()
            End If
        End Sub

#End Region

#Region " Comportamento dinamico Fill/Refresh "

        ''' <summary>
        ''' The event-handler signature lets this be subscribed to component events, and each event
        ''' refills the grid with the current parameter.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

#End Region

#Region "Command Handler"

        ''' <summary>
        ''' Saves the paging flag, turns it off so this fill loads every row, then puts it back, and
        ''' does nothing unless the work item is Active.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)

            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Dim mylistmode As Boolean = userControlDataGridavwHydroSummary.DataGrid.FillByPage
                userControlDataGridavwHydroSummary.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwHydroSummary.DataGrid.FillByPage = mylistmode
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Cancelling the save dialog does nothing, otherwise the grid is exported to the
            ' chosen file and opened through the shell's file association.
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Using sfd As New System.Windows.Forms.SaveFileDialog
                sfd.DefaultExt = "xls"
                sfd.Filter = "Excel file (*.xls)|*.xls"
                If sfd.ShowDialog() = DialogResult.OK Then
                    Using ultraGridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    ultraGridExcelExporter.Export(userControlDataGridavwHydroSummary.DataGrid, sfd.FileName)
                    End Using
                    Process.Start(sfd.FileName)
                End If
                End Using
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The preview document is wired on the first call only, and this setup happens even
            ' when the work item is not Active.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = DirectCast(ultraGridPrintDocument1, System.Drawing.Printing.PrintDocument)
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If

            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        ''' <summary>
        ''' CurrentDataRow is Nothing when the grid has no current row, and the dialog still closes
        ''' with OK, so callers reading SelectedRow must allow Nothing, and ParentForm must exist.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

#End Region


#Region " Managing Grid event"

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub

#End Region

#Region " Visual State Manager "

        ''' <summary>
        ''' True only when the work item is Active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
        End Function

        ''' <summary>
        ''' A CurrentRowIndex of -1 means no current row, otherwise the index is a position in the
        ''' DataView and is mapped back to the underlying DataRow.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If userControlDataGridavwHydroSummary.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridavwHydroSummary.DataView.Item(userControlDataGridavwHydroSummary.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

    End Class

End Namespace
