' Shows job sections in a grid, either to browse and act on records or to pick one row in a
' selection dialog. The host sets WorkWithMode, FillMethod and FillByRow through IFilteredView
' before Load, because Load uses the mode to wire double-click and then calls FillData. FillData
' chooses the grid's fill method, fills the grid and stores the resulting DataSet on the
' controller's work item, whose type depends on the mode. Toolbar commands and an event
' subscription either refill the grid or pass the current row to the controller, mostly only while
' the work item is Active. AfterRowActivate keeps the controller's CurrentRow in step with the
' grid, and SelectedRow returns the row picked in select mode.
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers

Namespace SmartParts
<SmartPart()> _
Public Class aJobSectionsWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, IFilteredView

    ''' <summary>
    ''' Read by Load, FillData, FillFillByJobID and SetSmartPartInfoInformation.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Assigned only by SelectHandler and stays Nothing until a row is picked.
    ''' </summary>
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' Any value other than "FillByJobID", including this empty default, makes FillData use the
    ''' plain "Fill" method.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Supplies the JobID filter for FillByJobID and is passed to the controller on Insert, so it
    ''' must be set before FillData when FillMethod is "FillByJobID".
    ''' </summary>
    Private m_FillByRow As DataRow

#Region "ISmartPartInfoProvider"

    Private infoProvider As SmartPartInfoProvider
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region "Controller"

    Private m_Controller As NetAdvantage.Controllers.aJobSectionsWorkWithController

    ''' <summary>
    ''' CreateNew makes ObjectBuilder create and inject a fresh controller when the view is built.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.aJobSectionsWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aJobSectionsWorkWithController)
            m_Controller = Value
        End Set
    End Property


    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set; it registers the grid's
    ''' selected-rows provider in the controller's work item, where other components can look it up
    ''' by interface.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowsProviderService As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aJobSectionsDataSet) = New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aJobSectionsDataSet)(userControlDataGridaJobSections.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRowsProviderService)
    End Sub

#End Region

#Region "Constructor and Initialize"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ' Create the SmartPartInfo and add it to the provider
        smartPartInfo1 = New SmartPartInfo( _
        String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aJobSectionsDescription), _
        String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aJobSectionsDescription))
        ' The provider holds the single info object whose title and description
        ' SetSmartPartInfoInformation later overwrites.
        infoProvider = New SmartPartInfoProvider()
        infoProvider.Items.Add(smartPartInfo1)

        'Add event handler DataGrid_AfterRowActivate
        AddHandler userControlDataGridaJobSections.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate

    End Sub

    ''' <summary>
    ''' Refreshes the title at once; Load reads this value only once, so it must be set before the
    ''' control loads.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    ''' <summary>
    ''' Only stored here; the value takes effect on the next FillData call.
    ''' </summary>
    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Refreshes the title, although the title text depends only on the mode.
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
    ''' In Select mode the title becomes the Select resource followed by " aJobSections "; the
    ''' description is copied from it, so message box captions match the title.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aJobSections ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aJobSections ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub aJobSectionsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' In select mode a double-click on a row picks the current row. Otherwise a
        ' row double-click runs the update action. Changing the mode after Load does not swap
        ' these handlers.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridaJobSections.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
        Else
            ' Handle the double click in row mode to exec the default action
            AddHandler userControlDataGridaJobSections.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        ' Makes the grid read-only so that changes go through the controller commands; row
        ' filtering stays enabled.
        userControlDataGridaJobSections.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaJobSections.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridaJobSections.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridaJobSections.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        ' Set the header clickAction to SortSingle.
        userControlDataGridaJobSections.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' Initial load, run after the mode-specific handlers are attached.
        FillData()

    End Sub

    ''' <summary>
    ''' Adapter that lets a row double-click reuse the Select command logic.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub

#End Region

#Region "Default Business Methods"

    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            ' "FillByJobID" sets both the method and its parameter; any other value only resets
            ' the method to "Fill".
            Select Case m_FillByMethod
                Case "FillByJobID"
                    FillFillByJobID()

                Case Else
                    userControlDataGridaJobSections.FillMethod = "Fill"

            End Select

            ' The cast below requires the controller's work item to be the selection list type in
            ' Select mode and the work-with type otherwise.
            userControlDataGridaJobSections.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, aJobSectionsSelectionListWorkItem).DataSet = userControlDataGridaJobSections.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, aJobSectionsWorkWithWorkItem).DataSet = userControlDataGridaJobSections.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

#Region "FillByMethods "

    Private Sub FillFillByJobID()

        ' Collects comma-prefixed filter values so that Substring(1) can drop the leading comma;
        ' JobID 42 gives ",42 " and then "42 " in the caption.
        Dim where As String = ""

        userControlDataGridaJobSections.FillMethod = "FillByJobID"
        userControlDataGridaJobSections.FillByJobIDJobID = CLng(GetValueFromRow("JobID", "JobID"))
        where = where & "," & userControlDataGridaJobSections.FillByJobIDJobID.ToString & " "

        ' The caption is replaced only when the filter row yields an empty description.
        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Text = Deklarit.Resources.Resources.Select & "aJobSections " & Deklarit.Resources.Resources.For & " " & where.Substring(1)
            Else
                Text = Deklarit.Resources.Resources.Workwith & "aJobSections " & Deklarit.Resources.Resources.For & " " & where.Substring(1)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Prefers the column named by the first argument and falls back to the second; here both are
    ''' "JobID", so both branches read the same column.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow(fieldSuperTypeName)
        Else
            Return m_FillByRow(fieldName)
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Ignores double-clicks raised while the grid is still loading.
        If userControlDataGridaJobSections.DataGrid.GridLoading Then Exit Sub

        ' The double-click counts only when the grid has both an active row and an active cell.
        If Not userControlDataGridaJobSections.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridaJobSections.DataGrid.ActiveCell Is Nothing Then
            DefaultAction()
        End If
    End Sub

    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activating row 0 raises AfterRowActivate, which passes that row to the controller.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridaJobSections.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridaJobSections.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridaJobSections.DataGrid.Rows(0).Activate()
        End If
    End Sub

#End Region

#Region "Events Consumer"

    ''' <summary>
    ''' Refills when an update to this business component is published; the UserInterface thread
    ''' option runs FillData on the UI thread that owns the grid.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aJobSections", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

#End Region

#Region "Toolbar Commands"


#Region "Fill All"

    ''' <summary>
    ''' Turns paging off so that every row loads, then restores the previous paging setting.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim FillByPage As Boolean = userControlDataGridaJobSections.DataGrid.FillByPage
            userControlDataGridaJobSections.DataGrid.FillByPage = False
            FillData()
            userControlDataGridaJobSections.DataGrid.FillByPage = FillByPage
        End If
    End Sub

#End Region

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Passes the filter row, which is Nothing when the view was opened without a filter.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub


    ''' <summary>
    ''' Update, Delete, View and Copy all need an Active work item and a current row; otherwise they
    ''' do nothing.
    ''' </summary>
    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow)
        End If
    End Sub

#Region " ExportExcel"
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' After the export, the file is opened with Process.Start, which uses the shell's
            ' association for .xls files.
            Using myFileDialog As New SaveFileDialog()
            myFileDialog.DefaultExt = "xls"
            myFileDialog.Filter = "Excel file (*.xls)|*.xls"

            If (myFileDialog.ShowDialog() = DialogResult.OK) Then
                Using x As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                x.Export(userControlDataGridaJobSections.DataGrid, myFileDialog.FileName)
                End Using

                Process.Start(myFileDialog.FileName)

            End If
            End Using
        End If
    End Sub
#End Region
#Region "Print"

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The preview dialog is bound to the grid print document on the first print only; later
        ' calls reuse that binding.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        ' The binding above happens even when the work item is not Active; only showing the
        ' preview depends on the status.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Setting DialogResult on the parent form closes it when shown modally, after which the host
    ''' reads SelectedRow.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

    ''' <summary>
    ''' When no row is current, the controller keeps its previous CurrentRow.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)

        If Not CurrentDataRow Is Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If

    End Sub

    Private Function InValidState() As Boolean
        Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)
    End Function

    ''' <summary>
    ''' Same rule as in the user grid: -1 gives Nothing, and otherwise the row at that index in the
    ''' view's sort order is returned.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If userControlDataGridaJobSections.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridaJobSections.DataView(userControlDataGridaJobSections.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
End Class
End Namespace
