Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports System.Windows.Forms
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class aSpoolsWorkWith
        Implements ISmartPartInfoProvider, IFilteredView

        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

        Public Sub New()
            MyBase.New()

            'El Diseñador de Windows Forms requiere esta llamada.
            InitializeComponent()

            'Crear información del SmartPartInfo.  
            smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aSpoolsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aSpoolsDescription))
            infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            ' The info provider supplies the smart part's title to the workspace through
            ' GetSmartPartInfo.
            infoProvider.Items.Add(smartPartInfo1)

            'El formulario puede oir los eventos del grid   
            AddHandler userControlDataGridaSpools.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

        End Sub

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#Region "   Atributo de clase"
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Protected m_Controller As Controllers.aSpoolsWorkWithController

#End Region

#Region "   Propiedades de clase"

        '''<Summary>
        '''Controlador que maneja la lógica para este Smartpart
        '''</Summary>
        <CreateNew()> _
        Public Property Controller() As Controllers.aSpoolsWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.aSpoolsWorkWithController)
                m_Controller = Value
            End Set
        End Property

        '''<Summary>
        '''Servicio donde se obtienen los registros seleccionados en el grid
        '''</Summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim service As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aSpoolsDataSet) = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aSpoolsDataSet)(userControlDataGridaSpools.DataGrid)
            ' This runs after build-up, so the injected controller and its work item already
            ' exist. The service is registered under the interface type so that commands can read
            ' the grid's selected rows.
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)

        End Sub

        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        Private m_FillByRow As DataRow

        '''<Summary>
        '''Indica si el grid está en modo Work With(para mantenimientos) o Select
        '''</Summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        '''<Summary>
        '''Indica que tipo de "FILL" habrá que realizar en el grid
        '''</Summary>
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        '''<Summary>
        '''Fila seleccionada antes de bajar a realizar el fill 
        '''</Summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        '''<Summary>
        '''Fila seleccionada.Se utilizará en el modo SELECT,con lo que el formulario deberá cerrarse,
        '''pasándose por ejemplo, el ID de la columna de la primary que haya selecionado el usuario
        '''</Summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

#End Region

#Region "   Métodos de clase"

        '''<Summary>
        '''Mueve la información respecto a las filas 
        '''</Summary>
        Private Sub SetSmartPartInfoInformation()

            ' The title is recomputed each time the mode or the filter row is set. The description
            ' always mirrors it.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aSpools ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aSpools ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        '''<Summary>
        '''Se ejecuta después de cargar el Datagrid
        '''</Summary>
        Private Sub aSpoolsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

            ' Double-click handlers are attached once, at load, so WorkWithMode must be set before
            ' the control loads. Changing it later does not swap the handler, although the title
            ' is recomputed.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                'Asigna el doble click como selección
                AddHandler userControlDataGridaSpools.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                'Asigna la acción por defecto
                AddHandler userControlDataGridaSpools.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
            End If

            'Se settéan las propiedades del datagrid

            userControlDataGridaSpools.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            ' The grid is read-only and cannot add rows. Changes go only through the controller
            ' commands.
            userControlDataGridaSpools.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridaSpools.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridaSpools.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridaSpools.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' The first fill happens here, so FillMethod and FillByRow must also be set before
            ' load to get a filtered list.
            FillData()

        End Sub

        Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub


        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try

                ' Any value other than "FillByJobID", including the default empty string, loads
                ' all spools with "Fill".
                Select Case m_FillByMethod
                    Case "FillByJobID"
                        FillFillByJobID()
                    Case Else
                        userControlDataGridaSpools.FillMethod = "Fill"
                End Select

                userControlDataGridaSpools.Fill()

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The work item cast follows the mode. In Selection mode the controller's work
                    ' item must be an aSpoolsSelectionListWorkItem, otherwise an
                    ' aSpoolsWorkWithWorkItem, or an InvalidCastException is raised.
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aSpoolsSelectionListWorkItem).DataSet = userControlDataGridaSpools.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aSpoolsWorkWithWorkItem).DataSet = userControlDataGridaSpools.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ' Only Deklarit.Exception is caught and shown to the user. Any other exception,
                ' including a failed cast above, propagates to the caller.
                ShowMessage(ex.Message)
            End Try
        End Sub

        '''<Summary>
        '''Fill desde la clave primaria
        '''</Summary>
        '''
        Private Sub FillFillByJobID()
            Dim cadenaDescription As String = ""

            userControlDataGridaSpools.FillMethod = "FillByJobID"
            ' FillByRow must be set before a FillByJobID fill, and its value must convert to Long.
            ' Both lookup names are "JobID", so a row without that column raises an exception.
            userControlDataGridaSpools.FillByJobIDJobID = CType(GetValueFromRow("JobID", "JobID"), Long)


            '2 Concatenar el texto a la descripción con el valor obtenido con la clave primaria
            cadenaDescription = cadenaDescription + "," + userControlDataGridaSpools.FillByJobIDJobID.ToString + " "
            ' The form text is replaced only when the filter row yields an empty description.
            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select() + "aSpools " + Deklarit.Resources.Resources.For() + " " + cadenaDescription.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith() + "aSpools " + Deklarit.Resources.Resources.For() + " " + cadenaDescription.Substring(1)
                End If
            End If

        End Sub

        '''<Summary>
        '''Obtiene el valor de un campo dentro de un row 
        '''</Summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

            ' The first name is preferred when the row's table has that column, otherwise the
            ' second name is used.
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If

        End Function


#End Region

#Region "   Métodos generales del formulario y del grid"

        '''<Summary>
        '''Muestra mensaje de información 
        '''</Summary>
        Private Sub ShowMessage(ByVal msg As String)
            Windows.Forms.MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        '''<Summary>
        '''Ejecuta la acción por defecto, que en este caso será el UPDATE 
        '''</Summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Double-clicks that arrive while the grid is still loading are ignored.
            If userControlDataGridaSpools.DataGrid.GridLoading Then Exit Sub
            ' The default action runs only when both an active row and an active cell exist.
            If ((Not Me.userControlDataGridaSpools.DataGrid.ActiveRow Is Nothing) AndAlso (Not Me.userControlDataGridaSpools.DataGrid.ActiveCell Is Nothing)) Then
                Me.DefaultAction()
            End If
        End Sub

        '''<Summary>
        '''Ejecuta la acción por defecto, que en este caso será el UPDATE
        '''</Summary>
        Private Sub DefaultAction()
            If InValidState() Then m_Controller.Update(CurrentDataRow)
        End Sub
        Private Sub DataGrid_SetFocus()
            ' The first row is activated only when the grid has at least one row.
            If (Me.userControlDataGridaSpools.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaSpools.DataGrid.Rows(0) Is Nothing) Then
                Me.userControlDataGridaSpools.DataGrid.Rows(0).Activate()
            End If
        End Sub
#End Region

#Region "   Métodos de eventos"

        '''<Summary>
        '''Refresca el datagrid con los datos  
        '''</Summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aSpools", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            ' This refills the list on the UI thread after any aSpools business component is
            ' updated, whatever the current mode.
            FillData()
        End Sub

        '''<Summary>
        '''Hace el FILL de todos los valores
        '''</Summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            'SI el estado de item de trabajo es ACTIVO
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            ' Paging is switched off only for this fill so every spool is loaded, then the
            ' previous paging setting is put back.
            Dim byPage As Boolean = Me.userControlDataGridaSpools.DataGrid.FillByPage
            Me.userControlDataGridaSpools.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaSpools.DataGrid.FillByPage = byPage
        End Sub

        '''<Summary>
        '''Refresca el grid con lo que había ya
        '''</Summary>
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            'SI el estado de item de trabajo es ACTIVO
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            FillData()
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            'SI el estado de item de trabajo es ACTIVO
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            'Hace el insert
            m_Controller.Insert(m_FillByRow)
        End Sub

        '''<Summary>
        '''Actualiza el registro en el que esté el foco
        '''</Summary>
        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            'Estado =Active y con la fila actual
            If Not InValidState() Then
                Return
            End If
            m_Controller.Update(CurrentDataRow)
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            'Estado=Active y con la fila actual
            If Not InValidState() Then Exit Sub
            m_Controller.Delete(CurrentDataRow)
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
            'Estado=Active y con la fila actual
            If Not InValidState() Then Exit Sub
            m_Controller.View(CurrentDataRow)
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            'Estado=Active y con la fila actual
            If Not InValidState() Then Exit Sub
            m_Controller.Copy(CurrentDataRow)
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            'SI el estado de item de trabajo es ACTIVO
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            Using sfd As SaveFileDialog = New SaveFileDialog()

            sfd.DefaultExt = "xls"
            sfd.Filter = "Excel file (*.xls)|*.xls"
            If sfd.ShowDialog = DialogResult.OK Then

                Using excelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter

                excelExporter.Export(userControlDataGridaSpools.DataGrid, sfd.FileName)
                End Using
                ' The exported file is opened with whatever application the shell associates with
                ' .xls.
                System.Diagnostics.Process.Start(sfd.FileName)

            End If
            End Using
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The preview is wired to the grid's print document only on the first print. This
            ' happens before the status check, so it runs even when the work item is inactive.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""

            End If

            'SI el estado de item de trabajo es ACTIVO
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End Sub

        '''<Summary>
        '''Actualiza el control para que devuelva la fila seleccionada al formulario padre para, por ejemplo, usar su ID 
        '''</Summary>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            'SI el estado de item de trabajo es ACTIVO
            If m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then Return
            'Se pasa a una variable, ya que al cerrar una parte se gana ese objeto (CurrentDataRow)
            m_RowSelected = CurrentDataRow
            ' The row is stored before closing so that SelectedRow still returns it after the
            ' parent form is dismissed. Setting DialogResult closes a modally shown parent form.
            Me.ParentForm.DialogResult = DialogResult.OK
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            ' When no row is current, the controller keeps the row it had before.
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        '''<Summary>
        '''Valida que el estado del workitem sea válido
        '''</Summary>
        Private Function InValidState() As Boolean

            ' This returns True only when the work item is active and the grid has a current row.
            ' Update, Delete, View and Copy do nothing otherwise.
            Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
        End Function

#End Region

#Region "   Propiedades y métodos privadas"

        '''<Summary>
        '''Obtiene el datarow correspondiente a la fila en la que está situado el Currentcell 
        '''</Summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means there is no current row. Any other value is used
                ' directly as an index into the DataView, so grid row order must match the view's
                ' order.
                If Me.userControlDataGridaSpools.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridaSpools.DataView(Me.userControlDataGridaSpools.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

    End Class
End Namespace
