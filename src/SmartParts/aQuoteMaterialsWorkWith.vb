' Lists aQuoteMaterials rows in a read-only Infragistics grid, either as a browse screen or as a
' selection list, and passes user commands on to its controller. The hosting code sets
' WorkWithMode, FillMethod and FillByRow before the control loads. The load handler then picks the
' double-click behavior for the mode, locks the grid against edits and calls FillData. FillData
' chooses a fill method by name, loads the grid, and hands the loaded DataSet to the work item
' type that matches the mode. Command handlers act only while the controller's work item is
' Active, and the row-based handlers also need a current row, which is read through CurrentDataRow
' from the grid's DataView.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing

Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services


Namespace SmartParts
  <SmartPart()> _
  Partial Public Class aQuoteMaterialsWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

#Region "Constructor"

    Public Sub New()
      MyBase.new()
      'This call is required by the Windows Form Designer.
      InitializeComponent()
      ' Title and description both start as the generic work-with title.
      ' SetSmartPartInfoInformation overwrites them once WorkWithMode or FillByRow is set.
      smartPartInfo1 = New SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.aQuoteMaterialsDescription), String.Format(Resources.WorkWithTitle, StringResources.aQuoteMaterialsDescription))
      infoProvider = New SmartPartInfoProvider
      infoProvider.Items.Add(Me.smartPartInfo1)
      ' Subscribing here, in the constructor, keeps Controller.CurrentRow in step with the grid's
      ' active row from the start.
      AddHandler userControlDataGridaQuoteMaterials.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate


    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Delegates to infoProvider, whose only item is smartPartInfo1, so hosts see whatever title
    ''' SetSmartPartInfoInformation last wrote.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
      Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    Private m_Controller As Controllers.aQuoteMaterialsWorkWithController

    ''' <summary>
    ''' CreateNew makes ObjectBuilder build a fresh controller for this part when the part is built.
    ''' </summary>
    <CreateNew()> Public Property Controller() As Controllers.aQuoteMaterialsWorkWithController
      Get
        Return m_Controller
      End Get
      Set(ByVal Value As Controllers.aQuoteMaterialsWorkWithController)
        m_Controller = Value
      End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so Controller is already set here. This registers a service
    ''' in the controller's work item that exposes the grid's selected rows under
    ''' ISelectedRowsProviderService.
    ''' </summary>
    <OnBuiltUp()> Public Sub AddSelectedRowProviderService()
      Dim myService As New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aQuoteMaterialsDataSet)(userControlDataGridaQuoteMaterials.DataGrid)
      Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), myService)
    End Sub

#End Region

#Region "Private Members"

    Private m_WorkWithMode As WorkWithMode
    Private smartPartInfo1 As SmartPartInfo
    Private m_RowSelected As DataRow
    ''' <summary>
    ''' An empty or unrecognised name sends FillData to the plain "Fill" branch.
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row that supplies the key for filtered fills. The filtered fill methods read from it
    ''' without a null check, so it must be set whenever FillMethod names one of them.
    ''' </summary>
    Private m_FillByRow As DataRow
    Private infoProvider As SmartPartInfoProvider
#End Region

    ''' <summary>
    ''' The mode must be set before the load handler runs, because that is when the double-click
    ''' handler is chosen. Each set also refreshes the title.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
      Set(ByVal Value As WorkWithMode)
        m_WorkWithMode = Value
        SetSmartPartInfoInformation()
      End Set
    End Property


    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
      Set(ByVal Value As String)
        m_FillByMethod = Value
      End Set
    End Property

    ''' <summary>
    ''' Setting the row also refreshes the title, although the title text itself depends only on the
    ''' mode.
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
      Set(ByVal Value As DataRow)
        m_FillByRow = Value
        SetSmartPartInfoInformation()
      End Set
    End Property


    ''' <summary>
    ''' Written only by SelectHandler, and stays Nothing until a row is chosen there.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
      Get
        Return m_RowSelected
      End Get
    End Property

#Region "Form Event Handlers"
    ''' <summary>
    ''' The title varies only with the mode; for example, Select mode gives Resources.Select
    ''' followed by " aQuoteMaterials ". The description copies the title, and ShowMessage uses it
    ''' as the caption.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        smartPartInfo1.Title = String.Format("{0} aQuoteMaterials ", Resources.Select)
      Else
        smartPartInfo1.Title = String.Format("{0} aQuoteMaterials ", Resources.Workwith)
      End If
      smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub aQuoteMaterialsWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)


      ' In Select mode a double-click takes the row and closes the dialog; otherwise it opens the
      ' row for update through the controller.
      If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
        AddHandler userControlDataGridaQuoteMaterials.DataGrid.DoubleClickRow, AddressOf Me.Select_Click
      Else
        AddHandler userControlDataGridaQuoteMaterials.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
      End If

      ' The grid itself is read-only; all changes go through the controller's Insert, Update and
      ' Delete.
      userControlDataGridaQuoteMaterials.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
      userControlDataGridaQuoteMaterials.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
      userControlDataGridaQuoteMaterials.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
      userControlDataGridaQuoteMaterials.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
      userControlDataGridaQuoteMaterials.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

      FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      SelectHandler(sender, e)
    End Sub

#End Region

#Region "Private MEthods"

    ''' <summary>
    ''' Called from the load handler, from the Refresh and FillAll commands, and from the update
    ''' event subscription.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
      Try

        ' Only these two names select a filtered fill, and any other value loads the unfiltered
        ' "Fill".
        Select Case m_FillByMethod
          Case "FillByJobSectionID"
            Me.FillFillByJobSectionID()
          Case "FillByPartID"
            Me.FillFillByPartID()
          Case Else
            userControlDataGridaQuoteMaterials.FillMethod = "Fill"
        End Select

        ' Fill uses the FillMethod and key properties that the branch above left on the grid
        ' control.
        userControlDataGridaQuoteMaterials.Fill()

        ' The work item is cast to the type that matches the mode. Only Deklarit.Exception is
        ' caught below, so a cast failure here leaves this method.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
          CType(m_Controller.WorkItem, WorkItems.aQuoteMaterialsSelectionListWorkItem).DataSet = userControlDataGridaQuoteMaterials.DataView.Table.DataSet
        Else
          CType(m_Controller.WorkItem, WorkItems.aQuoteMaterialsWorkWithWorkItem).DataSet = userControlDataGridaQuoteMaterials.DataView.Table.DataSet
        End If
      Catch ex As Deklarit.Exception

        ' Data-layer errors are reported in a dialog instead of propagating to the caller.
        ShowMessage(ex.Message)
      End Try
    End Sub

    ''' <summary>
    ''' The key gets a leading comma that Substring(1) later strips; for example, JobSectionID 42
    ''' gives ",42 " and a caption ending in "For 42 ".
    ''' </summary>
    Private Sub FillFillByJobSectionID()
      Dim key As String = ""

      Me.userControlDataGridaQuoteMaterials.FillMethod = "FillByJobSectionID"

      ' CLng raises InvalidCastException if the parent column holds DBNull.
      Me.userControlDataGridaQuoteMaterials.FillByJobSectionIDJobSectionID = CLng(GetValueFromRow("JobSectionID", "JobSectionID"))

      key += "," & Me.userControlDataGridaQuoteMaterials.FillByJobSectionIDJobSectionID.ToString & " "

      ' The caption is replaced only when the parent row has no description of its own.
      If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
          Me.Text = String.Concat(Resources.Select, "aQuoteMaterials ", Resources.For, " ", key.Substring(1))
        Else
          Me.Text = String.Concat(Resources.Workwith, "aQuoteMaterials ", Resources.For, " ", key.Substring(1))
        End If
      End If
    End Sub

    Private Sub FillFillByPartID()
      Dim key As String = ""

      Me.userControlDataGridaQuoteMaterials.FillMethod = "FillByPartID"

      ' Same pattern as the JobSectionID fill, but keyed on the parent row's PartID.
      Me.userControlDataGridaQuoteMaterials.FillByPartIDPartID = CLng(GetValueFromRow("PartID", "PartID"))

      key += "," & Me.userControlDataGridaQuoteMaterials.FillByPartIDPartID.ToString & " "

      If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
          Me.Text = String.Concat(Resources.Select, "aQuoteMaterials ", Resources.For, " ", key.Substring(1))
        Else
          Me.Text = String.Concat(Resources.Workwith, "aQuoteMaterials ", Resources.For, " ", key.Substring(1))
        End If
      End If
    End Sub

    ''' <summary>
    ''' Looks up the supertype column first and falls back to the plain field name. Both callers
    ''' pass the same name for each, and if neither column exists, Item throws ArgumentException.
    ''' </summary>
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

      If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
        Return m_FillByRow.Item(fieldSuperTypeName)
      Else
        Return m_FillByRow.Item(fieldName)
      End If

    End Function


    Private Sub ShowMessage(ByVal msg As String)
      MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "DataGrid Event Handlers"

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
      ' Double-clicks that arrive while the grid is loading are ignored.
      If userControlDataGridaQuoteMaterials.DataGrid.GridLoading Then
        Return
      End If

      ' Both an active row and an active cell must exist before the default action runs.
      If Not userControlDataGridaQuoteMaterials.DataGrid.ActiveRow Is Nothing AndAlso Not userControlDataGridaQuoteMaterials.DataGrid.ActiveCell Is Nothing Then
        DefaultAction()
      End If

    End Sub

    Private Sub DefaultAction()

      If InValidState() Then
        m_Controller.Update(CurrentDataRow)
      End If

    End Sub

    ''' <summary>
    ''' Activates the first row when the grid has any rows.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
      If userControlDataGridaQuoteMaterials.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridaQuoteMaterials.DataGrid.Rows(0) Is Nothing Then
        userControlDataGridaQuoteMaterials.DataGrid.Rows(0).Activate()
      End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread whenever the aQuoteMaterials update topic is published, so changes
    ''' made in other views reload this list.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.EventBroker.EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aQuoteMaterials", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
      FillData()
    End Sub

#End Region

#Region "Command handlers"
    ''' <summary>
    ''' Paging is switched off for this one fill so that the whole result set loads, and the
    ''' previous setting is restored afterwards.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
      If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
        Dim prevPageValue As Boolean = userControlDataGridaQuoteMaterials.DataGrid.FillByPage
        userControlDataGridaQuoteMaterials.DataGrid.FillByPage = False
        Me.FillData()
        userControlDataGridaQuoteMaterials.DataGrid.FillByPage = prevPageValue
      End If
    End Sub
    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
      If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
        FillData()
      End If
    End Sub

    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
      If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
        ' Passes FillByRow to the controller, which is Nothing when the list is unfiltered.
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
      If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
        ' The chosen file is exported and then opened with whatever program the system associates
        ' with .xls files.
        Using dlg As New SaveFileDialog

        dlg.DefaultExt = "xls"
        dlg.Filter = "Excel file (*.xls)|*.xls"

        If dlg.ShowDialog = DialogResult.OK Then
          Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
          exporter.Export(userControlDataGridaQuoteMaterials.DataGrid, dlg.FileName)
          End Using

          Process.Start(dlg.FileName)
        End If
        End Using
      End If

    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
      ' The preview dialog is set up once, on first use, and this setup runs even when the work
      ' item is not Active.
      If IsNothing(ultraPrintPreviewDialog1.Document) Then
        Me.ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
        Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
        ultraPrintPreviewDialog1.Document.DocumentName = ""
        Me.ultraPrintPreviewDialog1.Text = ""
      End If
      If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
        ultraPrintPreviewDialog1.ShowDialog(Me)
      End If
    End Sub

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
      ' Setting the DialogResult of ParentForm closes the modal host, so the control must sit
      ' inside a form. SelectedRow may be Nothing if no row was current.
      If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
        m_RowSelected = CurrentDataRow
        Me.ParentForm.DialogResult = DialogResult.OK
      End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
      ' Controller.CurrentRow keeps its previous value when activation yields no current row.
      If Not CurrentDataRow Is Nothing Then
        Controller.CurrentRow = CurrentDataRow
      End If
    End Sub

#End Region

    ''' <summary>
    ''' Gate for the row-based commands: the work item must be Active and a current row must exist.
    ''' </summary>
    Private Function InValidState() As Boolean
      Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function

    Private ReadOnly Property CurrentDataRow() As DataRow
      Get
        ' An index of -1 means the grid has no current row.
        If userControlDataGridaQuoteMaterials.DataGrid.CurrentRowIndex = -1 Then
          Return Nothing
        End If
        ' Maps the grid index onto the DataView, which relies on the two sharing the same row
        ' order.
        Return userControlDataGridaQuoteMaterials.DataView.Item(userControlDataGridaQuoteMaterials.DataGrid.CurrentRowIndex).Row
      End Get
    End Property


  End Class
End Namespace
