' Shows aJobs rows in a read-only, filterable Infragistics grid as a Composite UI smart part and
' routes row commands to an injected controller. The host sets WorkWithMode, FillMethod and
' FillByRow before the control loads. Load then wires double-click for the mode, locks grid
' editing and calls FillData, which picks a filter from the FillMethod string, fills the grid and
' hands the resulting DataSet to the work item. Row activation pushes the current row to the
' controller, and each command handler first checks that the work item is active. In Select mode,
' choosing a row stores it for SelectedRow and closes the parent form with OK. A subscription to
' the aJobs update topic refills the grid with the same filter.
Imports System.Data
Imports System.Windows.Forms
Imports ValtatiaGeneric
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI.Services
Imports NetAdvantage.WorkItems

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Diagnostics

Imports System.Resources


Namespace SmartParts

    <SmartPart()> _
    Partial Public Class aJobsWorkWith
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider
        Implements IFilteredView


#Region " Variables Declaration "

        ''' <summary>
        ''' In Select mode this changes the title, what double-click does, and which work item type
        ''' FillData casts to.
        ''' </summary>
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Assigned only by SelectHandler, so SelectedRow stays Nothing until a row has been
        ''' chosen.
        ''' </summary>
        Private m_RowSelected As DataRow
        ''' <summary>
        ''' The empty default matches no named case in FillData, so the grid falls back to the
        ''' unfiltered "Fill" method.
        ''' </summary>
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' This parent row supplies the filter key. GetValueFromRow dereferences it, so every named
        ''' FillBy method needs it set. InsertHandler also passes it to the controller.
        ''' </summary>
        Private m_FillByRow As DataRow
        ''' <summary>
        ''' Holds smartPartInfo1, so the title changes made by SetSmartPartInfoInformation are what
        ''' GetSmartPartInfo later returns.
        ''' </summary>
        Private infoProvider As SmartPartInfoProvider
        Private m_Controller As aJobsWorkWithController

#End Region

#Region " Constructor "

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

            'Set SmartPart information.
            smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aJobsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aJobsDescription))

            ' The provider answers the workspace's GetSmartPartInfo requests from the items added
            ' here.
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)

            ' Wired in the constructor rather than in Load, so row activation is tracked
            ' regardless of mode.
            AddHandler userControlDataGridaJobs.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
        End Sub

#End Region


#Region " SmartPart Information "

        ''' <summary>
        ''' Delegates to the provider, which looks up an item matching the requested info type.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo

            Return infoProvider.GetSmartPartInfo(smartPartInfoType)

        End Function

        'Populated with the real SmartPartInfo class
        Private smartPartInfo1 As SmartPartInfo

#End Region


#Region " Public Properties (implements Composite UI Application Block Framework Interfaces) "

#Region " IController "

        ''' <summary>
        ''' CreateNew makes ObjectBuilder create a fresh controller and inject it through this
        ''' setter while the control is built.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As aJobsWorkWithController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal value As aJobsWorkWithController)
                Me.m_Controller = value
            End Set
        End Property

        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller is already set here. It registers a
        ''' grid-backed service under ISelectedRowsProviderService, so other parts of the work item
        ''' can read the grid's selected rows.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim serviceProvider As UltraGridSelectedRowsProviderService(Of aJobsDataSet) = New UltraGridSelectedRowsProviderService(Of aJobsDataSet)(Me.userControlDataGridaJobs.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), serviceProvider)
        End Sub

#End Region


        ''' <summary>
        ''' Retitles immediately. The double-click wiring is only chosen in Load, so setting this
        ''' after Load changes the title but not the double-click behaviour.
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property


        ''' <summary>
        ''' Only stored here; it takes effect on the next FillData.
        ''' </summary>
        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property


        ''' <summary>
        ''' Retitling here gives the same result as the WorkWithMode setter, so the order of the two
        ''' setters does not matter.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Read by the caller after the Select dialog returns OK.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

#End Region

        ''' <summary>
        ''' The title depends only on the mode, not on the filter row. Description mirrors it, so
        ''' the ShowMessage caption matches the title.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aJobs ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aJobs ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub


#Region " Form Handlers "

        Private Sub aJobsWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


            ' In Select mode a double-click picks the row. Otherwise it opens the row for update
            ' through DefaultAction.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In DropDown mode DoubleClickRow is used, so selection takes the row that was
                ' double-clicked.
                AddHandler userControlDataGridaJobs.DataGrid.DoubleClickRow, AddressOf Select_Click

            Else

                AddHandler userControlDataGridaJobs.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow

            End If

            ' Deleting, updating and adding directly in the grid are disabled; changes go through
            ' the controller commands instead.
            Me.userControlDataGridaJobs.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaJobs.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridaJobs.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            Me.userControlDataGridaJobs.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True


            ' Clicking a header sorts by that one column. This reorders the DataView that
            ' CurrentDataRow indexes into.
            Me.userControlDataGridaJobs.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            ' The first fill happens at load, using whatever filter the host set beforehand.
            FillData()
        End Sub

        ''' <summary>
        ''' Lets a double-click in Select mode run exactly the same checks as the Select command.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            SelectHandler(sender, e)
        End Sub


        ''' <summary>
        ''' The case strings must match the host's FillMethod value exactly. For example,
        ''' "FillByStatusID" with a FillByRow whose StatusID is 3 sets the grid to FillByStatusID
        ''' with key 3 and then fills. Only Deklarit.Exception is caught and shown; other exceptions
        ''' propagate to the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                Select Case Me.m_FillByMethod
                    Case "FillByCompanyID"
                        FillFillByCompanyID()
                    Case "FillByMaterialID"
                        FillFillByMaterialID()
                    Case "FillByConstructionCodeID"
                        FillFillByConstructionCodeID()
                    Case "FillByStatusID"
                        FillFillByStatusID()
                    Case Else
                        Me.userControlDataGridaJobs.FillMethod = "Fill"

                End Select
                Me.userControlDataGridaJobs.Fill()

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The cast must match the mode: Select mode expects an
                    ' aJobsSelectionListWorkItem and any other mode an aJobsWorkWithWorkItem. A
                    ' different work item type throws an InvalidCastException, which is not caught
                    ' here.
                    CType(Me.m_Controller.WorkItem, aJobsSelectionListWorkItem).DataSet = Me.userControlDataGridaJobs.DataView.Table.DataSet
                Else
                    CType(Me.m_Controller.WorkItem, aJobsWorkWithWorkItem).DataSet = Me.userControlDataGridaJobs.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Sets the grid filter to the parent's CompanyID. It retitles the control only when
        ''' FormHelperClass.GetDescription returns an empty string for the row. For CompanyID 42,
        ''' description becomes ",42 " and Substring(1) gives "42 ".
        ''' </summary>
        Private Sub FillFillByCompanyID()
            Dim description As String = ""

            Me.userControlDataGridaJobs.FillMethod = "FillByCompanyID"
            ' CType to Long needs a numeric, non-null column value; DBNull here throws before any
            ' fill happens.
            Me.userControlDataGridaJobs.FillByCompanyIDCompanyID = CType(Me.GetValueFromRow("CompanyID", "CompanyID"), Long)
            description = description & "," & Me.userControlDataGridaJobs.FillByCompanyIDCompanyID.ToString & " "
            If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "aJobs " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "aJobs " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                End If

            End If
        End Sub

        ''' <summary>
        ''' Same pattern as the CompanyID filter, keyed on MaterialID.
        ''' </summary>
        Private Sub FillFillByMaterialID()
            Dim description As String = ""

            Me.userControlDataGridaJobs.FillMethod = "FillByMaterialID"
            Me.userControlDataGridaJobs.FillByMaterialIDMaterialID = CType(Me.GetValueFromRow("MaterialID", "MaterialID"), Long)
            description = description & "," & Me.userControlDataGridaJobs.FillByMaterialIDMaterialID.ToString & " "
            If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "aJobs " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "aJobs " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                End If

            End If
        End Sub

        ''' <summary>
        ''' Same pattern as the CompanyID filter, keyed on ConstructionCodeID.
        ''' </summary>
        Private Sub FillFillByConstructionCodeID()
            Dim description As String = ""

            Me.userControlDataGridaJobs.FillMethod = "FillByConstructionCodeID"
            Me.userControlDataGridaJobs.FillByConstructionCodeIDConstructionCodeID = CType(Me.GetValueFromRow("ConstructionCodeID", "ConstructionCodeID"), Long)
            description = description & "," & Me.userControlDataGridaJobs.FillByConstructionCodeIDConstructionCodeID.ToString & " "
            If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "aJobs " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "aJobs " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                End If

            End If
        End Sub

        ''' <summary>
        ''' Same pattern as the CompanyID filter, keyed on StatusID.
        ''' </summary>
        Private Sub FillFillByStatusID()
            Dim description As String = ""

            Me.userControlDataGridaJobs.FillMethod = "FillByStatusID"
            Me.userControlDataGridaJobs.FillByStatusIDStatusID = CType(Me.GetValueFromRow("StatusID", "StatusID"), Long)
            description = description & "," & Me.userControlDataGridaJobs.FillByStatusIDStatusID.ToString & " "
            If FormHelperClass.GetDescription(Me.m_FillByRow).Length = 0 Then
                If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Deklarit.Resources.Resources.Select + "aJobs " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                Else
                    Me.Text = Deklarit.Resources.Resources.Workwith + "aJobs " + Deklarit.Resources.Resources.For + " " + description.Substring(1)
                End If

            End If
        End Sub

        ''' <summary>
        ''' Prefers the first name when the row's table has that column and otherwise indexes by the
        ''' second. Every caller passes the same name twice. If the column is absent, the row
        ''' indexer throws.
        ''' </summary>
        Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

            If Me.m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
                Return Me.m_FillByRow(fieldSuperTypeName)
            Else
                Return Me.m_FillByRow(fieldName)
            End If

        End Function

        Private Sub ShowMessage(ByVal msg As String)
            ' The caption reuses the current title, so errors are labelled with the mode the
            ' control is in.
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Sub

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
            ' Double-clicks are ignored while the grid is loading. Both an active row and an
            ' active cell are required, so only a double-click that lands in a cell acts.
            If userControlDataGridaJobs.DataGrid.GridLoading = True Then
            ElseIf Me.userControlDataGridaJobs.DataGrid.ActiveRow IsNot Nothing AndAlso Me.userControlDataGridaJobs.DataGrid.ActiveCell IsNot Nothing Then
                DefaultAction()
            End If
        End Sub

        ''' <summary>
        ''' Opens the current row for update, but only when InValidState holds.
        ''' </summary>
        Private Sub DefaultAction()
            'we should edit if we can view the component
            If Me.InValidState() Then

                m_Controller.Update(Me.CurrentDataRow)


            End If
        End Sub

        ''' <summary>
        ''' Activates the first row when there is one. Through AfterRowActivate, this also sets the
        ''' controller's CurrentRow.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If Me.userControlDataGridaJobs.DataGrid.Rows.Count > 0 AndAlso Me.userControlDataGridaJobs.DataGrid.Rows(0) IsNot Nothing Then
                Me.userControlDataGridaJobs.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Delivered on the UI thread because FillData touches the grid. The refill keeps the
        ''' current FillMethod and FillByRow filter.
        ''' </summary>
        <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aJobs", Thread:=ThreadOption.UserInterface)> _
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
            FillData()
        End Sub

#End Region

#Region "aJobs Commands"

        ''' <summary>
        ''' FillByPage is switched off only for this fill, so all rows load, and the previous
        ''' setting is then restored.
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim oldFillbyPage As Boolean = Me.userControlDataGridaJobs.DataGrid.FillByPage
                Me.userControlDataGridaJobs.DataGrid.FillByPage = False
                FillData()
                Me.userControlDataGridaJobs.DataGrid.FillByPage = oldFillbyPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)

            ' Refills with the current filter; it is ignored while the work item is not active.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

        <LocalCommandHandler("Insert")> _
        Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Needs no current row. The parent filter row is passed on, which may be Nothing for
            ' an unfiltered list.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.m_Controller.Insert(Me.m_FillByRow)
            End If
        End Sub

        <LocalCommandHandler("Update")> _
        Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Update, Delete, View and Copy all share the InValidState guard: an active work item
            ' and a current grid row.
            If Me.InValidState() Then

                Me.m_Controller.Update(Me.CurrentDataRow)

            End If
        End Sub


        <LocalCommandHandler("Delete")> _
        Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState() Then

                Me.m_Controller.Delete(Me.CurrentDataRow)

            End If
        End Sub

        <LocalCommandHandler("View")> _
        Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState() Then

                Me.m_Controller.View(Me.CurrentDataRow)

            End If
        End Sub

        <LocalCommandHandler("Copy")> _
        Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState() Then

                Me.m_Controller.Copy(Me.CurrentDataRow)

            End If
        End Sub

        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Writes the grid's current contents to the chosen .xls file, then opens that file
            ' with the shell's default handler for it.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then

                Using saveFileDialog1 As New SaveFileDialog

                saveFileDialog1.DefaultExt = "xls"
                saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

                If saveFileDialog1.ShowDialog() = DialogResult.OK Then

                    ' Export the grid to the chosen file.
                    '
                    Using excelExporter As New UltraGridExcelExporter()
                    excelExporter.Export(userControlDataGridaJobs.DataGrid, saveFileDialog1.FileName)
                    End Using

                    ' Start Excel and load the export file.
                    '
                    Process.Start(saveFileDialog1.FileName)
                End If
                End Using
            End If

        End Sub


        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The preview dialog is wired to the grid print document only on first use; later
            ' calls reuse it. This setup runs even when the work item is inactive, but the dialog
            ' is shown only when it is active.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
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
            ' Setting DialogResult on the parent form closes it when it was shown modally. This
            ' requires the control to be hosted on a form.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            ' Keeps the controller's CurrentRow in step with the grid. When there is no current
            ' row, the previous value stays.
            If CurrentDataRow IsNot Nothing Then
                Me.m_Controller.CurrentRow = CurrentDataRow
            End If
        End Sub

#End Region

#Region " Private Methods "

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' -1 means the grid has no current row. Any other index is a position in the
                ' DataView, which follows the grid's sort and filter order.
                If Me.userControlDataGridaJobs.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.userControlDataGridaJobs.DataView(Me.userControlDataGridaJobs.DataGrid.CurrentRowIndex).Row
                End If
            End Get

        End Property

        Private Function InValidState() As Boolean
            ' True only when the work item is active and the grid has a current row; every
            ' row-level command relies on this.
            Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

#End Region

    End Class

End Namespace
