' Shows aTraceability records in a read-only, sortable, filterable grid, either as a browse list
' or as a pick list, and forwards commands to a controller. The host sets WorkWithMode, FillMethod
' and FillByRow through IFilteredView. The builder injects the controller, and the OnBuiltUp
' method then registers a selected-rows service. On Load the grid is locked down and FillData
' runs, which loads either every row or the rows matching a JobID taken from FillByRow, then hands
' the loaded DataSet to the controller's work item. Most commands first check that the work item
' is Active, and the row-based ones also need a current row, which is read from the grid's current
' index through its DataView.
Imports DeKlarit.Win.Helper
Imports Infragistics.Win
Imports Deklarit.Practices.CompositeUI
Imports System.ComponentModel
Imports DeKlarit.Resources
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports DeKlarit.Win.UI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder


Namespace SmartParts
<SmartPart()> _
    Partial Public Class aTraceabilityWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
    Implements Deklarit.Practices.CompositeUI.IFilteredView

#Region "Private Members"
    ''' <summary>
    ''' Holds the title and description shown by the host. SetSmartPartInfoInformation rewrites it,
    ''' and ShowMessage also uses it as the message box caption.
    ''' </summary>
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Only SelectHandler sets this, and a caller reads it back through SelectedRow once the dialog
    ''' closes with OK.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Left empty, FillData uses the plain "Fill" method; "FillByJobID" is the only other name
    ''' FillData recognises.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Source of the JobID filter value, read by GetValueFromRow, and the row passed to the
    ''' controller's Insert.
    ''' </summary>
    Private m_FillByRow As DataRow

    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
#End Region

#Region "Constructor"
    ''' <summary>
    ''' The title set here uses the WorkWithTitle format; setting WorkWithMode or FillByRow later
    ''' replaces it.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aTraceabilityDescription), _
        String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aTraceabilityDescription))
        ' The provider wraps the single info object so that GetSmartPartInfo can answer requests
        ' made by type.
        Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Me.infoProvider.Items.Add(smartPartInfo1)

        ' This is wired in the constructor whatever the mode, unlike the double-click handler,
        ' which Load wires according to the mode.
        AddHandler Me.userControlDataGridaTraceability.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
#End Region

#Region " Builder defined properties and methods "
    Private m_Controller As Controllers.aTraceabilityWorkWithController
    ''' <summary>
    ''' CreateNew has the ObjectBuilder create and inject a new controller when the view is built;
    ''' nearly every handler dereferences m_Controller, so the view has to come through the builder
    ''' before it is used.
    ''' </summary>
    <CreateNew()> Public Property Controller() As Controllers.aTraceabilityWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aTraceabilityWorkWithController)
            m_Controller = Value
        End Set
    End Property

    'Agrega un proveedor de servicio para cuando se necesita obtener las filas 
    'seleccionadas
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        ' Wraps the grid so other parts of the work item can get its selected rows typed as
        ' aTraceabilityDataSet; it runs after build-up, so m_Controller is already set.
        Dim service As New UltraGridSelectedRowsProviderService(Of aTraceabilityDataSet)(userControlDataGridaTraceability.DataGrid)
        ' Registered under the interface type, so consumers ask for ISelectedRowsProviderService
        ' rather than the concrete class.
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), service)
    End Sub

#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Updates the title right away; Load also reads this mode to pick the double-click handler, so
    ''' it has to be set before the control loads.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    ''' <summary>
    ''' Takes effect only on the next FillData call.
    ''' </summary>
    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Also refreshes the title. It has to be set whenever FillMethod is "FillByJobID", because
    ''' GetValueFromRow reads from this row.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    'Propiedad que contiene la fila seleccionada
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

#End Region

#Region "Infrastructure Methods"

    ''' <summary>
    ''' The title depends only on the mode: Select mode gives "&lt;Select text&gt; aTraceability ",
    ''' and any other mode uses the Workwith text. The description copies the title so message
    ''' captions match.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aTraceability ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aTraceability ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

#End Region

#Region "Form Methods "

    ''' <summary>
    '''  Handles the Load event of the aTraceabilityWorkWith control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
    Private Sub aTraceabilityWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The double-click action is chosen once, at load time. Changing WorkWithMode afterwards
        ' does not rewire it. In Select mode a double-click on a row selects; otherwise only
        ' a row double-click opens it for update.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler Me.userControlDataGridaTraceability.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler Me.userControlDataGridaTraceability.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' The grid is read-only; changes go through the controller's Insert, Update, Delete and
        ' Copy commands instead.
        Me.userControlDataGridaTraceability.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridaTraceability.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Me.userControlDataGridaTraceability.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.userControlDataGridaTraceability.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        Me.userControlDataGridaTraceability.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        ' The first fill happens at load, so mode and filter must already be set by then.
        FillData()

    End Sub


    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

    'Llena el UserDataGrid con los datos correspondientes
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try
            ' Unknown or empty method names fall through to the unfiltered "Fill".
            Select Case m_FillByMethod
                Case "FillByJobID"
                ' Sets both the grid's fill method and its JobID parameter, and may change the
                ' form caption.
                FillFillByJobID()

                Case Else
                    'se asigna el FillMethod al userDataGrid de cuales parametros se necesitan para el datasource
                    'y se llena el userDatagrid
                    Me.userControlDataGridaTraceability.FillMethod = "Fill"

            End Select

            ' Runs for both branches, after the method and its parameters have been chosen.
            Me.userControlDataGridaTraceability.Fill()

            ' The work item's concrete type has to match the mode:
            ' aTraceabilitySelectionListWorkItem in Select mode, aTraceabilityWorkWithWorkItem
            ' otherwise. A mismatch raises InvalidCastException, which this Catch does not handle.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, WorkItems.aTraceabilitySelectionListWorkItem).DataSet = Me.userControlDataGridaTraceability.DataView.Table.DataSet
            Else
                CType(Me.m_Controller.WorkItem, WorkItems.aTraceabilityWorkWithWorkItem).DataSet = Me.userControlDataGridaTraceability.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Builds a comma-joined key list even though there is a single key; the leading comma is
    ''' dropped below with Substring(1).
    ''' </summary>
    Private Sub FillFillByJobID()
        Dim title As String = ""

        Me.userControlDataGridaTraceability.FillMethod = "FillByJobID"
        ' For example, if FillByRow has a JobID column holding 42, the grid parameter becomes 42.
        Me.userControlDataGridaTraceability.FillByJobIDJobID = GetValueFromRow("JobID", "JobID")

        ' With JobID 42, title becomes ",42 ", and Substring(1) later yields "42 ".
        title = title & "," & Me.userControlDataGridaTraceability.FillByJobIDJobID.ToString & " "

        ' The caption is replaced only when FormHelperClass finds no description in the filter
        ' row; otherwise the existing caption stays.
        If (FormHelperClass.GetDescription(m_FillByRow).Length = 0) Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select + "aTraceability " + Deklarit.Resources.Resources.For + " " + _
                    title.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith + "aTraceability " + Deklarit.Resources.Resources.For + " " + _
                    title.Substring(1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Prefers the column named after the super-type and falls back to the plain field name; here
    ''' both names are "JobID". If neither column exists, DataRow.Item throws, and a Nothing
    ''' m_FillByRow throws too.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If
    End Function

    ''' <summary>
    ''' The caption follows the current title, so it reflects the mode.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)

        'Muestra un mensaje

        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, _
                MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Double-clicks are ignored while the grid is still loading, and the action needs both an
    ''' active row and an active cell.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If (userControlDataGridaTraceability.DataGrid.GridLoading) Then
            Return
        End If
        If Not Me.userControlDataGridaTraceability.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaTraceability.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub

    ''' <summary>
    ''' The default double-click action opens the current row for update through the controller.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            Me.m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activating row 0 raises AfterRowActivate, which in turn updates the controller's CurrentRow.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If Me.userControlDataGridaTraceability.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaTraceability.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridaTraceability.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Handles the <see cref="Message.ComponentUpdated"/> Event for the aTraceability Type.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="args">The <see cref="ComponentEventArgs"/> instance containing the event data.</param>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aTraceability", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        ' Any publication on this topic refills the whole grid on the UI thread, with the same
        ' method and parameters, whatever row changed.
        FillData()
    End Sub

    ''' <summary>
    ''' Handles the FillAll Command. Unlike the non local Command handlers this handlers doesn't have the 
    ''' Execute attribute.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    ''' <remarks>
    ''' </remarks>
    ''' <exception cref="Microsoft.Practices.CompositeUI.SmartParts.LocalCommandTargetInvocationException">
    ''' Thrown when there was unhandled exceptions from the invoked command target.
    ''' </exception>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Paging is switched off only for this one fill and then restored: if FillByPage was True,
        ' FillData runs with False and the grid ends up True again.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim fillByPage As Boolean = Me.userControlDataGridaTraceability.DataGrid.FillByPage
            Me.userControlDataGridaTraceability.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridaTraceability.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    ''' <summary>
    ''' Handles the Refresh Command. Unlike the non local Command handlers this handlers doesn't have the 
    ''' Execute attribute.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    ''' <remarks>
    ''' </remarks>
    ''' <exception cref="Microsoft.Practices.CompositeUI.SmartParts.LocalCommandTargetInvocationException">
    ''' Thrown when there was unhandled exceptions from the invoked command target.
    ''' </exception>
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Reloads with the current fill method and parameters, so a JobID filter stays in place.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    < LocalCommandHandler("Insert") > _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Passes the filter row, not the current grid row, and passes Nothing when no
            ' FillByRow was set.
            Me.m_Controller.Insert(Me.m_FillByRow)
        End If
    End Sub

    < LocalCommandHandler("Update") > _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Update, Delete, View and Copy share the InValidState guard, so each does nothing without
        ' an active work item and a current row.
        If InValidState() Then
            Me.m_Controller.Update(CurrentDataRow)
        End If
    End Sub
    < LocalCommandHandler("Delete") > _
  Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Me.m_Controller.Delete(CurrentDataRow)
        End If
    End Sub
    < LocalCommandHandler("View") > _
     Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Me.m_Controller.View(CurrentDataRow)
        End If
    End Sub

    < LocalCommandHandler("Copy") > _
          Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Me.m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

    < LocalCommandHandler("ExportExcel") > _
              Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Using disposes the dialog and, inside, the exporter, even if the export throws.
            Using dialog As SaveFileDialog = New SaveFileDialog


            dialog.DefaultExt = "xls"
            dialog.Filter = "Excel file (*.xls)|*.xls"

            If dialog.ShowDialog = DialogResult.OK Then
                Using exporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                exporter.Export(Me.userControlDataGridaTraceability.DataGrid, dialog.FileName)
                End Using

                ' Hands the saved file to the shell, which opens it with the program registered
                ' for the extension.
                Process.Start(dialog.FileName)
            End If
            End Using
        End If
    End Sub

    < LocalCommandHandler("Print") > _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview dialog is linked to the grid print document on the first Print and reused
        ' afterwards; this setup runs even when the work item is not active.
        If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
            Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
            Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
            Me.ultraPrintPreviewDialog1.Text = ""
        End If

        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Me.ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub


    < LocalCommandHandler("Select") > _
     Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Stores the current row, which can be Nothing, then sets the parent form's DialogResult
        ' to OK, which closes a form shown modally.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Keeps the controller's CurrentRow in step with the grid; when there is no current row, the
    ''' previous value is left in place.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)

        'debemos indicar cual es la fila actual dentro del controlador
        If CurrentDataRow IsNot Nothing Then
            Me.m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub


    ''' <summary>
    ''' True only when the work item is Active and a current row exists.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function


    ''' <summary>
    ''' Maps the grid's CurrentRowIndex to a DataView position, so index 3 returns DataView(3).Row;
    ''' an index of -1 means no row is current.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.userControlDataGridaTraceability.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.userControlDataGridaTraceability.DataView.Item(Me.userControlDataGridaTraceability.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

End Class
End Namespace
