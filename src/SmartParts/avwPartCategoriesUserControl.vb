' Lists part categories in a grid, filtered by a description parameter, and acts either as a
' work-with view or as a selection list. The host sets WorkWithMode, FillMethod and FillByRow
' through IFilteredView, and each change to the mode or the row rebuilds the smart-part title. On
' load the control wires double-click by mode, makes the grid read-only with filtering and
' sorting, and copies any description from FillByRow into the hidden parameter box, filling at
' once if one was found. FillData passes the parameter to the grid, fills it and hands the
' resulting DataSet to the controller's work item, cast by mode. Command handlers act only while
' that work item is active.
Imports Deklarit.Resources

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class avwPartCategoriesUserControl


#Region "General Declarations"

    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Decides the title text, which double-click handler the load step binds, and which work item
    ''' type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler and read by the host through SelectedRow.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow
    Dim infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
    Dim smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Dim m_Controller As Controllers.aPartCategoriesController
    ''' <summary>
    ''' Becomes True once LoadDefault finds a non-null strDescription in FillByRow, so the load step
    ''' fills the grid automatically; nothing here sets it back to False.
    ''' </summary>
    Dim parameterSeted As Boolean


    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Both texts are later overwritten by SetSmartPartInfoInformation whenever the mode or
        ' fill row is set.
        smartPartInfo1 = New  _
        Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo  _
        (Resources.Providerfor & " " & StringResources.avwPartCategoriesDescription, Resources.WorkWithTitle & " " & StringResources.avwPartCategoriesDescription)

        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider()
        ' The provider holds this single info object, and GetSmartPartInfo delegates to it.
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridavwPartCategories.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
        Localize()
    End Sub

    Private Sub Localize()

        Me.label1strDescription.Text = StringResources.avwPartCategoriesstrDescriptionParameter

    End Sub
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo _
      Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo

        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region "Public properties"

    ''' <summary>
    ''' ObjectBuilder injects a new controller when the control is built;
    ''' AddSelectedRowProviderService and every handler dereference m_Controller.WorkItem, so they
    ''' depend on this injection.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As Controllers.aPartCategoriesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aPartCategoriesController)
            m_Controller = Value
        End Set
    End Property

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
      Public Sub AddSelectedRowProviderService()
        ' Runs after build-up, when the controller is already set, and registers a service
        ' wrapping the grid under ISelectedRowsProviderService in the work item so other parts can
        ' read its selected rows.
        Dim selectRowService As  _
          New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService  _
          (Of ValtatiaGeneric.avwPartCategoriesDataSet)(userControlDataGridavwPartCategories.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType( _
          Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectRowService)
    End Sub
    ''' <summary>
    ''' The setter recomputes the title, so the order in which the host sets the mode and the fill
    ''' row does not change the final title.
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
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)

            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' In Select mode the title becomes Resources.Select followed by " aPartCategories ", otherwise
    ''' Resources.Workwith followed by the same text; the description copies the title, so message
    ''' box captions match it.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = _
              String.Format( _
                "{0} aPartCategories ", Resources.Select)
        Else
            smartPartInfo1.Title = _
              String.Format( _
                "{0} aPartCategories ", Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

#End Region

#Region "Form Events"

    ''' <summary>
    ''' The mode is read here, so WorkWithMode must be set before the control loads for double-click
    ''' to reach the right handler.
    ''' </summary>
    Private Sub avwPartCategoriesUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' In Select mode, a double-click on a row picks the current row and closes the dialog.
        If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridavwPartCategories.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            AddHandler userControlDataGridavwPartCategories.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        ' These settings make the grid a read-only browser: no delete, edit or add, but row
        ' filtering, group-by and single-column sort on header click.
        userControlDataGridavwPartCategories.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwPartCategories.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwPartCategories.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridavwPartCategories.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridavwPartCategories.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridavwPartCategories.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        ' LoadDefault must run before FillData, because FillData reads the parameter from
        ' textstrDescription.
        LoadDefault()

        If parameterSeted Then
            ' The automatic fill runs with paging on; FillAll can later run a fill with paging
            ' off.
            userControlDataGridavwPartCategories.DataGrid.FillByPage = True
            FillData()
        End If


    End Sub

    Private Sub LoadDefault()

        ' The box is cleared first, so without a usable FillByRow the fill sends an empty
        ' description.
        Me.textstrDescription.Text = ""
        Dim parameters As String
        If m_FillByRow IsNot Nothing Then
            parameters = ""

            ' The value is applied only when the column exists and is not DBNull; FormHelperClass
            ' converts it using the column's data type. The box and label are hidden because the
            ' caller fixes the value.
            If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso Not m_FillByRow.Item("strDescription") Is DBNull.Value Then
                FormHelperClass.SetValue(textstrDescription, _
                m_FillByRow.Item("strDescription").ToString, _
                m_FillByRow.Table.Columns("strDescription").DataType)
                parameterSeted = True
                textstrDescription.Visible = False
                Me.label1strDescription.Visible = False

                ' Each parameter is appended as ",value ", and Substring(1) later drops the
                ' leading comma. For example, "Brakes" gives ",Brakes ", and the window text
                ' becomes Resources.Select & "avwPartCategories " & Resources.For & " Brakes ".
                parameters &= "," & m_FillByRow.Item("strDescription").ToString & " "
            End If

            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "avwPartCategories " & Resources.For & " " & _
                 parameters.Substring(1)

                Else
                    Me.Text = Resources.Workwith & "avwPartCategories " & Resources.For & " " & _
                  parameters.Substring(1)

                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)

    End Sub
    ''' <summary>
    ''' Only a Deklarit.Exception is caught and shown in a message box; any other exception
    ''' propagates to the caller.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try

            userControlDataGridavwPartCategories.ParameterstrDescription = textstrDescription.Text

            userControlDataGridavwPartCategories.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The cast has to match the mode, because the selection-list and work-with work
                ' items are different types.
                CType(m_Controller.WorkItem, WorkItems.aPartCategoriesSelectionListWorkItem).DataSet = _
                  userControlDataGridavwPartCategories.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.avwPartCategoriesWorkWithWorkItem).DataSet = _
                  userControlDataGridavwPartCategories.DataView.Table.DataSet
            End If

        Catch cwex As Deklarit.Exception
            ShowMessage(cwex.Message)
        End Try
    End Sub


    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selects the whole value when a numeric editor gets focus, so typing replaces it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        numericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub
    ''' <summary>
    ''' NewRow returns a row that is not yet added to the table, holding the current description
    ''' text under the schema from GetParameterDataTable.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim param As DataRow
        Dim paramTable As DataTable = GetParameterDataTable()
        param = paramTable.NewRow
        param.Item("strDescription") = Me.textstrDescription.Text

        Return param
    End Function

    ''' <summary>
    ''' Shared, so callers can build the parameter schema without an instance; its single column
    ''' "strDescription" is the name LoadDefault looks for in FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim paramTable As DataTable
        Dim cl As DataColumn

        paramTable = New DataTable("Parameters")
        cl = New DataColumn("strDescription", GetType(String))
        paramTable.Columns.Add(cl)

        Return paramTable
    End Function

#End Region

#Region "Data Grid events"
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, _
       ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

    End Sub

    Private Sub DefaultAction()


    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has one.
        If Me.userControlDataGridavwPartCategories.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridavwPartCategories.DataGrid.Rows.Item(0) Is Nothing Then
            Me.userControlDataGridavwPartCategories.DataGrid.Rows.Item(0).Activate()


        End If
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' The ComponentEventArgs signature lets this be subscribed to component events; it refills
    ''' using whatever description is currently in the parameter box.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, _
  ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)

        FillData()

        'Can not set focus here because grid is most probably bound to a bussines object
        'prevent an error finishing and initiating a new edition
    End Sub
#End Region

#Region "Handlers"
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The current paging flag is saved, turned off for one complete fill, then restored,
            ' so FillAll does not change the paging setting for later refreshes.
            Dim fbp As Boolean = userControlDataGridavwPartCategories.DataGrid.FillByPage
            userControlDataGridavwPartCategories.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwPartCategories.DataGrid.FillByPage = fbp

        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
   Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The Using blocks dispose of the dialog and the exporter. After export, Process.Start
            ' opens the written file with the application the shell associates with .xls.
            Using excelOptions As New System.Windows.Forms.SaveFileDialog
            excelOptions.DefaultExt = "xls"
            excelOptions.Filter = "Excel file (*.xls)|*.xls"
            If excelOptions.ShowDialog() = DialogResult.OK Then
                Using gridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                gridExcelExporter.Export(userControlDataGridavwPartCategories.DataGrid, excelOptions.FileName)
                End Using
                System.Diagnostics.Process.Start(excelOptions.FileName)
            End If
            End Using


        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
     Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The preview dialog is bound to the grid print document on the first print only; later
        ' calls reuse that binding.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
   Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' The current row is stored for SelectedRow, and setting the parent form's
            ' DialogResult to OK closes a form shown modally; this needs ParentForm to be
            ' non-null.
            m_RowSelected = CurrentDataRow

            ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentDataRow IsNot Nothing Then

        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is active and a current row exists.
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active _
          AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no current row. Otherwise the index is resolved through the
            ' DataView, so the row returned follows the view's order and filter.
            If userControlDataGridavwPartCategories.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridavwPartCategories.DataView.Item( _
                  userControlDataGridavwPartCategories.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

End Class
End Namespace
