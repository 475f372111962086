' Shows aWorkHours records in a read-only, filterable grid and passes user commands on the current
' row to its controller. The host sets WorkWithMode, FillMethod and FillByRow before Load. On
' Load, the control picks its double-click behaviour and calls FillData. FillData fills the grid
' with the named fill method and hands the resulting DataSet to the work item. Activating a row
' copies it to the controller. Each row command first checks that the work item is active and a
' row is current. In Select mode, choosing a row stores it in SelectedRow and closes the parent
' form with OK.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports ValtatiaGeneric
Imports ValtatiaGeneric.FormHelperClass
Imports ValtatiaGeneric.aWorkHoursDataSetTableAdapters.aWorkHoursTableAdapter
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.BuilderStrategies
Imports DeKlarit.Practices.CompositeUI.NetAdvantage.Services
Imports DeKlarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.UltraCombo
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports NetAdvantage.WorkItems
Imports DeKlarit.Asserts
Imports DeKlarit.Win.Helper


Namespace SmartParts

    ''' <summary>
    ''' Hosted as a smart part. It provides its own title through ISmartPartInfoProvider and takes
    ''' its filter and mode from the host through IFilteredView.
    ''' </summary>
    <SmartPart()> _
    Public Class aWorkHoursWorkWith
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider
        Implements IFilteredView


#Region " Controls and Variables declarations "
        ''' <summary>
        ''' Injected by the builder through the CreateNew property below. Every command handler and
        ''' FillData reach the work item through it, so they fail if it is not set.
        ''' </summary>
        Private m_Controller As Controllers.aWorkHoursWorkWithController
        Private smartPartInfo1 As SmartPartInfo
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler. The host reads it through SelectedRow after the dialog
        ''' returns OK.
        ''' </summary>
        Private m_RowSelected As DataRow
        ''' <summary>
        ''' Names the fill to run. An empty or unknown value falls through to the plain "Fill" in
        ''' FillData.
        ''' </summary>
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' The row the list is filtered by. It is read only when a FillBy method is chosen and is
        ''' also passed to Insert.
        ''' </summary>
        Private m_FillByRow As DataRow
        Private infoProvider As SmartPartInfoProvider
#End Region

#Region " Constructors/Destructors/Disposing "
        Public Sub New()
            MyBase.New()

            'This call is Visual Designer code
            InitializeComponent()

            ' Title and description start as the same formatted text. SetSmartPartInfoInformation
            ' later overwrites both whenever the mode or filter row is set.
            smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aWorkHoursDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aWorkHoursDescription))
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)

            ' Wired in the constructor rather than on Load, so the controller's CurrentRow follows
            ' row activation from the first fill onward.
            AddHandler userControlDataGridaWorkHours.DataGrid.AfterRowActivate, New EventHandler(AddressOf Me.DataGrid_AfterRowActivate)

        End Sub

        ''' <summary>
        ''' Delegates to the provider built in the constructor, which holds smartPartInfo1 as its
        ''' only item.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function

        <CreateNew()> _
        Public Property Controller() As Controllers.aWorkHoursWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.aWorkHoursWorkWithController)
                m_Controller = Value
            End Set
        End Property
        ''' <summary>
        ''' Runs after the builder has injected the controller, so m_Controller.WorkItem is
        ''' available here. It registers the grid as the work item's ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
       Public Sub AddSelectedRowProviderService()
            Dim selectedRowsProviderService As UltraGridSelectedRowsProviderService(Of aWorkHoursDataSet) = New UltraGridSelectedRowsProviderService(Of aWorkHoursDataSet)(userControlDataGridaWorkHours.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProviderService)
        End Sub

        ''' <summary>
        ''' Setting the mode rewrites the title at once, so the host sees "Select" or "Workwith"
        ''' text without waiting for Load.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Also refreshes the title, because the row can be set after the mode.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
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


        ''' <summary>
        ''' Only Select mode changes the prefix; every other mode gets the Workwith text. The
        ''' description is kept equal to the title, and ShowMessage uses it as its caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aWorkHours ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aWorkHours ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title

        End Sub

#End Region

#Region " Event Handlers fot the DataGrid "

        ''' <summary>
        ''' Runs the first fill, so FillMethod and FillByRow must be set before the control loads.
        ''' </summary>
        Private Sub aWorkHoursWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            ' The double-click wiring is chosen once, on Load, so WorkWithMode must be set before
            ' the control loads. In Select mode a double-click on a row selects the current
            ' row. Otherwise only a row double-click opens it for update.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridaWorkHours.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
            Else
                AddHandler userControlDataGridaWorkHours.DataGrid.DoubleClickRow, New Infragistics.Win.UltraWinGrid.DoubleClickRowEventHandler(AddressOf Me.DataGrid_DoubleClickRow)
            End If
            ' configure the button acces on the UltraGridNetadvantage 
            userControlDataGridaWorkHours.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            ' Deletion, editing and adding in the grid itself are off, so changes go only through
            ' the controller commands. Filtering and single-column header sorting stay on.
            userControlDataGridaWorkHours.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            userControlDataGridaWorkHours.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            userControlDataGridaWorkHours.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            userControlDataGridaWorkHours.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle


            FillData()

        End Sub

        ''' <summary>
        ''' Adapts the grid's double-click event to SelectHandler, so a double-click in Select mode
        ''' acts like the Select command.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub
#End Region

#Region " Update/Insert/Delete Commands handlers "

        ''' <summary>
        ''' Overridable and public through IFilteredView, so the host, the refresh commands and the
        ''' update event all reload through this one path.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try

                ' The FillBy branches set both the grid's fill method and its key parameter. The
                ' Else branch sets only the method name.
                Select Case m_FillByMethod
                    Case "FillByChargeTypeID"
                        FillFillByChargeTypeID()
                    Case "FillByJobID"
                        FillFillByJobID()
                    Case Else
                        userControlDataGridaWorkHours.FillMethod = "Fill"
                End Select

                ' Runs the fill configured above.
                userControlDataGridaWorkHours.Fill()

                ' The cast target depends on the mode. In Select mode the work item must be a
                ' selection-list work item; otherwise it must be a work-with work item. A mismatch
                ' throws InvalidCastException, which the catch below does not handle.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(Me.m_Controller.WorkItem, aWorkHoursSelectionListWorkItem).DataSet = userControlDataGridaWorkHours.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, aWorkHoursWorkWithWorkItem).DataSet = userControlDataGridaWorkHours.DataView.Table.DataSet
                End If

            Catch ex As DeKlarit.Exception
                ' Only library exceptions are shown as a message; any other exception leaves this
                ' method.
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' The key comes from FillByRow, so FillByRow must be set. Example: ChargeTypeID 42 builds
        ''' pk ",42 ", and Substring(1) strips the leading comma to give "42 " for the caption.
        ''' </summary>
        Private Sub FillFillByChargeTypeID()
            Dim pk As String = ""
            userControlDataGridaWorkHours.FillMethod = "FillByChargeTypeID"
            userControlDataGridaWorkHours.FillByChargeTypeIDChargeTypeID = CType(GetValueFromRow("ChargeTypeID", "ChargeTypeID"), Long)
            pk += "," & userControlDataGridaWorkHours.FillByChargeTypeIDChargeTypeID.ToString() & " "

            ' The control's Text is changed only when the filter row has no description.
            If (FormHelperClass.GetDescription(m_FillByRow).Length = 0) Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & _
                        "aWorkHours " & Deklarit.Resources.Resources.For & _
                        " " & pk.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & _
                        "aWorkHours " & Deklarit.Resources.Resources.For & _
                        " " & pk.Substring(1)
                End If
            End If

        End Sub

        ''' <summary>
        ''' Same steps as FillFillByChargeTypeID, but uses the JobID key and the FillByJobID method.
        ''' </summary>
        Private Sub FillFillByJobID()
            Dim pk As String = ""
            userControlDataGridaWorkHours.FillMethod = "FillByJobID"
            userControlDataGridaWorkHours.FillByJobIDJobID = CType(GetValueFromRow("JobID", "JobID"), Long)
            pk += "," & userControlDataGridaWorkHours.FillByJobIDJobID.ToString() & " "

            If (FormHelperClass.GetDescription(m_FillByRow).Length = 0) Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select & _
                           "aWorkHours " & Deklarit.Resources.Resources.For & _
                           " " & pk.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith & _
                           "aWorkHours " & Deklarit.Resources.Resources.For & _
                           " " & pk.Substring(1)
                End If
            End If

        End Sub

        ''' <summary>
        ''' Reads the first column name when the row's table has that column and otherwise reads the
        ''' second. The CType to Long in the callers fails on DBNull or non-numeric values.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, _
            ByVal fieldName As String) As Object
            If (m_FillByRow.Table.Columns.Contains(fieldSuperTypeName)) Then
                Return m_FillByRow.Item(fieldSuperTypeName)
            Else
                Return m_FillByRow.Item(fieldName)
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Sub

#End Region

#Region " Event Handlers "

#Region " Global Handlers "

        ''' <summary>
        ''' Used only outside Select mode. It ignores double-clicks while the grid is loading and
        ''' acts only when both a row and a cell are active.
        ''' </summary>
        Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            If userControlDataGridaWorkHours.DataGrid.GridLoading() Then
                Exit Sub
            End If
            If userControlDataGridaWorkHours.DataGrid.ActiveRow IsNot Nothing AndAlso _
                userControlDataGridaWorkHours.DataGrid.ActiveCell IsNot Nothing Then

                DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Same guard and action as the Update command, so a double-click opens the row for update.
        ''' </summary>
        Private Sub DefaultAction()
            If (InValidState()) Then
                m_Controller.Update(CurrentDataRow)
            End If

        End Sub

        ''' <summary>
        ''' Activates the first row when there is one, which also fires DataGrid_AfterRowActivate.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridaWorkHours.DataGrid.Rows.Count > 0 AndAlso userControlDataGridaWorkHours.DataGrid.Rows(0) IsNot Nothing Then
                userControlDataGridaWorkHours.DataGrid.Rows(0).Activate()
            End If
        End Sub
#End Region

#Region " CAB Event Handlers "

        ''' <summary>
        ''' Delivered on the UI thread, so FillData can touch the grid when another part publishes
        ''' an update to aWorkHours.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aWorkHours", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As DeKlarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

#End Region

#Region " MenuBar/ToolBar Event Handlers "

        ''' <summary>
        ''' Temporarily turns off paged filling so that one reload brings every row. The previous
        ''' paging setting is restored afterwards.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim fillByPage As Boolean = userControlDataGridaWorkHours.DataGrid.FillByPage
                userControlDataGridaWorkHours.DataGrid.FillByPage = False
                FillData()
                userControlDataGridaWorkHours.DataGrid.FillByPage = fillByPage
            End If
        End Sub

        ''' <summary>
        ''' Reloads with the current fill method and filter, and only while the work item is active.
        ''' </summary>
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                FillData()

            End If

        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Passes the filter row, not the current row, so a new record can start from the
                ' parent that the list is filtered by. The row is null when no filter was set.
                m_Controller.Insert(m_FillByRow)
            End If
        End Sub

        ''' <summary>
        ''' InValidState requires both an active work item and a current row, so the command does
        ''' nothing on an empty grid.
        ''' </summary>
        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            If (InValidState()) Then
                m_Controller.Update(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Deletion goes through the controller. The grid refreshes afterwards only if an update
        ''' event arrives or the user refreshes it.
        ''' </summary>
        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If (InValidState()) Then

                m_Controller.Delete(CurrentDataRow)

            End If
        End Sub

        ''' <summary>
        ''' Same guard as Update; the row is handed to the controller's view action.
        ''' </summary>
        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If (InValidState()) Then
                m_Controller.View(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Same guard; the controller receives the current row to copy.
        ''' </summary>
        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If (InValidState()) Then
                m_Controller.Copy(CurrentDataRow)
            End If
        End Sub

        ''' <summary>
        ''' Writes the grid as currently shown to the file the user picks. Cancelling the dialog
        ''' does nothing.
        ''' </summary>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                Using oFD As New SaveFileDialog
                oFD.DefaultExt = "xls"
                oFD.Filter = "Excel file (*.xls)|*.xls"
                If oFD.ShowDialog() = DialogResult.OK Then
                    Using export As New UltraGridExcelExporter()
                    export.Export(userControlDataGridaWorkHours.DataGrid, oFD.FileName)
                    End Using
                    ' Opens the saved file with the shell's associated program.
                    System.Diagnostics.Process.Start(oFD.FileName)
                End If
                End Using

            End If

        End Sub

        ''' <summary>
        ''' The preview dialog is bound to the grid's print document on first use. The check on
        ''' Document keeps later calls from rebinding it.
        ''' </summary>
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)

            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If

            ' The binding above happens even when the work item is inactive; only showing the
            ' preview is gated.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        ''' <summary>
        ''' Stores the current row, which is Nothing when no row is current, and then sets the
        ''' parent form's DialogResult to OK. A modally shown form closes on that, and the host can
        ''' then read SelectedRow.
        ''' </summary>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub
#End Region

#End Region

#Region "  Methods used to responsd to events  "
        ''' <summary>
        ''' Keeps the controller's CurrentRow in step with the grid. A null current row leaves the
        ''' last value in place.
        ''' </summary>
        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Not CurrentDataRow Is Nothing) Then
                m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

        ''' <summary>
        ''' Shared guard for row commands: the work item must be active and a row must be current.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
                Not CurrentDataRow Is Nothing)
        End Function

#End Region

#Region " Current Selected Row from the Grid "
        ''' <summary>
        ''' Maps the grid's current index to a DataRow through the control's DataView. The row
        ''' therefore follows the view's order, not the table's.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' The grid reports -1 when no row is current.
                If userControlDataGridaWorkHours.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing 'No row selected
                Else
                    Return userControlDataGridaWorkHours.DataView.Item(userControlDataGridaWorkHours.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property
#End Region

    End Class

End Namespace
