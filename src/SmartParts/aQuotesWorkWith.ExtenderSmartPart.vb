' Lists aQuotes records in a read-only grid inside a CompositeUI work item, either for browsing
' and editing or for picking one row in a selection dialog. The hosting code injects the mode and
' optional fill data through the IFilteredView setters. The controller is injected as well. The
' OnBuiltUp step then registers a selected-rows service. FillData picks a named grid fill from the
' injected method and row, loads the grid and hands the resulting DataSet to the work item, whose
' type depends on the mode. Command handlers and grid events act on the row at the grid's current
' index and pass it to the controller, but only while the work item is active. In select mode, a
' double-click or the Select command stores that row and closes the parent dialog with OK.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports System.Drawing.Printing
Imports NetAdvantage.Controllers
Imports Infragistics.Win.Printing
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports ValtatiaGeneric
Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI.Services

Namespace SmartParts

    <SmartPart()> _
    Partial Public Class aQuotesWorkWith
        Implements ISmartPartInfoProvider
        Implements IFilteredView

        ''' <summary>
        ''' Builds one SmartPartInfo and wraps it in infoProvider so GetSmartPartInfo can answer.
        ''' AfterRowActivate is hooked here, once, so the controller's current row follows the grid
        ''' from construction on.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Title and description start as the same work-with text. SetSmartPartInfoInformation
            ' overwrites both in place once the mode or fill row is injected.
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuotesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuotesDescription))
            Me.infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            Me.infoProvider.Items.Add(Me.smartPartInfo1)
            AddHandler userControlDataGridaQuotes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        End Sub

#Region " Class fields "

        ''' <summary>
        ''' The single info object exposed through infoProvider; its Description also serves as the
        ''' caption in ShowMessage.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        Private m_Controller As aQuotesWorkWithController
        ''' <summary>
        ''' Read by Load, FillData and the title helpers. FillData casts the work item by this
        ''' value, so it must agree with the kind of work item the controller belongs to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler; stays Nothing until a row has been selected.
        ''' </summary>
        Private m_RowSelected As DataRow

        ''' <summary>
        ''' Method name to use with Fill DataMethod
        ''' </summary>
        ''' <remarks>Neccesary to parametrize and use filled table to send to fill controller child items </remarks>
        Private m_FillByMethod As String = ""

        ''' <summary>
        ''' Datarow with necessary data passing to configure SmartPartInfo
        ''' </summary>
        Private m_FillByRow As DataRow

        ''' <summary>
        ''' Property informartion provider
        ''' </summary>
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

#End Region

        ''' <summary>
        ''' Delegates to the provider, which looks up the info object matching the requested type
        ''' among the items added in the constructor.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#Region " Public Controller Methods "

        ''' <summary>
        ''' CreateNew makes ObjectBuilder create and inject a fresh controller during build-up; the
        ''' rest of the class assumes this has happened before any handler runs.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aQuotesWorkWithController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As aQuotesWorkWithController)
                Me.m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller is already set here. The grid's selected
        ''' rows become available as a service of the controller's work item.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim sRowsService As New UltraGridSelectedRowsProviderService(Of aQuotesDataSet)(Me.userControlDataGridaQuotes.DataGrid)
            Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), sRowsService)
        End Sub

        ''' <summary>
        ''' Writeobly property to modify Workwithmode variable ( Select,Workwith)
        ''' </summary>
        ''' <remarks>This is an injected property by GridView</remarks>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                Me.m_WorkWithMode = Value
                'To ensure to set information on SmartPartInfo object for SmartPartInformationService
                Me.SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' This property injected to set from GridView the way to fill data on grid.
        ''' </summary>
        ''' <remarks>It could be a method table for fill on Query Manager or a Property to ajust some view mode feature</remarks>
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                ' FillData recognises only "FillByJobSectionID" and "FillByQuoteSectionID". Any
                ' other value, including the empty default, falls back to a plain "Fill".
                Me.m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Writeonly property to provide a datarow with data to fill and configure grid
        ''' </summary>
        ''' <remarks>This property is injected to the view from gridview, and setted selectedRow after closing selection form.
        ''' It is supposed to have some fields like JobSectionID or other foreign keys to product specified fill.</remarks>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                ' When a keyed fill method is chosen, this row must carry the matching column,
                ' because GetValueFromRow reads it during FillData.
                Me.m_FillByRow = Value
                'To ensure to set information on SmartPartInfo object for SmartPartInformationService
                Me.SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing until SelectHandler has run; the caller is expected to read it after the
        ''' dialog returns OK.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return Me.m_RowSelected
            End Get
        End Property

#End Region

#Region " Private methods "

        ''' <summary>
        ''' The title depends only on the mode. For example, in select mode it becomes
        ''' String.Format("{0} aQuotes ", Select text), trailing space included. The FillByRow
        ''' setter calls this too, but the row's content does not change the result.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            'Accesing to SmartPartInformation hardcoding entity object instance
            'Neccesary to be compatible with .NET Framework 1.1
            'Do not use hard codding with NEW .NETFramework 2.0 SmartParts class from CompositeUI, using metadata instead
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} aQuotes ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} aQuotes ", Deklarit.Resources.Resources.Workwith)
            End If

            ' Mirrored so message box captions show the same text as the title.
            Me.smartPartInfo1.Description = Me.smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' Double-click is wired by mode: in select mode it commits the choice, otherwise it opens
        ''' the row for update through DefaultAction. The grid is then locked against delete, update
        ''' and add, so changes only go through controller commands, while filtering and
        ''' multi-column sorting stay on. Data is loaded last, after the layout settings.
        ''' </summary>
        Private Sub aQuotesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.m_WorkWithMode = Global.Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridaQuotes.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridaQuotes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If
            Me.userControlDataGridaQuotes.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaQuotes.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaQuotes.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridaQuotes.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridaQuotes.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            Me.FillData()
        End Sub

        ''' <summary>
        ''' Reuses the Select command handler so the double-click path gets the same Active check.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)

        End Sub

        ''' <summary>
        ''' Three steps in order: pick the fill method and its parameter, fill the grid, then
        ''' publish the filled DataSet to the work item. Refresh, FillAll and the update broadcast
        ''' all come back here.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Select Case Me.m_FillByMethod
                    Case "FillByJobSectionID"
                        FillFillByJobSectionID()
                    Case "FillByQuoteSectionID"
                        FillFillByQuoteSectionID()
                    Case Else
                        Me.userControlDataGridaQuotes.FillMethod = "Fill"
                End Select

                ' Runs after the method and key have been set, since the grid control fills using
                ' whatever values it holds at this point.
                Me.userControlDataGridaQuotes.Fill()
                If Me.m_WorkWithMode = Global.Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The work item must be an aQuotesSelectionListWorkItem in select mode and an
                    ' aQuotesWorkWithWorkItem otherwise. A mismatch raises InvalidCastException,
                    ' which the Catch below does not handle.
                    CType(Me.m_Controller.WorkItem, aQuotesSelectionListWorkItem).DataSet = Me.userControlDataGridaQuotes.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, aQuotesWorkWithWorkItem).DataSet = Me.userControlDataGridaQuotes.DataView.Table.DataSet
                End If


            Catch Ex As Deklarit.Exception
                ' Only Deklarit.Exception is turned into a message box; any other exception
                ' propagates to the caller.
                Me.ShowMessage(Ex.Message)
            End Try
        End Sub


        ''' <summary>
        ''' Sets the grid to fill by job section and copies the key from the fill row. If the row
        ''' supplies no description, the form text is built from the key. For example, key 42 gives
        ''' description ",42 ", and Substring(1) leaves "42 ". The text is then the Select or
        ''' Workwith text, directly followed by "aQuotes ", then the For text, a space and "42 ".
        ''' </summary>
        Private Sub FillFillByJobSectionID()
            Dim description As String = ""
            Me.userControlDataGridaQuotes.FillMethod = "FillByJobSectionID"
            ' CType to Long throws InvalidCastException if the column holds DBNull or a value that
            ' cannot convert.
            Me.userControlDataGridaQuotes.FillByJobSectionIDJobSectionID = CType(GetValueFromRow("JobSectionID", "JobSectionID"), Long)
            description += "," + Me.userControlDataGridaQuotes.FillByJobSectionIDJobSectionID.ToString + " "
            If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
                If Me.m_WorkWithMode = Global.Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "aQuotes " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "aQuotes " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                End If
            End If
        End Sub


        ''' <summary>
        ''' Same flow as FillFillByJobSectionID, keyed on QuoteSectionID instead.
        ''' </summary>
        Private Sub FillFillByQuoteSectionID()
            Dim description As String = ""
            Me.userControlDataGridaQuotes.FillMethod = "FillByQuoteSectionID"
            Me.userControlDataGridaQuotes.FillByQuoteSectionIDQuoteSectionID = CType(GetValueFromRow("QuoteSectionID", "QuoteSectionID"), Long)
            description += "," + Me.userControlDataGridaQuotes.FillByQuoteSectionIDQuoteSectionID.ToString + " "
            If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
                If Me.m_WorkWithMode = Global.Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "aQuotes " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "aQuotes " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Prefers the column named fieldSuperTypeName and falls back to fieldName. Both callers
        ''' pass the same name for each, so either branch reads the same column. m_FillByRow must be
        ''' set or this throws NullReferenceException.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return Me.m_FillByRow(fieldSuperTypeName)
            Else
                Return Me.m_FillByRow(fieldName)
            End If
        End Function

        ''' <summary>
        ''' The caption is the mode-based title set by SetSmartPartInfoInformation.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Ignores double-clicks while the grid is still loading. An active row and an active cell
        ''' must both exist before DefaultAction runs.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            If Me.userControlDataGridaQuotes.DataGrid.GridLoading Then Return
            If Not Me.userControlDataGridaQuotes.DataGrid.ActiveRow Is Nothing AndAlso Not Me.userControlDataGridaQuotes.DataGrid.ActiveCell Is Nothing Then
                DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Same guard and action as the Update command, so a double-click behaves like choosing
        ''' Update.
        ''' </summary>
        Private Sub DefaultAction()

            If InValidState() Then
                Me.m_Controller.Update(CurrentDataRow)
            End If

        End Sub

        ''' <summary>
        ''' Activates the first row when the grid has any rows, which also raises AfterRowActivate
        ''' and updates the controller's current row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If Me.userControlDataGridaQuotes.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaQuotes.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridaQuotes.DataGrid.Rows(0).Activate()
            End If
        End Sub

#End Region

#Region " Event Handlers "

#Region " Global Events Subscrribers"
        ''' <summary>
        ''' Any publication on this aQuotes topic reloads the grid with the current fill method and
        ''' key. Thread:=UserInterface delivers it on the UI thread, so FillData can touch the grid.
        ''' Unlike the commands, this reload is not gated on work item status.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aQuotes", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub
#End Region

#Region " Command Handlers "

        ''' <summary>
        ''' Turns paging off for one fill so the whole result set loads, then restores the previous
        ''' FillByPage setting.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim oldFillByPage As Boolean = Me.userControlDataGridaQuotes.DataGrid.FillByPage
                Me.userControlDataGridaQuotes.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridaQuotes.DataGrid.FillByPage = oldFillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Needs no current row; it passes the injected fill row, which is Nothing if none was
        ''' injected, straight to the controller.
        ''' </summary>
        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.m_Controller.Insert(Me.m_FillByRow)
            End If
        End Sub

        ''' <summary>
        ''' Update, Delete, View and Copy share one guard: the work item is active and the grid has
        ''' a current row.
        ''' </summary>
        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.m_Controller.Delete(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.m_Controller.View(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.m_Controller.Copy(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Writes the grid to the chosen .xls file and then opens the file with the program the
        ''' shell associates with it. The exporter's Using block ends before Process.Start, so the
        ''' exporter is disposed first.
        ''' </summary>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using dialogo As New SaveFileDialog()
                dialogo.DefaultExt = "xls"
                dialogo.Filter = "Excel file (*.xls)|*.xls"
                If dialogo.ShowDialog() = DialogResult.OK Then
                    Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    exporter.Export(Me.userControlDataGridaQuotes.DataGrid, dialogo.FileName)
                    End Using
                    Process.Start(dialogo.FileName)
                End If
                End Using
            End If
        End Sub

        ''' <summary>
        ''' On first use this attaches the grid print document to the preview dialog and clears its
        ''' names; later calls reuse that setup. The setup runs even when the work item is inactive,
        ''' but the dialog is shown only when it is active.
        ''' </summary>
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        ''' <summary>
        ''' Stores the current row and then sets the parent form's DialogResult to OK. For a form
        ''' shown modally this closes it, and the caller then reads SelectedRow.
        ''' </summary>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        'END UI Event Handlers 
#End Region

#Region " Grid Events "
        ''' <summary>
        ''' Keeps the controller's CurrentRow in step with the grid; activations that map to no data
        ''' row leave it unchanged.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.CurrentDataRow Is Nothing Then
                Me.m_Controller.CurrentRow = Me.CurrentDataRow
            End If
        End Sub
#End Region

#End Region

#Region " Private Controller Methods "

        ''' <summary>
        ''' True only when the work item is active and the grid has a current row; every row-based
        ''' command checks this before calling the controller.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        ''' <summary>
        ''' Maps the grid's CurrentRowIndex to a row of the control's DataView; -1 means no current
        ''' row. For example, index 3 returns DataView.Item(3).Row.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If Me.userControlDataGridaQuotes.DataGrid.CurrentRowIndex = -1 Then Return Nothing
                Return Me.userControlDataGridaQuotes.DataView.Item(Me.userControlDataGridaQuotes.DataGrid.CurrentRowIndex).Row
            End Get
        End Property
#End Region

    End Class
End Namespace
