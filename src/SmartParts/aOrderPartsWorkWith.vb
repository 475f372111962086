' A WinForms user control that lists aOrderParts rows in a grid and sends the grid's double clicks
' and local commands to an injected controller. Callers set WorkWithMode and, for a filtered list,
' FillMethod and FillByRow before the control loads. Load then wires the double click for the mode
' and calls FillData. FillData fills the grid either fully or by the order or part read from the
' caller's row, and hands the resulting DataSet to the controller's work item. Most commands act
' only while that work item is Active, and the row-based ones also need a current grid row. The
' title kept in smartPartInfo1 is exposed to the workspace through infoProvider.
Option Explicit On 

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI
Imports ValtatiaGeneric
Imports Deklarit.Resources

Namespace SmartParts
<SmartPart()> _
Public Class aOrderPartsWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements IFilteredView, ISmartPartInfoProvider

    ''' <summary>
    ''' Filled by the object builder through the CreateNew property below; every handler in this
    ''' control dereferences it without a null check.
    ''' </summary>
    Private m_Controller As Controllers.aOrderPartsWorkWithController

    <CreateNew()> _
    Public Property Controller() As Controllers.aOrderPartsWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aOrderPartsWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after the builder has injected the controller, so m_Controller is already set
    ''' here. The service is registered under the ISelectedRowsProviderService interface type, so
    ''' other code in the same work item can read the grid's selected rows without knowing this
    ''' control.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim SelectedRowsProvider As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of aOrderPartsDataSet) = _
        New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of aOrderPartsDataSet)(Me.userControlDataGridaOrderParts.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), SelectedRowsProvider)
    End Sub

    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' An empty or unknown value makes FillData take its Case Else branch and use the plain "Fill"
    ''' method.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Must be set whenever FillMethod is "FillByOrderID" or "FillByPartID", because
    ''' GetValueFromRow dereferences it with no null check.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
    Private smartPartInfo1 As SmartPartInfo

    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            ' Rebuilds the title at once, so it matches the mode even before Load.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    'Recupero la riga del chiamante
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            ' The title depends only on the mode, so this call just reapplies the mode-based
            ' title.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    'Metto centralizzata la costruzione del Titolo e della Descrizione
    ' per la mancata visualizzazione in modalità scorrimento
    Private Sub SetSmartPartInfoInformation()
       ' For example, in Select mode the title becomes the Select resource text followed by "
       ' aOrderParts ". The description copies it and is later used as the caption of message
       ' boxes.
       If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aOrderParts ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aOrderParts ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub aOrderPartsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
         ' The wiring depends on the mode. In Select mode a double click on a row picks the
         ' current row; otherwise a row double click opens it for update. It runs at Load, so
         ' WorkWithMode must be set before the control loads.
         If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            ' In Select mode a double click behaves exactly like the Select command, which closes
            ' the parent form.
            AddHandler userControlDataGridaOrderParts.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridaOrderParts.DataGrid.DoubleClickRow, New Infragistics.Win.UltraWinGrid.DoubleClickRowEventHandler(AddressOf DataGrid_DoubleClickRow)
        End If
        'Gestione GridLayout
        userControlDataGridaOrderParts.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        ' The grid is read-only: all edits go through the controller commands, while filtering and
        ' multi-column sorting stay on.
        userControlDataGridaOrderParts.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaOrderParts.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        userControlDataGridaOrderParts.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        'Impostazione per effettuare l'ordinamento
        userControlDataGridaOrderParts.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        ' The first fill happens here, after the mode-specific wiring.
        Me.FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            'Aggiunta gestione della Fill nei - Dettaglio su DataGrid
            'Spostamento di gestione FillBy verso alto
            Select Case m_FillByMethod
                Case "FillByOrderID"
                    Call FillFillByOrderID()
                Case "FillByPartID"
                    Call FillFillByPartID()
                Case Else
                    userControlDataGridaOrderParts.FillMethod = "Fill"
            End Select
            userControlDataGridaOrderParts.Fill()
            'Aggiunto nel WorkItem il DataSet della tabella gestita
            'per predisporre la visualizzazione del grafico
            'Controllo su FillAtStartUp non gestito
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, WorkItems.aOrderPartsSelectionListWorkItem).DataSet = userControlDataGridaOrderParts.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, WorkItems.aOrderPartsWorkWithWorkItem).DataSet = userControlDataGridaOrderParts.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub FillFillByOrderID()
        Dim strDescription As String = ""

        userControlDataGridaOrderParts.FillMethod = "FillByOrderID"
        ' Reads the order key from the caller's row. For an OrderID of 42, strDescription becomes
        ' ",42 ", and Substring(1) drops the leading comma, giving "42 ".
        userControlDataGridaOrderParts.FillByOrderIDOrderID = GetValueFromRow("OrderID", "OrderID")
        strDescription = strDescription & "," & userControlDataGridaOrderParts.FillByOrderIDOrderID.ToString & " "

        ' The control's Text is rewritten only when the caller's row gives no description of its
        ' own.
        If (FormHelperClass.GetDescription(m_FillByRow).Length = 0) Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Text = Deklarit.Resources.Resources.Select & "aOrderParts " & Deklarit.Resources.Resources.For & " " & strDescription.Substring(1)
            Else
                Text = Deklarit.Resources.Resources.Workwith & "aOrderParts " & Deklarit.Resources.Resources.For & " " & strDescription.Substring(1)
            End If
        End If
    End Sub

    Private Sub FillFillByPartID()
        Dim strDescription As String = ""

        userControlDataGridaOrderParts.FillMethod = "FillByPartID"
        ' Same steps as FillFillByOrderID, using the PartID column and filter property.
        userControlDataGridaOrderParts.FillByPartIDPartID = GetValueFromRow("PartID", "PartID")
        strDescription = strDescription & "," & userControlDataGridaOrderParts.FillByPartIDPartID.ToString & " "

        If (FormHelperClass.GetDescription(m_FillByRow).Length = 0) Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Text = Deklarit.Resources.Resources.Select & "aOrderParts " & Deklarit.Resources.Resources.For & " " & strDescription.Substring(1)
            Else
                Text = Deklarit.Resources.Resources.Workwith & "aOrderParts " & Deklarit.Resources.Resources.For & " " & strDescription.Substring(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prefers the column named by fieldSuperTypeName and falls back to fieldName. Both callers
    ''' pass the same name, so both branches read the same column. If that column is missing, the
    ''' DataRow indexer throws.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        Dim retVal As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            retVal = m_FillByRow(fieldSuperTypeName)
        Else
            retVal = m_FillByRow(fieldName)
        End If
        Return retVal
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' The caption comes from the current description, so it follows the mode set through
        ' WorkWithMode.
        System.Windows.Forms.MessageBox.Show(msg, _
                            smartPartInfo1.Description, _
                            System.Windows.Forms.MessageBoxButtons.OK, _
                            System.Windows.Forms.MessageBoxIcon.Information)
    End Sub


    'ISmartPartInfoProvider
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        ' The provider holds the same smartPartInfo1 object that SetSmartPartInfoInformation
        ' changes, so the workspace sees later title changes.
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double clicks are ignored while the grid is still loading. An action is taken only when
        ' both an active row and an active cell exist.
        If (userControlDataGridaOrderParts.DataGrid.GridLoading) Then Exit Sub
        If Not userControlDataGridaOrderParts.DataGrid.ActiveRow Is Nothing _
            AndAlso Not userControlDataGridaOrderParts.DataGrid.ActiveCell Is Nothing Then
            Me.DefaultAction()
        End If
    End Sub

    ' aggiornamento
    Private Sub DefaultAction()
        ' Used outside Select mode: opens the current row for update, the same as the Update
        ' command.
        If Me.InValidState Then
            m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has rows.
        If userControlDataGridaOrderParts.DataGrid.Rows.Count > 0 _
            AndAlso Not userControlDataGridaOrderParts.DataGrid.Rows(0) Is Nothing Then

            userControlDataGridaOrderParts.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' Refills whenever an aOrderParts component is reported as updated. The UserInterface thread
    ''' option makes the grid update run on the UI thread.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aOrderParts", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        ' check stato
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Turns off paging for one full fill, then restores the caller's paging setting.
            Dim preFillByPage As Boolean = userControlDataGridaOrderParts.DataGrid.FillByPage
            userControlDataGridaOrderParts.DataGrid.FillByPage = False
            Me.FillData()
            userControlDataGridaOrderParts.DataGrid.FillByPage = preFillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
   Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' check stato
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub

    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' check stato
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Passes the caller's row so the controller can relate the new record to it. This is
            ' Nothing when no FillByRow was set.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.Delete(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.View(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.Copy(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' implementazione export Excel
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Exports the whole grid to the chosen .xls file, then opens the file with the shell's
            ' default program.
            Using OFD As New System.Windows.Forms.SaveFileDialog
            OFD.DefaultExt = "xls"
            OFD.Filter = "Excel file (*.xls)|*.xls"
            If OFD.ShowDialog = DialogResult.OK Then
                Using uge As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                uge.Export(userControlDataGridaOrderParts.DataGrid, OFD.FileName)
                End Using
                System.Diagnostics.Process.Start(OFD.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Spostato codice di inizializzazione del preview 
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' check stato
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' May store Nothing when there is no current row. Setting DialogResult on a modal
            ' parent form closes it, and the caller then reads SelectedRow.
            m_RowSelected = Me.CurrentDataRow()
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Keeps the controller's CurrentRow in step with the grid. When there is no current row,
        ' the controller keeps its previous row.
        If Not Me.CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = Me.CurrentDataRow
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only when the work item is Active and a current row exists; it guards every
        ' row-based command.
        Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not Me.CurrentDataRow Is Nothing)
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current. Any other value is used as an index
            ' into the bound DataView.
            If userControlDataGridaOrderParts.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridaOrderParts.DataView(userControlDataGridaOrderParts.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' The initial title and description are both the WorkWithTitle format filled with the
        ' entity description. Setting WorkWithMode or FillByRow later replaces them.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aOrderPartsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aOrderPartsDescription))

        'inserimento info per inserimento manuale tabs su workspace
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        ' Row activation is wired once, here, for every mode. The double-click wiring waits for
        ' Load, because it depends on the mode.
        AddHandler userControlDataGridaOrderParts.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

    End Sub

End Class
End Namespace
