' Shows quote category rows in a read-only, filterable grid, filtered by three numeric parameters.
' The constructor builds the smart part info and localizes the labels, and the builder injects the
' controller. After build-up, the control registers a selected-rows service over the grid. The
' host sets WorkWithMode and FillByRow before Load runs. Load wires double-click by mode, locks
' the grid and copies FillByRow values into the parameter boxes; if any was taken, it fills the
' grid. FillData parses the boxes, fills the grid and hands the resulting DataSet to the
' controller's work item. Command handlers refill, export, print or select, and SelectHandler
' closes the parent form so the caller can read SelectedRow.
Imports Deklarit
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI

Namespace SmartParts
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class avwQuoteCategoriesUserControl
        Implements IFilteredView
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider

        ''' <summary>
        ''' Holds the title and description the host shows for this view; ShowMessage also uses the
        ''' description as its caption, and SetSmartPartInfoInformation overwrites both.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
            ' The initial text joins a prefix resource with the localized description; it lasts
            ' only until WorkWithMode or FillByRow is set.
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwQuoteCategoriesDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwQuoteCategoriesDescription)
            ' The provider holds this single info item, and GetSmartPartInfo delegates to it.
            infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            ' Subscribed once per instance here, while DoubleClickRow is attached later in Load,
            ' depending on the mode.
            AddHandler userControlDataGridavwQuoteCategories.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            ' Runs after InitializeComponent because the labels it writes must already exist.
            Localize()
        End Sub
        Private Sub Localize()
            label1lngJobSectionID.Text = StringResources.avwQuoteCategorieslngJobSectionIDParameter
            label1lngGroup.Text = StringResources.avwQuoteCategorieslngGroupParameter
            label1lngSectionID.Text = StringResources.avwQuoteCategorieslngSectionIDParameter
        End Sub
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' ObjectBuilder creates and injects a new controller when this control is built; most
        ''' handlers dereference m_Controller without a null check, so they rely on this injection.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.aQuotesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aQuotesController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after build-up, when m_Controller is already injected, and registers a service on
        ''' the work item that reads selected rows from this grid.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwQuoteCategoriesDataSet)(Me.userControlDataGridavwQuoteCategories.DataGrid))
        End Sub

        Private m_Controller As NetAdvantage.Controllers.aQuotesController
        ''' <summary>
        ''' Set only by SelectHandler and exposed through SelectedRow; it stays Nothing until a
        ''' selection is made.
        ''' </summary>
        Private m_RowSelected As DataRow
        ''' <summary>
        ''' Makes the grid read-only (no delete, update or add) while still allowing row filtering,
        ''' Outlook-style group-by and single-column header sorting.
        ''' </summary>
        Private Sub avwQuoteCategoriesUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' WorkWithMode must be set before Load runs, since it is read only here. In selector
            ' mode a double click on a row selects the current row. Other modes use
            ' the row double click handler.
            Select Case m_WorkWithMode
                Case Deklarit.Practices.CompositeUI.WorkWithMode.Select
                    AddHandler userControlDataGridavwQuoteCategories.DataGrid.DoubleClickRow, AddressOf Select_Click
                Case Else
                    AddHandler userControlDataGridavwQuoteCategories.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End Select
            Me.userControlDataGridavwQuoteCategories.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwQuoteCategories.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwQuoteCategories.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridavwQuoteCategories.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridavwQuoteCategories.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridavwQuoteCategories.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' LoadDefault must run first because it is the only place that sets parameterSeted; if
            ' FillByRow supplied no values, the grid stays empty until a Refresh or FillAll
            ' command.
            LoadDefault()

            If parameterSeted Then
                userControlDataGridavwQuoteCategories.DataGrid.FillByPage = True
                FillData()
            End If

        End Sub
        ''' <summary>
        ''' Resets all three boxes to "0", then takes each parameter that FillByRow has as a
        ''' non-null column. Each taken value is written to its box, and that box and its label are
        ''' hidden so the user cannot change it. For example, lngJobSectionID=5 and lngSectionID=9
        ''' give defaultText ",5 ,9 " and a title ending "for 5 ,9 ", while lngGroup stays 0 and
        ''' visible.
        ''' </summary>
        Private Sub LoadDefault()
            Me.textlngJobSectionID.Text = "0"
            Me.textlngGroup.Text = "0"
            Me.textlngSectionID.Text = "0"

            If Not m_FillByRow Is Nothing Then

                ' Each taken value appends a leading comma, so on the first call at least one
                ' segment exists whenever parameterSeted is True, and Substring(1) drops the first
                ' comma.
                Dim defaultText As String = ""

                If m_FillByRow.Table.Columns.Contains("lngJobSectionID") AndAlso Not m_FillByRow.Item("lngJobSectionID") Is DBNull.Value Then
                    FormHelperClass.SetValue(textlngJobSectionID, m_FillByRow("lngJobSectionID").ToString, m_FillByRow.Table.Columns("lngJobSectionID").DataType)
                    parameterSeted = True
                    Me.textlngJobSectionID.Visible = False
                    Me.label1lngJobSectionID.Visible = False
                    defaultText = defaultText & "," & m_FillByRow("lngJobSectionID").ToString & " "
                End If
                If m_FillByRow.Table.Columns.Contains("lngGroup") AndAlso Not m_FillByRow.Item("lngGroup") Is DBNull.Value Then
                    FormHelperClass.SetValue(textlngGroup, m_FillByRow("lngGroup").ToString, m_FillByRow.Table.Columns("lngGroup").DataType)
                    parameterSeted = True
                    Me.textlngGroup.Visible = False
                    Me.label1lngGroup.Visible = False
                    defaultText = defaultText & "," & m_FillByRow("lngGroup").ToString & " "
                End If
                If m_FillByRow.Table.Columns.Contains("lngSectionID") AndAlso Not m_FillByRow.Item("lngSectionID") Is DBNull.Value Then
                    FormHelperClass.SetValue(textlngSectionID, m_FillByRow("lngSectionID").ToString, m_FillByRow.Table.Columns("lngSectionID").DataType)
                    parameterSeted = True
                    Me.textlngSectionID.Visible = False
                    Me.label1lngSectionID.Visible = False
                    defaultText = defaultText & "," & m_FillByRow("lngSectionID").ToString & " "
                End If
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        ' Sets the control's own Text, separate from the smart part title set in
                        ' SetSmartPartInfoInformation.
                        Text = Deklarit.Resources.Resources.Select & "avwQuoteCategories " & Deklarit.Resources.Resources.For & " " & defaultText.Substring(1)
                    Else
                        Text = Deklarit.Resources.Resources.Workwith & "avwQuoteCategories " & Deklarit.Resources.Resources.For & " " & defaultText.Substring(1)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Lets a double-click in select mode behave exactly like the Select command.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub
#Region "IFilteredview members"

        ''' <summary>
        ''' lngGroup is parsed as Decimal and the other two as Int64, using the current culture and
        ''' matching the types in GetParameterDataTable. Only Deklarit.Exception is caught and
        ''' shown; other exceptions, such as a FormatException from Parse, propagate to the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData

            Try

                Me.userControlDataGridavwQuoteCategories.ParameterlngJobSectionID = System.Int64.Parse(textlngJobSectionID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
                Me.userControlDataGridavwQuoteCategories.ParameterlngGroup = System.Decimal.Parse(textlngGroup.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
                Me.userControlDataGridavwQuoteCategories.ParameterlngSectionID = System.Int64.Parse(textlngSectionID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)


                userControlDataGridavwQuoteCategories.Fill()
                ' The cast depends on the mode: a selection-list work item in select mode,
                ' otherwise a work-with work item. A work item of any other type makes CType throw
                ' InvalidCastException.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, WorkItems.aQuotesSelectionListWorkItem).DataSet = Me.userControlDataGridavwQuoteCategories.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, WorkItems.avwQuoteCategoriesWorkWithWorkItem).DataSet = Me.userControlDataGridavwQuoteCategories.DataView.Table.DataSet
                End If
            Catch dkExp As Deklarit.Exception
                ShowMessage(dkExp.Message)
            End Try
        End Sub
        ''' <summary>
        ''' After WorkWithMode is set, the caption is the "Select aQuotes" or "Work with aQuotes"
        ''' title.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
        ''' <summary>
        ''' Selects the whole value on entry so typing replaces it; the cast requires sender to be
        ''' an UltraNumericEditor.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            numericEditor.SelectAll()
        End Sub

#Region "Parameters"

        ''' <summary>
        ''' Builds a row from the current box values with the same parse rules as FillData; NewRow
        ''' only creates it, so the row is not added to the table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim parameterTable As DataTable = GetParameterDataTable()
            Dim parameterRow As DataRow = parameterTable.NewRow
            parameterRow("lngJobSectionID") = System.Int64.Parse(textlngJobSectionID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
            parameterRow("lngGroup") = System.Decimal.Parse(textlngGroup.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
            parameterRow("lngSectionID") = System.Int64.Parse(textlngSectionID.Value.ToString, System.Globalization.CultureInfo.CurrentCulture)
            Return parameterRow
        End Function

        ''' <summary>
        ''' Defines the parameter schema; the column names match those LoadDefault looks for in
        ''' FillByRow.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim parameterTable As New DataTable("Parameters")
            Dim parameterColumn As DataColumn
            parameterColumn = New DataColumn("lngJobSectionID", GetType(System.Int64))
            parameterTable.Columns.Add(parameterColumn)
            parameterColumn = New DataColumn("lngGroup", GetType(System.Decimal))
            parameterTable.Columns.Add(parameterColumn)
            parameterColumn = New DataColumn("lngSectionID", GetType(System.Int64))
            parameterTable.Columns.Add(parameterColumn)
            Return parameterTable
        End Function


#End Region

#End Region
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub
#Region "Actions Handlers"

        ''' <summary>
        ''' Activates the first row only when the grid has at least one row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If Me.userControlDataGridavwQuoteCategories.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwQuoteCategories.DataGrid.Rows.Item(0) Is Nothing Then
                Me.userControlDataGridavwQuoteCategories.DataGrid.Rows(0).Activate()
            End If
        End Sub
        ''' <summary>
        ''' Refills on a component event without the Active check that the command handlers apply.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        ''' <summary>
        ''' Turns paging off so FillData loads every row, then restores the previous FillByPage
        ''' value so later Refresh commands page as before.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim currentFillPageState As Boolean = userControlDataGridavwQuoteCategories.DataGrid.FillByPage
                Me.userControlDataGridavwQuoteCategories.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridavwQuoteCategories.DataGrid.FillByPage = currentFillPageState
            End If
        End Sub
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Commands are ignored unless the controller's work item is active.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Cancelling the dialog does nothing. On OK, the grid is exported to the chosen
                ' .xls file, and Process.Start then opens it with the application associated with
                ' that extension.
                Using dialogBox As SaveFileDialog = New SaveFileDialog
                dialogBox.DefaultExt = "xls"
                dialogBox.Filter = "Excel file (*.xls)|*.xls"
                If dialogBox.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Using gridExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    gridExporter.Export(Me.userControlDataGridavwQuoteCategories.DataGrid, dialogBox.FileName)
                    End Using
                    System.Diagnostics.Process.Start(dialogBox.FileName)
                End If
                End Using

            End If
        End Sub

        ''' <summary>
        ''' The preview dialog gets the grid print document on first use; that setup runs even when
        ''' inactive, and only showing the dialog checks the Active status.
        ''' </summary>
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub
        ''' <summary>
        ''' Stores the current row, which is Nothing when no row is current. Setting DialogResult
        ''' closes a modally shown parent form, after which the caller reads SelectedRow; ParentForm
        ''' must not be Nothing here.
        ''' </summary>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If
        End Sub
#End Region

        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Title becomes the Select or Workwith resource followed by "aQuotes ", and the
        ''' description copies it. It is called from both the WorkWithMode and FillByRow setters and
        ''' always reads the current mode, so after both setters have run the title matches the
        ''' mode.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aQuotes ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aQuotes ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = Me.smartPartInfo1.Title
        End Sub
        ''' <summary>
        ''' The stored mode is read by Load, LoadDefault, FillData and SetSmartPartInfoInformation.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()


            End Set
        End Property
        Private m_FillByMethod As String = ""
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value

            End Set
        End Property


        ''' <summary>
        ''' Read only in LoadDefault during Load, so setting it after Load does not change the
        ''' parameter boxes.
        ''' </summary>
        Private m_FillByRow As DataRow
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
        ''' True only when the work item is active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
                    Not Me.CurrentDataRow Is Nothing)
        End Function


        Dim infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

        ''' <summary>
        ''' CurrentRowIndex is a position in the DataView, so under sorting or filtering it still
        ''' maps to the underlying row shown there; -1 means there is no current row.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If Me.userControlDataGridavwQuoteCategories.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridavwQuoteCategories.DataView.Item(Me.userControlDataGridavwQuoteCategories.DataGrid.CurrentRowIndex).Row
                End If

            End Get
        End Property
        ''' <summary>
        ''' Set True by LoadDefault when FillByRow supplied any parameter, which triggers the
        ''' automatic fill in Load; nothing resets it.
        ''' </summary>
        Dim parameterSeted As Boolean
    End Class
End Namespace
