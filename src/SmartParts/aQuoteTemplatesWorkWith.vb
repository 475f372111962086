' Shows quote template records in a grid inside a composite UI work item and routes its commands
' to an injected controller. FillData loads the grid and hands the loaded DataSet to the work
' item. The Insert, Update, Delete, View, Copy, Select, Export and Print commands either check
' that the work item is active or pass the row at the grid's current index to the controller. The
' WorkWithMode value sets the title and what a double-click does. In Select mode a double-click
' records the row and closes the parent form with OK; otherwise it opens the row for update. Row
' activation keeps the controller's CurrentRow in step, and an event subscription refills the grid
' when the business component is updated.
Imports System
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.DataGrid
Imports Deklarit.Practices.CompositeUI.NetAdvantage.BuilderStrategies
Imports Infragistics.Win.Printing
Imports System.ComponentModel

Imports Deklarit.Practices.CompositeUI.Services

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class aQuoteTemplatesWorkWith
        Implements ISmartPartInfoProvider
        Implements IFilteredView

        ''' <summary>
        ''' The same object is added to infoProvider in the constructor, so title changes made later
        ''' in SetSmartPartInfoInformation are what GetSmartPartInfo reports.
        ''' </summary>
        Private smartPartInfo1 As SmartPartInfo
        ''' <summary>
        ''' Read by the title logic, by the Load handler's choice of double-click handler and by
        ''' FillData's choice of work item type.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Written only by SelectHandler and exposed through SelectedRow; it stays Nothing until a
        ''' selection is made.
        ''' </summary>
        Private m_RowSelected As System.Data.DataRow
        'FillByMethod property
        Private m_FillByMethod As String = ""
        ' FillByRow property
        Private m_FillByRow As System.Data.DataRow

        ''' <summary>
        ''' InitializeComponent must run first, because the following lines reach into the
        ''' designer-created grid control.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Title and description start out identical; both are replaced whenever WorkWithMode
            ' or FillByRow is set.
            smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuoteTemplatesDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aQuoteTemplatesDescription))
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)
            ' This handler is wired here rather than in Load, so the controller's CurrentRow
            ' tracks row activation in every mode.
            AddHandler userControlDataGridaQuoteTemplates.DataGrid.AfterRowActivate, _
               New EventHandler(AddressOf DataGrid_AfterRowActivate)
        End Sub

        Private infoProvider As SmartPartInfoProvider
        ''' <summary>
        ''' Delegates to infoProvider, whose only item is smartPartInfo1.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function


#Region " Controller "
        Private m_Controller As Controllers.aQuoteTemplatesWorkWithController
        ''' <summary>
        ''' CreateNew asks the object builder to create and inject a fresh controller when the view
        ''' is built; the handlers below assume this has happened.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As Controllers.aQuoteTemplatesWorkWithController
            Get
                Return CType(m_Controller, Controllers.aQuoteTemplatesWorkWithController)
            End Get
            Set(ByVal Value As Controllers.aQuoteTemplatesWorkWithController)
                m_Controller = Value
            End Set
        End Property
#End Region

#Region " Selected Row Provider "
        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller is already set here. This registers a
        ''' service backed by this grid in the controller's work item, so other parts can read the
        ''' grid's selected rows.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim SelectedRowProviderService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aQuoteTemplatesDataSet)(Me.userControlDataGridaQuoteTemplates.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), SelectedRowProviderService)
        End Sub
#End Region
        '(no Edit/Select/Select Multieple)
        'This view can be used to configure the UI
        ' to the user selected mode
        ' NOTE: WorkWithMode can be set using the model Visualization tool  
        ' (right click in the DebugView/Layers/ClassLayer/Project/WorkWithView and select Properties)
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                ' Changing the mode retitles the view straight away.
                Me.m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ' FillByMethod property
        ' NOTE: FillByMethod can be set using the model Visualization tool  
        ' (right click in the DebugView/Layers/ClassLayer/Project/WorkWithView and select Properties)
        ' Add the value :  FillBy<MethodName>
        ' Fills the view using the specified stored procedure
        ' Add <MethodName> : to the smartPart Title

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                ' Only stores the value; it does not trigger a fill or a retitle.
                Me.m_FillByMethod = Value
            End Set
        End Property


        '  Filters the grid with the row information
        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                ' The stored row is also passed to the controller by the Insert command.
                Me.m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ' Shows the selected row
        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements IFilteredView.SelectedRow
            Get
                ' Nothing until SelectHandler has run while the work item is active and a current
                ' row exists.
                Return Me.m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' The title depends only on the mode. For example, in Select mode it becomes the Select
        ''' resource text followed by " aQuoteTemplates " with a trailing space; every other mode
        ''' uses the Workwith resource text.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.smartPartInfo1.Title = String.Format("{0} aQuoteTemplates ", Deklarit.Resources.Resources.Select)
            Else
                Me.smartPartInfo1.Title = String.Format("{0} aQuoteTemplates ", Deklarit.Resources.Resources.Workwith)
            End If

            ' The description mirrors the title and later serves as the caption of ShowMessage
            ' boxes.
            Me.smartPartInfo1.Description = smartPartInfo1.Title
        End Sub


        ''' <summary>
        ''' Sets up the grid's behaviour for browsing and then does the first fill.
        ''' </summary>
        Private Sub aQuoteTemplatesWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            ' Set the event "DoubleClicking a row"
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then 'Select
                ' In Select mode only a double-click on a row selects, so the mode must be set
                ' before Load runs because the
                ' choice of handler is made only here.
                AddHandler userControlDataGridaQuoteTemplates.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                ' Outside Select mode, a double-click opens the current row for update through
                ' DefaultAction.
                AddHandler userControlDataGridaQuoteTemplates.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            'User Can not Delete/Update/Insert records in the Grid  
            ' NOTE: AllowDelete/AllowUpdate/AllowAddNew can be set using the model Visualization tool  
            ' (right click in the DebugView/Layers/ClassLayer/Project/WorkWithView and select Properties)
            '(If the WorkWithMode is "Select Only" or "Multiple select" this properties are set to false automaticaly by the framework)
            Me.userControlDataGridaQuoteTemplates.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            ' Records are changed only through the controller's commands, so in-grid delete,
            ' update and add-new are switched off.
            Me.userControlDataGridaQuoteTemplates.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            Me.userControlDataGridaQuoteTemplates.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

            ' Add FilterRow to the grid
            Me.userControlDataGridaQuoteTemplates.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

            ' Sort by ColumnName 
            Me.userControlDataGridaQuoteTemplates.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

            ' The fill comes after the layout settings, so the loaded rows appear with filtering
            ' and sorting already enabled.
            FillData()

        End Sub
        ''' <summary>
        ''' Routes a double-click to the Select command, so both paths share the same active check
        ''' and the same row capture.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Called by Load, by the refresh commands and by the update event. It always fills with
        ''' the grid's "Fill" method and then publishes the DataSet. The cast below throws if the
        ''' work item's type does not match the mode. Only Deklarit exceptions are caught and shown;
        ''' any other exception propagates to the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try

                Dim oldFillMethod As String = m_FillByMethod
                userControlDataGridaQuoteTemplates.FillMethod = "Fill"
                userControlDataGridaQuoteTemplates.Fill()

                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' Select mode expects a selection-list work item; every other mode expects the
                    ' work-with work item.
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aQuoteTemplatesSelectionListWorkItem).DataSet = Me.userControlDataGridaQuoteTemplates.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, NetAdvantage.WorkItems.aQuoteTemplatesWorkWithWorkItem).DataSet = Me.userControlDataGridaQuoteTemplates.DataView.Table.DataSet

                End If

            Catch de As Deklarit.Exception

                ShowMessage(de.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Prefers the column named by the supertype and falls back to the plain field name. For
        ''' example, if the table has a column named fieldSuperTypeName, that value is returned;
        ''' otherwise the fieldName column is read. m_FillByRow must be set.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return Me.m_FillByRow.Item(fieldSuperTypeName)
            Else : Return Me.m_FillByRow.Item(fieldName)
            End If
        End Function
        ''' <summary>
        ''' The caption follows the current title, because the description mirrors it.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        '*******************************
        ' Handle Events
        '********************************
        'Grid Events Handlers
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            'If the grid is loading you can't activate the cell. 
            If userControlDataGridaQuoteTemplates.DataGrid.GridLoading Then Exit Sub
            ' Both an active row and an active cell are required, so a double-click that leaves
            ' either unset does nothing.
            If Not Me.userControlDataGridaQuoteTemplates.DataGrid.ActiveRow Is Nothing _
               AndAlso Not Me.userControlDataGridaQuoteTemplates.DataGrid.ActiveCell Is Nothing _
            Then
                DefaultAction()

            End If
        End Sub

        ''' <summary>
        ''' Uses the same guard and controller call as the Update command.
        ''' </summary>
        Private Sub DefaultAction()
            If InValidState() Then
                Me.m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' The count check keeps an empty grid from being indexed; otherwise the first row is
        ''' activated, which also fires AfterRowActivate.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If Me.userControlDataGridaQuoteTemplates.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridaQuoteTemplates.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridaQuoteTemplates.DataGrid.Rows(0).Activate()

            End If
        End Sub

#Region " Event Handlers "
        ''' <summary>
        ''' Delivered on the user interface thread because FillData works with grid controls.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aQuoteTemplates", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub
#End Region

#Region " Command Handlers "
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' Switches paging off for this one fill so that all rows load, then restores the
            ' earlier setting. For example, True becomes False during the fill and then True
            ' again. Deklarit errors are caught inside FillData, so the restore still runs after
            ' them.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim oldValue As Boolean = userControlDataGridaQuoteTemplates.DataGrid.FillByPage
                userControlDataGridaQuoteTemplates.DataGrid.FillByPage = False
                FillData()
                userControlDataGridaQuoteTemplates.DataGrid.FillByPage = oldValue
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Refresh simply refills the grid, provided the work item is active.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Insert needs no current row; it passes FillByRow, which is Nothing if that
                ' property was never set.
                Me.m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Update needs an active work item and a current row.
                Me.m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Delete needs the same row check as Update, so it is skipped when the grid has no
                ' current row.
                Me.m_Controller.Delete(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' View needs an active work item and a current row.
                Me.m_Controller.View(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Copy needs the same active and current-row checks.
                Me.m_Controller.Copy(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Cancelling the dialog does nothing. On OK the grid is exported to the chosen .xls
            ' path.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using Ss As New SaveFileDialog
                Ss.DefaultExt = "xls"
                Ss.Filter = "Excel file (*.xls)|*.xls"
                If Ss.ShowDialog = DialogResult.OK Then
                    Using x As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    x.Export(userControlDataGridaQuoteTemplates.DataGrid, Ss.FileName)
                    End Using
                    ' Runs after the exporter has been disposed, and opens the file with whatever
                    ' program the shell associates with it.
                    System.Diagnostics.Process.Start(Ss.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview is wired to the grid print document only on the first call; after that
            ' Document is no longer Nothing. This setup runs even when the work item is inactive.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                'Add a ultraPrintPreviewDialog to the Form
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The stored row may be Nothing if the grid has no current row. Setting DialogResult
            ' on the parent form closes that form when it is shown modally, and requires
            ' ParentForm to exist.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                'Save the selected row
                Me.m_RowSelected = CurrentDataRow

                ' The workItemType is Select in order to close the view,
                ' you need to set DialogResult 
                '(Note: Set the parent form "DialogResult" to OK)
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        ''' <summary>
        ''' When there is no current row the controller keeps its previous CurrentRow.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.CurrentDataRow Is Nothing Then
                Me.m_Controller.CurrentRow = Me.CurrentDataRow
            End If
        End Sub

        ''' <summary>
        ''' Returns True only when the work item is active and a current row exists; the name reads
        ''' as "in valid state".
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not (Me.CurrentDataRow Is Nothing))
        End Function

#End Region

#Region " Other Functions "
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means no current row. Any other value is used as a
                ' position in the control's DataView, and the underlying DataRow is returned.
                If userControlDataGridaQuoteTemplates.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridaQuoteTemplates.DataView.Item(userControlDataGridaQuoteTemplates.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region

    End Class
End Namespace
