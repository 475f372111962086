' Presents the xSuburbs rows in a read-only grid and routes the shell's local commands (refresh,
' insert, update, delete, view, copy, export, print, select) to an injected controller. The object
' builder creates the controller, then the OnBuiltUp method registers a selected-rows service on
' the controller's work item. The host sets WorkWithMode, FillMethod and FillByRow. The mode
' decides the title, which double-click handler Load attaches, and which work item type receives
' the filled DataSet. Commands that act on a row run only while the work item is active and a
' current row exists.
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Configuration
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.VisualBasic
Imports System.Diagnostics
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports NetAdvantage.Controllers
Imports System.Data
Imports ValtatiaGeneric


Namespace SmartParts

    <SmartPartAttribute()> _
    Public Class xSuburbsWorkWith
        Implements ISmartPartInfoProvider, IFilteredView

#Region "Window Events"

        ''' <summary>
        ''' InitializeComponent must run first because it creates the inner grid whose
        ''' AfterRowActivate event is hooked below. The same formatted string serves as both title
        ''' and description until SetSmartPartInfoInformation replaces them.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required for Windows Forms user control implementations
            'in your class Im gonna overload in my User Control
            InitializeComponent()

            'Creates the smart part information.
            smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xSuburbsDescription), _
                                               String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xSuburbsDescription))

            'Creates the smart part info provider.
            infoProvider = New SmartPartInfoProvider()
            'Adds the smart part info to the information provider.
            infoProvider.Items.Add(smartPartInfo1)

            ' Keeps the controller's CurrentRow in step with the row the user activates in the
            ' grid.
            AddHandler userControlDataGridxSuburbs.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        End Sub




        ''' <summary>
        ''' Answers through the provider, whose only item is smartPartInfo1, so later title changes
        ''' made on that object are what the shell sees.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

#End Region

#Region " Variables "
        Private infoProvider As SmartPartInfoProvider
#End Region

#Region "Properties and Composite UI Events"

        'The business component has to know the UI state.
        <CreateNew()> _
        Public Property Controller() As xSuburbsWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As xSuburbsWorkWithController)
                m_Controller = Value
            End Set
        End Property


        ''' <summary>
        ''' Runs after build-up, once the CreateNew controller has been injected, so m_Controller is
        ''' set. It registers a service over the inner grid in the work item's services under the
        ''' selected-rows interface.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim Selector As New UltraGridSelectedRowsProviderService(Of xSuburbsDataSet)(userControlDataGridxSuburbs.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(DeKlarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), Selector)
        End Sub

        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Setting the mode retitles the part at once. It has to be set before Load, because Load
        ''' reads it to choose the double-click handler.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Private m_FillByMethod As String = ""
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        Private m_FillByRow As DataRow
        ''' <summary>
        ''' Stored for InsertHandler and GetValueFromRow; setting it also refreshes the title,
        ''' although the title depends only on the mode.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Private m_RowSelected As DataRow
        ''' <summary>
        ''' Nothing until SelectHandler has run; it is set just before the parent form's
        ''' DialogResult becomes OK.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' Select mode gives a title built from the Select resource, and any other mode one built
        ''' from the Workwith resource. The description is copied from the title, so message box
        ''' captions match it.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xSuburbs ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xSuburbs ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Dim smartPartInfo1 As SmartPartInfo


#End Region

#Region " Form Events Handle"

        Private Sub xSuburbsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Selection mode hooks DoubleClickRow, so a double-click on a row
            ' selects the current row. The other mode hooks only row double-clicks.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridxSuburbs.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridxSuburbs.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' Locks the grid against delete, edit and add-new, so rows change only through
            ' controller commands. Row filtering stays on, and a header click sorts by that single
            ' column.
            userControlDataGridxSuburbs.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridxSuburbs.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridxSuburbs.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridxSuburbs.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridxSuburbs.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            FillData()
        End Sub

#End Region


#Region "Data Grid Load"

        Private m_Controller As xSuburbsWorkWithController


        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Fills with the grid's "Fill" method, then hands the grid's DataSet to the work item. The
        ''' work item is cast to the selection-list type in Select mode and to the work-with type
        ''' otherwise, so a work item of the other type makes DirectCast throw. Only Deklarit
        ''' exceptions are caught and shown.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Dim fillByMethod As String = m_FillByMethod

                userControlDataGridxSuburbs.FillMethod = "Fill"
                userControlDataGridxSuburbs.Fill()

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    DirectCast(m_Controller.WorkItem, xSuburbsSelectionListWorkItem).DataSet = userControlDataGridxSuburbs.DataView.Table.DataSet
                Else
                    DirectCast(m_Controller.WorkItem, xSuburbsWorkWithWorkItem).DataSet = userControlDataGridxSuburbs.DataView.Table.DataSet
                End If


            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Prefers the super-type column: if FillByRow's table has a column named
        ''' fieldSuperTypeName, its value is returned; otherwise the column named fieldName is read.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
            If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return m_FillByRow(fieldSuperTypeName)
            Else
                Return m_FillByRow(fieldName)
            End If
        End Function

        ''' <summary>
        ''' Uses the smart part's description as the caption, so the box shows the current Select or
        ''' Workwith title.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)

            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Sub

#End Region

#Region " Command CallBack "
        ''' <summary>
        ''' Returns early while the grid reports it is loading. Otherwise the default action needs
        ''' both an active row and an active cell, so a double-click that leaves no cell active does
        ''' nothing.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            'If this is adding a new row, don't fire the default action
            If userControlDataGridxSuburbs.DataGrid.GridLoading Then
                Return
            End If

            If Not userControlDataGridxSuburbs.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridxSuburbs.DataGrid.ActiveCell Is Nothing Then
                DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Opens the current row for update through the controller, guarded the same way as the
        ''' Update command.
        ''' </summary>
        Private Sub DefaultAction()
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Activates the first row when the grid has any; with zero rows nothing happens.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridxSuburbs.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridxSuburbs.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridxSuburbs.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Refills whenever an xSuburbs business component update is published; the handler is run
        ''' on the UI thread so FillData can touch the grid.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xSuburbs", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Turns paging off so one fill loads every row, then restores the earlier paging
                ' setting so later refreshes page again.
                Dim fillByPage As Boolean = userControlDataGridxSuburbs.DataGrid.FillByPage
                userControlDataGridxSuburbs.DataGrid.FillByPage = False
                FillData()
                userControlDataGridxSuburbs.DataGrid.FillByPage = fillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Passes FillByRow, which is Nothing unless the host set it, rather than a grid
                ' row, so insert does not depend on any row being current.
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.Update(CurrentDataRow)

            End If
        End Sub


        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.Delete(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.View(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.Copy(CurrentDataRow)
            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Writes the grid to the chosen .xls file. The exporter's Using block ends before
            ' Process.Start opens the file with the shell's associated program, and cancelling the
            ' dialog exports nothing.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                Using fd As SaveFileDialog = New SaveFileDialog
                fd.DefaultExt = "xls"
                fd.Filter = "Excel file (*.xls)|*.xls"
                If fd.ShowDialog() = DialogResult.OK Then
                    Using exporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    exporter.Export(Me.userControlDataGridxSuburbs.DataGrid, fd.FileName)
                    End Using
                    Process.Start(fd.FileName)
                End If
                End Using

            End If
        End Sub

        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Connects the preview dialog to the grid print document on first use only, detected
            ' by a missing Document. This setup runs even when the work item is inactive, but the
            ' preview is shown only when it is active.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub


        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Records the current row, which may be Nothing, and sets the parent form's
            ' DialogResult to OK, which closes that form when it was shown modally; the caller can
            ' then read SelectedRow.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub


#End Region


        ''' <summary>
        ''' Skips the update when no row is current, so the controller keeps its last row instead of
        ''' receiving Nothing.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not CurrentDataRow Is Nothing Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is active and a current row exists; Update, Delete, View,
        ''' Copy and the default action all check it.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        ''' <summary>
        ''' Works the same way as the user grid's own property: -1 yields Nothing, and any other
        ''' index is looked up in the view, so it follows the view's sort and filter order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If userControlDataGridxSuburbs.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return userControlDataGridxSuburbs.DataView(userControlDataGridxSuburbs.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property


    End Class


End Namespace
