' Displays job-part rows in a read-only grid filtered by two long key parameters, and either
' browses them or lets the user pick one. The host sets WorkWithMode, FillByRow and FillMethod
' through IFilteredView first. The load handler then attaches the double-click action for the
' mode, locks the grid against edits, copies any supplied keys into the parameter editors through
' LoadDefault, and fills the grid once if a key was given. FillData parses both editors, fills the
' grid and passes the resulting DataSet to the controller's work item, which is cast according to
' the mode. The command handlers act only while that work item is active, and SelectHandler
' records the current row and closes the parent form with OK.
Imports DeKlarit.Base
Imports System
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports System.Globalization
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinEditors
Imports DeKlaritLibrary
Imports NetAdvantage.Viewers.UI.Form_Helpers
Namespace SmartParts
<SmartPart()> _
Partial Public Class avwJobPartsUserControl
    Implements ISmartPartInfoProvider, IFilteredView

#Region "Global variables area"
    ''' <summary>
    ''' Mode chosen by the host. Select versus any other value decides the title, which double-click
    ''' handler is attached and which work item type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Set only by SelectHandler, so it stays Nothing until the user picks a row.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Source of default parameter values. Only the columns named lngJobID and lngPartID are read,
    ''' and only when their values are not DBNull.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    ''' <summary>
    ''' Injected through the Controller property. Its WorkItem is dereferenced by every command
    ''' handler and by FillData, so it must be assigned before any of them run.
    ''' </summary>
    Private m_Controller As aJobPartsController
    ''' <summary>
    ''' Becomes True in LoadDefault when at least one key came from FillByRow. The load handler
    ''' fills the grid automatically only in that case, and nothing here resets it to False.
    ''' </summary>
    Private parameterSeted As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The initial title and description come from resources. SetSmartPartInfoInformation
        ' overwrites both whenever the mode or FillByRow is assigned.
        smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwJobPartsDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwJobPartsDescription)
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)
        ' Attached in the constructor, so it is active before the load handler runs.
        AddHandler userControlDataGridavwJobParts.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        Localize()
    End Sub

    Private Sub Localize()
        label1lngJobID.Text = StringResources.avwJobPartslngJobIDParameter
        label1lngPartID.Text = StringResources.avwJobPartslngPartIDParameter
    End Sub

    ''' <summary>
    ''' implementation of interface ISmartPartInfoProvider
    ''' </summary>
    ''' <param name="smartPartInfoType"></param>
    ''' <returns></returns>
    ''' <remarks>Disenhador</remarks>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        ' Delegates to the provider, which holds the single smartPartInfo1 created in the
        ' constructor.
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region

#Region "Control Properties"

    ''' <summary>
    ''' referencia almaneja por el controlador
    ''' </summary>
    ''' <value></value>
    ''' <remarks>Disenhador</remarks>
    <CreateNew()> _
    Public Property Controller() As aJobPartsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aJobPartsController)
            m_Controller = Value
        End Set
    End Property

#End Region

#Region "WireUp Method"

    ''' <summary>
    ''' Agrega servicios al builder del work item
    ''' </summary>
    <OnBuiltUpAttribute()> _
    Public Sub AddSelectedRowProviderService()
        'Agrega el servicio de proveedor de lineas seleccionadas
        Dim selectedRowsProvider As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwJobPartsDataSet)(userControlDataGridavwJobParts.DataGrid)
        ' Registers a service that reads selected rows from this grid, so other parts of the work
        ' item can query the selection. It needs m_Controller to be injected already, or the
        ' WorkItem access fails.
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowsProvider)
    End Sub

#End Region

#Region "Going to be suplied by the Code Generator"

    ''' <summary>
    ''' indica si se esta seleccionando u/o viendo
    ''' </summary>
    ''' <value></value>
    ''' <remarks>Disenhador</remarks>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            ' Recomputes the title so that the navigation text matches the new mode.
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' contiene el metodo que se utilizara para poblar los datos al usuario control
    ''' </summary>
    ''' <value></value>
    ''' <remarks>Disenhador</remarks>
    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' indica el row con el que se poblaran los parametros querys
    ''' </summary>
    ''' <value></value>
    ''' <remarks>Disenhador</remarks>
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Devuelve el row de datos seleccionado por el usuario.  
    ''' </summary>
    ''' <value></value>
    ''' <remarks>Disenhador</remarks>
    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' establece SmartPartInfo en funcion de la informacion establecida
    ''' de parametros
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetSmartPartInfoInformation()
        'Existen dos descripciones aqui
        'Title Se utiliza para mostrar en el tree view de navegacion
        'Description es en un futuro utilizado para proveer una ayuda util
        'para el usuario conocer el significado del smart part
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode the title becomes the Select resource followed by " aJobParts ". Any
            ' other mode uses the Workwith resource.
            smartPartInfo1.Title = String.Format("{0} aJobParts ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aJobParts ", Deklarit.Resources.Resources.Workwith)
        End If
        ' The description mirrors the title and is also used as the caption of the boxes that
        ' ShowMessage displays.
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

#End Region

#Region "Control Load Method"

    ''' <summary>
    ''' Método llamado al cargar el user control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub avwJobPartsUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Agrega un manejador de doble click en caso de que esten en seleccion
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' DoubleClickRow fires only on a row. SelectHandler then takes
            ' that row, now current. WorkWithMode must be set before Load, or the browse
            ' handler is attached instead.
            AddHandler userControlDataGridavwJobParts.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridavwJobParts.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If
        'Inhabilita el acceso desde la grilla
        userControlDataGridavwJobParts.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridavwJobParts.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridavwJobParts.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        ' Row filtering stays available even though delete, update and add-new are turned off.
        userControlDataGridavwJobParts.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        ' The Outlook group-by style lets the user group rows by dragging column headers.
        userControlDataGridavwJobParts.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        'establece la accion de click en el encabezado 
        userControlDataGridavwJobParts.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

        ' LoadDefault must run before the parameterSeted check. It sets that flag and also fills
        ' the editors that FillData parses.
        LoadDefault()

        If parameterSeted Then
            'De esta forma se hace que ejecute solo una vez
            userControlDataGridavwJobParts.DataGrid.FillByPage = True
            ' With no keys supplied, the grid stays empty until the user invokes Refresh or
            ' FillAll.
            FillData()
        End If

    End Sub

#End Region

#Region "Form helper methods"

    Private Sub LoadDefault()
        ' Both editors are reset to "0", so FillData always has numeric text to parse. For
        ' example, with no FillByRow both query parameters are 0.
        textlngJobID.Text = "0"
        textlngPartID.Text = "0"

        'Existe un objeto allenado con los valores por defecto
        If Not (m_FillByRow Is Nothing) Then
            Dim mensajeDefault As String = ""
            ' Checking Contains first avoids an error for a row whose table lacks the column. A
            ' DBNull value counts as not supplied.
            If m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso m_FillByRow.Item("lngJobID") IsNot DBNull.Value Then
                ' SetValue receives the text together with the column's DataType, so the editor is
                ' set according to the source column's type.
                FormHelperClass.SetValue(textlngJobID, m_FillByRow.Item("lngJobID").ToString, m_FillByRow.Table.Columns("lngJobID").DataType)
                parameterSeted = True
                'Se Ingreso un parametro uniquekey
                'Coloca invisible el control
                textlngJobID.Visible = False
                ' A supplied key is fixed, so its editor and label are hidden to stop the user
                ' from changing it.
                label1lngJobID.Visible = False
                ' Each key appends ",value ". For job 5 and part 7 this gives ",5 ,7 ", and
                ' Substring(1) below turns that into "5 ,7 ".
                mensajeDefault += "," & m_FillByRow.Item("lngJobID").ToString & " "
            End If
            If m_FillByRow.Table.Columns.Contains("lngPartID") AndAlso m_FillByRow.Item("lngPartID") IsNot DBNull.Value Then
                FormHelperClass.SetValue(textlngPartID, m_FillByRow.Item("lngPartID").ToString, m_FillByRow.Table.Columns("lngPartID").DataType)
                parameterSeted = True
                'Se Ingreso un parametro uniquekey
                'Coloca invisible el control
                textlngPartID.Visible = False
                label1lngPartID.Visible = False
                mensajeDefault += "," & m_FillByRow.Item("lngPartID").ToString & " "
            End If
            ' In this flow the flag is True only after at least one append, so the message has a
            ' leading comma for Substring(1) to drop.
            If parameterSeted Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The resource text is joined directly to "avwJobParts " with no separator
                    ' between them.
                    Me.Text = Deklarit.Resources.Resources.Select & "avwJobParts " & Deklarit.Resources.Resources.For & " " & mensajeDefault.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & "avwJobParts " & Deklarit.Resources.Resources.For & " " & mensajeDefault.Substring(1)
                End If
            End If
        End If
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Adapts the grid's DoubleClickRow event to the Select command, so a double click behaves
        ' like the Select command.
        SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            'Puebla la grilla con los datos
            userControlDataGridavwJobParts.ParameterlngJobID = Long.Parse(textlngJobID.Value.ToString, CultureInfo.CurrentCulture)
            userControlDataGridavwJobParts.ParameterlngPartID = Long.Parse(textlngPartID.Value.ToString, CultureInfo.CurrentCulture)
            ' Fill uses both parameters just set. Whether it loads a page or all rows follows the
            ' grid's FillByPage flag.
            userControlDataGridavwJobParts.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' The cast must match the mode: Select expects aJobPartsSelectionListWorkItem, and
                ' other modes expect avwJobPartsWorkWithWorkItem. A work item of the other type
                ' makes CType throw InvalidCastException.
                CType(m_Controller.WorkItem, aJobPartsSelectionListWorkItem).DataSet = userControlDataGridavwJobParts.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, avwJobPartsWorkWithWorkItem).DataSet = userControlDataGridavwJobParts.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ' Deklarit errors are shown to the user as an information box instead of being
            ' propagated.
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' Selecting all the text on entry means typing replaces the whole number instead of
        ' inserting into it.
        numericEditor.SelectAll()
    End Sub

#End Region

#Region "Form critical methods"

    Private Function GetParameterRow() As DataRow
        Dim dataRow As DataRow
        Dim dataTable As DataTable

        dataTable = GetParameterDataTable()
        ' NewRow gives a row with the parameter table's schema but does not add it to the table.
        dataRow = dataTable.NewRow
        ' Values come from the editors, parsed with the current culture in the same way as in
        ' FillData.
        dataRow.Item("lngJobID") = Long.Parse(textlngJobID.Value.ToString, CultureInfo.CurrentCulture)
        dataRow.Item("lngPartID") = Long.Parse(textlngPartID.Value.ToString, CultureInfo.CurrentCulture)
        Return dataRow
    End Function

    ''' <summary>
    ''' Shared, so callers can build a matching parameter table without an instance. Its column
    ''' names are the ones LoadDefault looks for in FillByRow.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dataTable As DataTable
        Dim dataColumn As DataColumn

        dataTable = New DataTable("Parameters")

        dataColumn = New DataColumn("lngJobID", GetType(Long))
        dataTable.Columns.Add(dataColumn)
        dataColumn = New DataColumn("lngPartID", GetType(Long))
        dataTable.Columns.Add(dataColumn)

        Return dataTable
    End Function

#End Region

#Region "Action Methods"

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
    End Sub
    Private Sub DefaultAction()
    End Sub
    ''' <summary>
    ''' Establece el foco en el datagrid del formWorkWith
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataGrid_SetFocus()
        ' Activates the first row when one exists, so the grid has a current row for keyboard use
        ' and for CurrentDataRow.
        If userControlDataGridavwJobParts.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwJobParts.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridavwJobParts.DataGrid.Rows(0).Activate()
        End If
    End Sub

    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        ' Its signature fits an event with ComponentEventArgs. It re-queries with the parameters
        ' currently in the editors.
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The command is ignored unless the work item is active.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim fillByPage As Boolean = userControlDataGridavwJobParts.DataGrid.FillByPage
            ' Paging is switched off so that this single FillData loads every row. The previous
            ' setting is restored afterwards, so later refreshes page again.
            userControlDataGridavwJobParts.DataGrid.FillByPage = False
            FillData()
            userControlDataGridavwJobParts.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Exporta los datos a excel
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Using disposes the dialog even when the user cancels.
            Using SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.DefaultExt = "xls"
            SaveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                Using gridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                ' Exports the grid's contents to the chosen file.
                gridExcelExporter.Export(userControlDataGridavwJobParts.DataGrid, SaveFileDialog1.FileName)
                End Using
                'lanza el cliente de excel
                System.Diagnostics.Process.Start(SaveFileDialog1.FileName)
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Define la Impresión de datos a travez la Grilla
    ''' </summary>
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview is wired to the grid print document the first time only. Later calls reuse
        ' it, and this setup runs even when the work item is not active.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Shown modally with this control as owner.
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            'provee el row seleccionado
            m_RowSelected = Me.CurrentDataRow
            ' Setting DialogResult on a modally shown parent form closes it with OK. The host can
            ' then read SelectedRow.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is active and a current row exists.
        Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso _
                Me.CurrentDataRow IsNot Nothing)
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means the grid has no current row.
            If userControlDataGridavwJobParts.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The grid's current index is used as a position in the DataView, and the
                ' underlying DataRow is returned.
                Return userControlDataGridavwJobParts.DataView(userControlDataGridavwJobParts.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

End Class
End Namespace
