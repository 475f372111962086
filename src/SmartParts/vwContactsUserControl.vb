Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder


Imports Deklarit.Practices.CompositeUI.EventBroker.EventArgs
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Resources
Imports System.Windows.Forms
Imports System.Data
Imports NetAdvantage.WorkItems
Imports System.Drawing
Imports System.Drawing.Printing

Imports Infragistics.Win.UltraWinGrid

Imports NetAdvantage.Controllers
Imports NetAdvantage.SmartParts

Namespace SmartParts

    <SmartPart()> Public Class vwContactsUserControl
        Inherits UserControl
        Implements ISmartPartInfoProvider
        Implements Deklarit.Practices.CompositeUI.IFilteredView
        ''' <summary>
        ''' This flag is set only in LoadDefault and is never reset to False.
        ''' </summary>
        Private parameterSeted As Boolean 'Auxiliar para validar si todos los parametros llegan llenos o no

        Public Sub New()
            MyBase.New()
            'Required by the Windows Form Designer
            InitializeComponent()

            ' This is the initial title and description. SetSmartPartInfoInformation replaces them
            ' once WorkWithMode or FillByRow is set.
            smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.vwContactsDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.vwContactsDescription)
            infoProvider = New SmartPartInfoProvider
            infoProvider.Items.Add(smartPartInfo1)
            ' Create a new SmartPartInfo providing a Title and Descrption
            'The Title property is the text show at the Tab Workspace title
            'The Descripcion is the text show in the Tab and in the TabbedWindowList
            ' Initialize the SmartPartInfoProvider

            ' Add the smartInfo that Supplies Info about this SmartPart to the Collection of ISmartPartInfo 
            ' exposed by the ISmartPartInfoProvider
            AddHandler userControlDataGridvwContacts.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            ' Localize runs after InitializeComponent so the resource texts replace the designer
            ' label texts.
            Localize()
        End Sub

        Private Sub Localize()
            Me.label1strCode.Text = StringResources.vwContactsstrCodeParameter

            Me.label1strFirstName.Text = StringResources.vwContactsstrFirstNameParameter

            Me.label1strLastName.Text = StringResources.vwContactsstrLastNameParameter

        End Sub

        'Retrieves the Smart part information for ISmarPartInfoProvider
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function


#Region "Fields"
        ' The Controller states -> its WorkItem is disposed -> WorkWithMode is optional and the
        ' default value is WorkWithMode.Open, As the SmartPart is just initialized, this method of
        ' the Values declared in the Controller is not called yet.
        Private m_Controller As Controllers.xContactsController
        ' This satetes how this SmartPart is to be Use, WorkWith (just see the data) or Select (to 
        ' Choose 1 record to others ObjectType)
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' This is set only by SelectHandler and is read by callers through SelectedRow.
        ''' </summary>
        Private m_RowSelected As DataRow
        ' Specifies the method of the DataGridWrapper to use in order to fill it with data.
        ' This can be set from the container through the 'FillMethod' attribute.
        ' This is for the case that we want this control to be generic enough to be able to bind 
        ' any kind of object.
        ' However we have defined that this page will always show a list of xContacts
        ' so this will unused.

        Private m_FillByMethod As String = ""
        ' Fill the Grid from a Row taken from another DataTable
        Private m_FillByRow As DataRow
        'We need this object to be created manualy in order to be able to add if there are more than
        ' one SmartPartInfo.
        Private infoProvider As SmartPartInfoProvider

        ' Add the smartInfo that Supplies Info about this SmartPart to the Collection of ISmartPartInfo
        Private smartPartInfo1 As SmartPartInfo
#End Region

#Region "Properties"
        ''' <summary>
        ''' ObjectBuilder creates a new controller for this property when the SmartPart is built.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As Controllers.xContactsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.xContactsController)
                m_Controller = Value
            End Set
        End Property

#End Region

#Region "Transient Providers"

        ' The code of these methods is called when the SmartPart becomes active.
        ' They are called in order and after the Initialize method of the Controller inside 
        ' the WorkItemController but before the Action method of the LocalCommandHandlerAttribute
        ' and before the OnShow of the UserControl class.


        ' Add the SelectedRowsProviderService Service because the SmartPart control can change relative to the
        ' Controller and the Smart Part is not ready when the OnSiteChange is called by the designtime 
        ' (Before the OnShow - OnActivate method of WIndowsForm)
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim SRPS As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwContactsDataSet)
            SRPS = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwContactsDataSet)(Me.userControlDataGridvwContacts.DataGrid)
            ' Registers a selected-rows provider built on this grid in the controller's WorkItem.
            ' It relies on Controller having been injected by the time OnBuiltUp runs.
            Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), SRPS)
        End Sub

#End Region

#Region "Method fired by the Controller"

        ' Method fired by the WorkItemController containing it when its Status change from Inactive to All
        ' This kind of methods could be called without using ComponentAttributes
        ' The Controller fire a Command based on the Value of its WorkWithMode
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                ' Setting the mode also refreshes the title, so Select and WorkWith views are
                ' labelled differently.
                m_WorkWithMode = Value
                ' Set the SmartPartInfo with Information about this SmartPart
                SetSmartPartInfoInformation()
            End Set
        End Property

        ' The Selected Row on The DataGrid to be used as a Result value in a Property declared in the 
        ' Controller when he SmartPart is used in Select Mode
        ' This property must be defined inside the SmartPart instead of the Controller because it depend on
        ' viewControl and the Grid, Not on the Buinness Logic of the application.

        ' If the SmartPart is fill with the result of a Parent SmartPart (Master -> Detail)
        ' the Parent is set in values the Controller's Data fields which are the parameters of the
        ' DataTableProvider. In this case we need to fill the grid with a Row from the other grid/Other Filter.
        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                ' This must be set before Load for LoadDefault to turn the row into fixed filters.
                m_FillByRow = Value
                ' Set the SmartPartInfo with Information about this SmartPart
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

#End Region

#Region "SmartPartInfo"
        Private Sub SetSmartPartInfoInformation()
            ' The description below is kept equal to the title, so the tab text and the title
            ' always match.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xContacts ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xContacts ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

#End Region

#Region "Form Events"

        Private Sub vwContactsUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' The double-click handler is chosen once, at Load. WorkWithMode must be set before
            ' the control loads, and changing it later does not rewire the grid.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridvwContacts.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridvwContacts.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' This code is set this way so we can see all the properties changed.
            Me.userControlDataGridvwContacts.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridvwContacts.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridvwContacts.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridvwContacts.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridvwContacts.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridvwContacts.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            ' LoadDefault must run before the parameterSeted check below, because it is the only
            ' place that sets the flag.
            LoadDefault()

            ' If this SmartPart is Nested inside a Parent WorkItem as a Child, 
            ' create the Parameters with the value Provided by the Controller.
            If parameterSeted Then
                Me.userControlDataGridvwContacts.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        ' Show the value of the Parameters
        Private Sub LoadDefault()
            ' The boxes are cleared first so that only values from FillByRow remain as filters.
            Me.textstrCode.Text = ""
            Me.textstrFirstName.Text = ""
            Me.textstrLastName.Text = ""
            ' Only columns that exist in the source row and are not DBNull become filters. Each
            ' one hides its editor and label, so the user can't change a value fixed by the
            ' parent.
            If Not m_FillByRow Is Nothing Then 'if m_FillByRow ByPaseo el metodo de display de parametros
                Dim s As String = ""
                If m_FillByRow.Table.Columns.Contains("strCode") AndAlso Not (m_FillByRow("strCode") Is DBNull.Value) Then
                    FormHelperClass.SetValue(textstrCode, m_FillByRow("strCode").ToString, m_FillByRow.Table.Columns("strCode").DataType)
                    parameterSeted = True
                    Me.textstrCode.Visible = False
                    Me.label1strCode.Visible = False
                    ' Each value adds a leading comma and a trailing space. Code "A1" and last
                    ' name "Smith" give ",A1 ,Smith ", and Substring(1) below turns that into "A1
                    ' ,Smith ".
                    s = s & "," & m_FillByRow("strCode").ToString & " "
                End If
                If m_FillByRow.Table.Columns.Contains("strFirstName") AndAlso Not (m_FillByRow("strFirstName") Is DBNull.Value) Then
                    FormHelperClass.SetValue(textstrFirstName, m_FillByRow("strFirstName").ToString, m_FillByRow.Table.Columns("strFirstName").DataType)
                    parameterSeted = True
                    Me.textstrFirstName.Visible = False
                    Me.label1strFirstName.Visible = False
                    s = s & "," & m_FillByRow("strFirstName").ToString & " "
                End If
                If m_FillByRow.Table.Columns.Contains("strLastName") AndAlso Not (m_FillByRow("strLastName") Is DBNull.Value) Then
                    FormHelperClass.SetValue(textstrLastName, m_FillByRow("strLastName").ToString, m_FillByRow.Table.Columns("strLastName").DataType)
                    parameterSeted = True
                    Me.textstrLastName.Visible = False
                    Me.label1strLastName.Visible = False
                    s = s & "," & m_FillByRow("strLastName").ToString & " "
                End If
                ' parameterSeted is True only if at least one value was appended, so s is never
                ' empty here and Substring(1) cannot fail.
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & "vwContacts " & Deklarit.Resources.Resources.For & " " & s.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "vwContacts " & Deklarit.Resources.Resources.For & " " & s.Substring(1)
                    End If
                End If
            End If
        End Sub

#End Region
        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectHandler(sender, e)
        End Sub

#Region "Main Data Functions : Fill Data"
        Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
            Try

                ' The grid parameters are always taken from the text boxes. An empty box is passed
                ' as an empty string, not as a missing value.
                Me.userControlDataGridvwContacts.ParameterstrCode = Me.textstrCode.Text

                Me.userControlDataGridvwContacts.ParameterstrFirstName = Me.textstrFirstName.Text

                Me.userControlDataGridvwContacts.ParameterstrLastName = Me.textstrLastName.Text

                Me.userControlDataGridvwContacts.Fill()

                ' The WorkItem type must match the mode: xContactsSelectionListWorkItem in Select
                ' mode, vwContactsWorkWithWorkItem otherwise. Any other type makes the cast throw,
                ' and only Deklarit.Exception is caught below.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.xContactsSelectionListWorkItem).DataSet = Me.userControlDataGridvwContacts.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.vwContactsWorkWithWorkItem).DataSet = Me.userControlDataGridvwContacts.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

#End Region

        Private Sub ShowMessage(ByVal msg As String)
            ' The message box caption is the SmartPart description, which reflects the current
            ' mode.
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            ' This event is fired when the UltraNumericEditor receives the focus. Select 
            ' the entire contents of the UltraNumericEditor.
            Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = _
                CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ' Selecting the whole value on focus lets typing replace it instead of inserting into
            ' it.
            numericEditor.SelectAll()
        End Sub

#Region "Parameters"
        ''' <summary>
        ''' NewRow builds the row from the parameter schema but does not add it to the table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dt As DataTable = GetParameterDataTable()
            Dim row As DataRow = dt.NewRow
            row("strCode") = Me.textstrCode.Text
            row("strFirstName") = Me.textstrFirstName.Text
            row("strLastName") = Me.textstrLastName.Text
            Return row
        End Function

        ''' <summary>
        ''' These column names must match the ones LoadDefault reads from FillByRow and the keys
        ''' GetParameterRow writes.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim dt As DataTable = New DataTable("Parameters")

                Dim column As DataColumn = New DataColumn("strCode", GetType(String))
                dt.Columns.Add(column)


                column = New DataColumn("strFirstName", GetType(String))
                dt.Columns.Add(column)


                column = New DataColumn("strLastName", GetType(String))
                dt.Columns.Add(column)
            Return dt
        End Function

#End Region

#Region "Changes in the Grid Actions"

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
            ' Any other default action.
        End Sub

        ' When the user Open or Close the Grid, Has not any active Row in the Grid
        Private Sub DataGrid_SetFocus()
            ' Activates the first row when the grid has any rows, so a current row exists for
            ' selection.
            If Me.userControlDataGridvwContacts.DataGrid.Rows.Count > 0 AndAlso Not (Me.userControlDataGridvwContacts.DataGrid.Rows(0) Is Nothing) Then
                Me.userControlDataGridvwContacts.DataGrid.Rows(0).Activate()
            End If

        End Sub
#End Region

        ' This Change are done when the SmartPart is used in Conjunction with other SmartPart in a Composite
        ' UserControl. In this scenario a RefreshHandler in Not always ok for an Event fire int the  other SmartPart
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

#Region "SmartPart Actions - Declared in the Controler as Commands"

        ' Fill the DataGrid with all the Records that met the Criteria
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Commands are ignored unless the WorkItem is active.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                ' Paging is switched off only for this fill so every matching record is loaded.
                ' The earlier setting is then restored for later Refresh calls.
                Dim paramFillByPage As Boolean = Me.userControlDataGridvwContacts.DataGrid.FillByPage


                Me.userControlDataGridvwContacts.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridvwContacts.DataGrid.FillByPage = paramFillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The user can cancel the dialog, and then nothing is exported.
                Using dialog As SaveFileDialog = New SaveFileDialog()
                dialog.DefaultExt = "xls"
                dialog.Filter = "Excel file (*.xls)|*.xls"
                If dialog.ShowDialog = DialogResult.OK Then
                    Using excelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    excelExporter.Export(Me.userControlDataGridvwContacts.DataGrid, dialog.FileName)
                    End Using
                    ' Opens the exported file with whatever application is associated with .xls.
                    Process.Start(dialog.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The preview dialog is bound to the grid print document on the first Print only, and
            ' later calls reuse it. This runs even when the WorkItem is inactive.
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            ' The preview is shown only while the WorkItem is active.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        ' The next Command handler is included to set a common behavior for all the SmartPart managed
        ' by this Controller when they are used in any selected mode (this control is use
        ' in any field of anyother SmartPart) because the action to do when a row is selected is
        ' always the same, return the Selected Records Values managed in the SelectedRowsProviderService
        ' and close it from its Parent.
        ' You can change this behimor changing the WorfkWithMode to select

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then


                ' If no row is current this stores Nothing, and the dialog still closes with OK,
                ' so callers must check SelectedRow for Nothing.
                m_RowSelected = Me.CurrentDataRow

                ' Setting DialogResult on a form shown with ShowDialog closes it. This requires
                ' the control to be hosted on a parent form.
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub
#End Region

#Region "Changes in State  and Action Finished"

        ' When the user Open or Close the Grid, Has not any active Row in the Grid
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.CurrentDataRow Is Nothing Then
            End If

        End Sub

        Private Function InValidState() As Boolean
            ' True only while the WorkItem is active and the grid has a current row.
            Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) AndAlso (Not Me.CurrentDataRow Is Nothing)
        End Function

#End Region

#Region "Properties"

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' CurrentRowIndex is -1 when no row is current. Any other value is used as a
                ' position in the grid's DataView.
                If Me.userControlDataGridvwContacts.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Return Me.userControlDataGridvwContacts.DataView.Item(Me.userControlDataGridvwContacts.DataGrid.CurrentRowIndex).Row
            End Get
        End Property

#End Region

    End Class
End Namespace
