Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Resources
Imports ValtatiaGeneric
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.WorkItems

Namespace SmartParts

<SmartPart()> _
Partial Public Class avwMaterialsUserControl

#Region "Attributes"

    Implements ISmartPartInfoProvider, IFilteredView

    Private smartPartInfo1 As SmartPartInfo

    Private m_WorkWithMode As WorkWithMode
    Private m_RowSelected As DataRow

    '-----------------------------------
    'Attributes for Filtered View Override
    '-----------------------------------
    Private m_FillByMethod As String = ""
    Private m_FillByRow As DataRow

    Private infoProvider As SmartPartInfoProvider

    Private m_Controller As NetAdvantage.Controllers.aMaterialsController

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Initializes a new instance of the <see cref="avwMaterialsUserControl" /> class.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()

        'Set the SmartPartInfo information that will display to the User.
        smartPartInfo1 = New SmartPartInfo(Resources.Providerfor & " " & StringResources.avwMaterialsDescription, Resources.WorkWithTitle & " " & StringResources.avwMaterialsDescription)
        infoProvider = New SmartPartInfoProvider()
        ' GetSmartPartInfo returns this single item, so later edits to smartPartInfo1 are what the
        ' workspace shows.
        infoProvider.Items.Add(smartPartInfo1)

        'ROW ACTIVATE
        AddHandler userControlDataGridavwMaterials.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        'Localize
        Localize()

    End Sub
    ''' <summary>
    ''' Set the UI specific text
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Localize()
        label1strMaterial.Text = StringResources.avwMaterialsstrMaterialParameter
    End Sub

#End Region

#Region "ISmartPartInfoProvider Interface"

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region "Properties"
    ''' <summary>
    ''' CreateNew makes the builder create a fresh controller for this view rather than look up an
    ''' existing one.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property Controller() As Controllers.aMaterialsController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As Controllers.aMaterialsController)
            Me.m_Controller = Value
        End Set
    End Property
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' OnBuiltUp runs after the builder has injected Controller, so m_Controller is set here.
        ' Other parts of the WorkItem read the grid's selected rows through this service.
        Dim service As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of avwMaterialsDataSet) = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of avwMaterialsDataSet)(userControlDataGridavwMaterials.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
    End Sub


#Region "IWorkWithView Interface Implementation"

    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            ' Changing the mode re-titles the view at once, because the info provider holds this
            ' same SmartPartInfo object.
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

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

#End Region

#End Region

#Region "Methods"

#Region "Private Methods"
    
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aMaterials ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aMaterials ", Resources.Workwith)
        End If
        ' Description mirrors Title and is used as the caption in ShowMessage.
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' Handles the Load event of the box control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub avwMaterialsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Handlers are attached once, at Load, from the mode at that moment. WorkWithMode must be
        ' set before the control loads, and changing it later does not swap them.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

            'Add Handler for Double Click on Row Event

            AddHandler userControlDataGridavwMaterials.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            'Add Handler for Double Click on Row Event
            AddHandler userControlDataGridavwMaterials.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is read-only: no delete, edit or add. Users can still filter rows, group by
        ' column and sort on a single column.
        userControlDataGridavwMaterials.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwMaterials.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridavwMaterials.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridavwMaterials.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridavwMaterials.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        userControlDataGridavwMaterials.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

        'Forms Specific code
        LoadDefault()
        ' Load fills the grid only when the caller passed a material through FillByRow.
        ' FillAtStartup is False, so otherwise the grid stays empty until Refresh or FillAll.
        If parameterSeted Then
            userControlDataGridavwMaterials.DataGrid.FillByPage = True
            Me.FillData()
        End If
      
    End Sub

    Private parameterSeted As Boolean
    Private Sub LoadDefault()
        'SET THE DEFAULT VALUES
        textstrMaterial.Text = ""

        'Overrides the default values provided          
        If Not m_FillByRow Is Nothing Then
            Dim title As String = ""
            ' A missing column or a DBNull value leaves the filter empty and the editor visible.
            If m_FillByRow.Table.Columns.Contains("strMaterial") AndAlso Not m_FillByRow.Item("strMaterial") Is DBNull.Value Then
                FormHelperClass.SetValue(textstrMaterial, m_FillByRow.Item("strMaterial").ToString, m_FillByRow.Table.Columns("strMaterial").DataType)
                parameterSeted = True
                ' The filter comes from the caller's row, so the editor is hidden. FillData still
                ' reads its Text.
                textstrMaterial.Visible = False
                label1strMaterial.Visible = False
                title &= ("," & m_FillByRow.Item("strMaterial").ToString() & " ")
            End If
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The title was built as "," & value & " ", so Substring(1) drops the leading
                    ' comma. For example, "A1" gives ",A1 " and then "A1 ". parameterSeted is only
                    ' set in the branch that appends to title, so the comma is there.
                    Me.Text = Resources.Select & "avwMaterials " & Resources.For & " " & title.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "avwMaterials " & Resources.For & " " & title.Substring(1)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Handles the Click event of Select.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#Region "Data Retrieving"

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        'FILL THE PARAMETERS AND DataView
        Try
            ' An empty Text is passed through as an empty filter. LoadDefault sets "" unless the
            ' caller provided a value.
            userControlDataGridavwMaterials.ParameterstrMaterial = textstrMaterial.Text
            userControlDataGridavwMaterials.Fill()

            'COPY THE DATA SET OF DataView TO THE WorkItem

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then

                ' The WorkItem must be an aMaterialsSelectionListWorkItem in Selection mode and an
                ' avwMaterialsWorkWithWorkItem otherwise. A wrong type throws
                ' InvalidCastException, which the catch below does not handle.
                CType(m_Controller.WorkItem, aMaterialsSelectionListWorkItem).DataSet = userControlDataGridavwMaterials.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, avwMaterialsWorkWithWorkItem).DataSet = userControlDataGridavwMaterials.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ' Only Deklarit exceptions are shown to the user. Any other exception propagates to
            ' the caller.
            ShowMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a message.
    ''' </summary>
    ''' <param name="msg">The MSG.</param>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numEditor.SelectAll()
    End Sub

    ''' <summary>
    ''' Creates a DataRow based on First DataTable created in GetParameterDataTable function
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetParameterRow() As DataRow

        'CREATES A NEW ROW BASED O THE TABLE TO SAVE
        Dim dtTableToSave As DataTable = GetParameterDataTable()
        ' The row is never added to dtTableToSave. It only carries the parameter values.
        Dim dRow As DataRow = dtTableToSave.NewRow

        'ASSIGNS THE VALUES
        dRow("strMaterial") = textstrMaterial.Text

        Return dRow

    End Function


    ''' <summary>
    ''' Creates the parameter tables.
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetParameterDataTable() As DataTable

        'ASSIGNS THE VALUES
        Dim dTable As New DataTable("Parameters")

        Dim dCol As DataColumn

        ' The name must match "strMaterial" as used in GetParameterRow and in LoadDefault's
        ' FillByRow lookup.
        dCol = New DataColumn("strMaterial", GetType(String))
        dTable.Columns.Add(dCol)

        Return dTable

    End Function

#End Region


#End Region

#End Region

#Region "Events Handler"
#Region "DataGrid"

    ''' <summary>
    ''' Datas the grid_ double click row.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs" /> instance containing the event data.</param>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    ''' <summary>
    ''' Defaults the action.
    ''' </summary>
    Private Sub DefaultAction()

    End Sub

    ''' <summary>
    ''' Datas the grid_ set focus.
    ''' </summary>
    Private Sub DataGrid_SetFocus()

        ' This guards against an empty grid before activating the first row.
        If userControlDataGridavwMaterials.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwMaterials.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwMaterials.DataGrid.Rows(0).Activate()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Refreshes the grid.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="args">The <see cref="Deklarit.Practices.CompositeUI.ComponentEventArgs" /> instance containing the event data.</param>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub
    ''' <summary>
    ''' Handles the Click event of FillAll.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Commands are ignored unless the WorkItem is Active.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Remember the grid's paging flag so that one fill loads every row and the flag is
            ' restored afterwards. The restore only runs if FillData returns, and FillData catches
            ' only Deklarit.Exception.
            Dim FillByPage As Boolean = userControlDataGridavwMaterials.DataGrid.FillByPage
            userControlDataGridavwMaterials.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwMaterials.DataGrid.FillByPage = FillByPage
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the handler.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Handles the Click event of ExportExcel.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            Using dlg As New SaveFileDialog()
            dlg.DefaultExt = "xls"
            dlg.Filter = "Excel file (*.xls)|*.xls"
            ' After a successful export, the file is opened with the application associated with
            ' .xls.
            If dlg.ShowDialog = DialogResult.OK Then
                Using ex As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                ex.Export(userControlDataGridavwMaterials.DataGrid, dlg.FileName)
                End Using
                System.Diagnostics.Process.Start(dlg.FileName)

            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Handles the Click event of Print.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        'SET THE DOCUMENT NAME
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            ' The preview is wired to the grid's print document on the first Print only. Later
            ' calls find Document already set and skip this block.
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = String.Empty
        End If

        ' The print preview only opens while the WorkItem is Active.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If

    End Sub

    ''' <summary>
    ''' Handles the Click event of Select.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The selected row may be Nothing when no row is current. Setting DialogResult closes the
        ' parent form only when it is shown modally, and ParentForm must exist.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            'SET THE Selected Row
            m_RowSelected = Me.CurrentDataRow

            'SET THE DialogResult (OK)
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.CurrentDataRow Is Nothing Then Return
    End Sub

#Region "Functions"

    Private Function InValidState() As Boolean
        Return _
            m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active _
            AndAlso Not CurrentDataRow Is Nothing
    End Function

#End Region

#Region "Properties"

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means no current row, and callers then get Nothing.
            If userControlDataGridavwMaterials.DataGrid.CurrentRowIndex = -1 Then Return Nothing
            ' CurrentRowIndex is used as a position in DataView. This assumes grid positions match
            ' the DataView order.
            Return userControlDataGridavwMaterials.DataView.Item(userControlDataGridavwMaterials.DataGrid.CurrentRowIndex).Row
        End Get
    End Property


#End Region

End Class
End Namespace
