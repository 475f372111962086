Option Explicit On
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Constants
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Resources.Resources
Imports Deklarit.Database
Imports DataAccess
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports Deklarit.ApplicationBlocks.DataAccess
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.UIElements


Namespace SmartParts
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class aJobPartsWorkWith
        Implements ISmartPartInfoProvider
        Implements IFilteredView

        ' Declaración princiapl de la clase que define todos los parámetros para el Work With
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        Private m_FillByRow As DataRow
        Private infoProvider As SmartPartInfoProvider

        Private m_Controller As aJobPartsWorkWithController

        Public Sub New()
            MyBase.New()
            Me.InitializeComponent()
            ' Title and description start out with the same text until the mode is set.
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aJobPartsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aJobPartsDescription))

            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            ' This is hooked in the constructor, so the controller follows the active row in both
            ' Select and WorkWith modes.
            AddHandler userControlDataGridaJobParts.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        End Sub


        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        ' Definición de Propiedades
        ' Definición del modo de funcionamiento del WorkWith (Search o WorkWith)

        <CreateNew()> _
        Public Property Controller() As aJobPartsWorkWithController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As aJobPartsWorkWithController)
                Me.m_Controller = Value
            End Set
        End Property


        ''' <summary>
        ''' OnBuiltUp runs after injection, so the Controller created by CreateNew is already set
        ''' here. Other parts of the WorkItem can then read the selected rows of this grid through
        ''' ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim selectServiceProvider As UltraGridSelectedRowsProviderService(Of aJobPartsDataSet) = New UltraGridSelectedRowsProviderService(Of aJobPartsDataSet)(Me.userControlDataGridaJobParts.DataGrid)
            Me.m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectServiceProvider)
        End Sub

        ''' <summary>
        ''' The mode must be set before Load, because the double-click handler is chosen there only
        ''' once.
        ''' </summary>
        WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                Me.m_WorkWithMode = Value
                ' The title and description depend on the mode, so they are rebuilt whenever it
                ' changes.
                SetSmartPartInfoInformation()
            End Set
        End Property

        ' Método que define el esquema de filtrado que se debe aplicar al dataset del grid. 
        ' Este Metodo gestiona un evento que se disparara Desde un comando.
        WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = value
            End Set
        End Property

        ' Propiedad que contiene la Row que será utilizada como filtro que se ha definido en el FillMethod
        WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                Me.m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ' Definición de Métodos
        ' Devuelve la row que ha sido seleccionada en modo Select
        ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return Me.m_RowSelected
            End Get
        End Property

        ' Método que dá valor a los diferentes elementos que utiliza el SmartPart para su caracterización
        ' Entre ellos título y descripción.

        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} aJobParts ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} aJobParts ", Deklarit.Resources.Resources.Workwith)
            End If
            ' The description always repeats the title.
            Me.smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ' Método que controla el evento LOAD del control. Se define aquí el tratamiento que se debe dar
        ' a los eventos del grid.
        ' También se define aquí que no permitirá editar ni actualizaciones

        Private Sub aJobPartsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Tratamiento de eventos del grid
            If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                ' Si es en modo select
                AddHandler Me.userControlDataGridaJobParts.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                ' O si es en modo Workwith, añadimos los métodos del tratamiento del grid
                ' Es el método que realiza el Doble Click
                AddHandler Me.userControlDataGridaJobParts.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If


            ' Habilita o deshabilita los comportamientos del grid

            Me.userControlDataGridaJobParts.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            ' The grid stays read-only. Adding, editing and deleting go only through the
            ' controller commands below.
            Me.userControlDataGridaJobParts.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaJobParts.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            ' Users can filter rows and sort by clicking one column header at a time.
            Me.userControlDataGridaJobParts.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridaJobParts.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' The designer sets FillAtStartup to False, so this is the first load of the grid.
            FillData()
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ' Método principal que rellena el grid y carga todas sus constraints
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                ' The match is exact and case-sensitive. The default empty string, or any name
                ' other than these two, falls to Case Else and loads every row.
                Select Case m_FillByMethod

                    Case "FillByJobID"
                        FillFillByJobID()

                    Case "FillByPartID"
                        FillFillByPartID()


                    Case Else
                        Me.userControlDataGridaJobParts.FillMethod = "Fill"
                End Select

                ' Fill runs only after FillMethod and its key (FillByJobIDJobID or
                ' FillByPartIDPartID) have been set above, so it uses the chosen filter.
                Me.userControlDataGridaJobParts.Fill()

                ' El dataset de la Lista de Selección se define en la WorkItem 
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' In Select mode the controller's WorkItem must be an
                    ' aJobPartsSelectionListWorkItem, otherwise this cast throws. In WorkWith mode
                    ' it must be an aJobPartsWorkWithWorkItem.
                    CType(m_Controller.WorkItem, aJobPartsSelectionListWorkItem).DataSet = Me.userControlDataGridaJobParts.DataView.Table.DataSet
                Else
                    ' El DataSet del workItem Nivel Intermedio se Actualiza No lo Triggea
                    CType(m_Controller.WorkItem, aJobPartsWorkWithWorkItem).DataSet = Me.userControlDataGridaJobParts.DataView.Table.DataSet
                End If
            Catch dex As Deklarit.Exception
                ' Only Deklarit exceptions are caught and shown to the user. Any other exception
                ' leaves this method.
                ShowMessage(dex.Message)
            End Try
        End Sub

        Private Sub FillFillByJobID()
            ' Cuando se llama al Publish Data y se selecciona el WorkWith 
            ' Se informan los datos necesarios que te permiten crear la pantalla de FillBy
            ' Sólo se actua si el nuevo grid se asubordina a la tabla padre

            ' Asigna el método que se va a utilizar para filtrar los registros desde el grid
            Dim strTitle As String = ""

            Me.userControlDataGridaJobParts.FillMethod = "FillByJobID"


            ' FillByRow must be set before FillData runs with this method. The value read from it
            ' is converted to Long.
            Me.userControlDataGridaJobParts.FillByJobIDJobID = CType(GetValueFromRow("JobID", "JobID"), Long)

            ' The title part starts with a comma that Substring(1) drops later. For example, JobID
            ' 42 gives ",42 " and ends up as "42 ".
            strTitle &= "," & Me.userControlDataGridaJobParts.FillByJobIDJobID.ToString & " "

            ' The window text is replaced only when the filter row has no description.
            If (FormHelperClass.GetDescription(m_FillByRow).Length = 0) Then
                ' Define el título de la pantalla
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    ' En modo SELECT
                    Me.Text = String.Concat(Deklarit.Resources.Resources.Select, "aJobParts ", Deklarit.Resources.Resources.For, " ", strTitle.Substring(1))

                Else
                    ' En modo WORKWITH
                    Me.Text = String.Concat(Deklarit.Resources.Resources.WorkWith, "aJobParts ", Deklarit.Resources.Resources.For, " ", strTitle.Substring(1))
                End If
            End If
        End Sub

        Private Sub FillFillByPartID()
            ' Cuando se llama al Publish Data y se selecciona el WorkWith 
            ' Se informan los datos necesarios que te permiten crear la pantalla de FillBy
            ' Sólo se actua si el nuevo grid se asubordina a la tabla padre

            ' Asigna el método que se va a utilizar para filtrar los registros desde el grid
            Dim strTitle As String = ""

            Me.userControlDataGridaJobParts.FillMethod = "FillByPartID"


            ' FillByRow must be set before FillData runs with this method. The value read from it
            ' is converted to Long.
            Me.userControlDataGridaJobParts.FillByPartIDPartID = CType(GetValueFromRow("PartID", "PartID"), Long)

            strTitle &= "," & Me.userControlDataGridaJobParts.FillByPartIDPartID.ToString & " "

            If (FormHelperClass.GetDescription(m_FillByRow).Length = 0) Then
                ' Define el título de la pantalla
                If (m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select) Then
                    ' En modo SELECT
                    Me.Text = String.Concat(Deklarit.Resources.Resources.Select, "aJobParts ", Deklarit.Resources.Resources.For, " ", strTitle.Substring(1))

                Else
                    ' En modo WORKWITH
                    Me.Text = String.Concat(Deklarit.Resources.Resources.WorkWith, "aJobParts ", Deklarit.Resources.Resources.For, " ", strTitle.Substring(1))
                End If
            End If
        End Sub

        ''' <summary>
        ''' The column named by fieldSuperTypeName is used when the filter row's table has it,
        ''' otherwise fieldName. Both callers here pass the same name for each.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            ' Es necesario comprobar si el campo se llama SuperType o no
            If (Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName)) Then
                Return Me.m_FillByRow.Item(fieldSuperTypeName)
            End If
            Return Me.m_FillByRow.Item(fieldName)
        End Function


        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ' Tratamiento de eventos del grid
        ' Cuando se hace doble click sobre el grid

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

            ' Double-clicks that arrive while the grid is still loading are ignored.
            If Me.userControlDataGridaJobParts.DataGrid.GridLoading Then Exit Sub

            ' Both an active row and an active cell are required, otherwise nothing opens.
            If userControlDataGridaJobParts.DataGrid.ActiveRow Is Nothing OrElse userControlDataGridaJobParts.DataGrid.ActiveCell Is Nothing Then Exit Sub

            ' En el caso de estar en modo Workwith, accediendo a la pagina de detalle de la fila
            DefaultAction()
        End Sub

        ' Método que define la acción predeterminada que se utiliza cuando se da doble click en el grid
        Private Sub DefaultAction()
            ' A double-click in WorkWith mode opens the current row for update.
            If InValidState() Then m_Controller.Update(Me.CurrentDataRow)
            Return
        End Sub

        ' Tratamiento de las tareas del grid
        Private Sub DataGrid_SetFocus()
            ' Rutina para asignar el foco a la primera línea del grid 
            If userControlDataGridaJobParts.DataGrid.Rows.Count > 0 Then If userControlDataGridaJobParts.DataGrid.Rows(0) IsNot Nothing Then userControlDataGridaJobParts.DataGrid.Rows(0).Activate()
        End Sub

        ' Tratamiento de Eventos:
        ' Métodos utilizados para Responder a eventos que pueden ser lanzados por el Sistema de Eventos de CAB
        ' Utilizando la sentencia de metadatos EventSubscription
        ' En un primer momento siempre será necesario tener implementado el método que respondera a los cambios del 
        ' conjunto de datos para actualizar el grid. La rutina se llama RefreshGrid y su declaración es la siguiente.

        ' Evento que es lanzado por el Business Component y que refresca el grid
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aJobParts", Thread:=Microsoft.Practices.CompositeUI.EventBroker.ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As System.Object, ByVal args As ComponentEventArgs)
            ' Refresca el grid con los datos que se han actualizado externamente.....
            ' Rutina Publica Estandard que vale para todos los React-Refresh
            FillData()
        End Sub

        ' Definición de los eventos que se controlan desde el WorkItem como LocalCommandHandler:
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Este método define la carga de todas las filas del grid.
            ' Si se ha cargado sólo parcialmente las filas del grid, mediante "Get More", pulsar el botón refresh producirá el mismo efecto que FillAll
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                ' FillByPage is switched off only for this load so every row is read. The saved
                ' state is put back afterwards, so later Refresh loads keep the paging the grid
                ' had before.
                Dim fillByPageState As Boolean = Me.userControlDataGridaJobParts.DataGrid.FillByPage

                Me.userControlDataGridaJobParts.DataGrid.FillByPage = False

                FillData()

                Me.userControlDataGridaJobParts.DataGrid.FillByPage = fillByPageState
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            ' Commands are ignored unless the WorkItem is active.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' The filter row is passed as it stands. It is Nothing when FillByRow was never
                ' set.
                m_Controller.Insert(Me.m_FillByRow)
            End If
        End Sub

        ' Tratamiento del evento Update, si se puede realizar (se puede ver el detalle de la fila)
        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then m_Controller.Update(Me.CurrentDataRow)
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then m_Controller.Delete(Me.CurrentDataRow)
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then m_Controller.View(Me.CurrentDataRow)
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then m_Controller.Copy(Me.CurrentDataRow)
        End Sub

        ' Tratamiento del evento Export a Excel
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using strFileName As SaveFileDialog = New SaveFileDialog
                ' The file is always written with the .xls extension and filter.
                strFileName.DefaultExt = "xls"
                strFileName.Filter = "Excel file (*.xls)|*.xls"

                If strFileName.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                    Using exporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    exporter.Export(Me.userControlDataGridaJobParts.DataGrid, strFileName.FileName)
                    End Using
                    ' After the export, the file is opened with the application Windows associates
                    ' with it.
                    Process.Start(strFileName.FileName)

                End If
                End Using
            End If

        End Sub

        ' Tratamiento del evento Print
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Rutina para la impresión del grid
            ' El Control Grid debe ir asociado a un Printdocument y a un printpreviewdialog

            ' Asocia el printpreviewdialog al control grid una vez que el controller se ha instanciado
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ' The print document is attached on the first Print only. Later calls reuse the
                ' same dialog.
                ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ' The document name and the dialog caption are left blank.
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If

            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(CType(Me, IWin32Window))
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Sólo estamos permitiendo seleccionar cuando el WorkItem está en estado RUN
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' The row is stored before the dialog result is set, so the caller can read
                ' SelectedRow once the dialog closes.
                m_RowSelected = Me.CurrentDataRow
                ' Setting DialogResult on a modal parent form closes it. This control must be
                ' hosted in a form.
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Asigna la fila activa al controller
            If Not Me.CurrentDataRow Is Nothing Then
                ' A Nothing row is skipped, so the controller keeps the last valid row.
                m_Controller.CurrentRow = Me.CurrentDataRow
            End If
        End Sub

        ' Si hay filas en el grid y en el controller con estado válido
        Private Function InValidState() As Boolean

            ' Returns True only when the WorkItem is active and the grid has a current row.
            ' Every row command checks this first.
            Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means there is no current row, so callers get Nothing.
                If Me.userControlDataGridaJobParts.DataGrid.CurrentRowIndex = -1 Then Return Nothing

                ' The row is taken by position from the user control's DataView.
                Return Me.userControlDataGridaJobParts.DataView.Item(Me.userControlDataGridaJobParts.DataGrid.CurrentRowIndex).Row
            End Get
        End Property
    End Class
End Namespace
