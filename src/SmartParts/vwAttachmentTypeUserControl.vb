' Lists attachment-type records in a read-only grid, filtered by a description text box and an
' active check box, as a CompositeUI SmartPart. The host sets WorkWithMode and optionally
' FillByRow before the control loads. The load routine then picks the double-click action, locks
' down editing and, when FillByRow supplied filter values, hides those inputs and fills the grid
' at once. FillData pushes the inputs to the grid control, fills it and hands the resulting
' DataSet to the controller's work item, cast to the type that matches the mode. The Refresh,
' FillAll, ExportExcel, Print and Select command handlers act only while that work item is Active.
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.NetAdvantage.DataGrid
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel


Imports System.Resources
Imports Infragistics.Win
Imports Infragistics.Win.Printing


Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports Deklarit.Resources


Namespace SmartParts
<SmartPart()> _
Partial Public Class vwAttachmentTypeUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView





#Region "Class Member Declarations"
  ''' <summary>
  ''' Title and description shown by the host; built in the constructor and retitled by
  ''' SetSmartPartInfoInformation whenever the mode or fill row is set.
  ''' </summary>
  Private smartPartInfo1 As SmartPartInfo
    ''' <summary>
    ''' Drives the double-click choice at load, the title text, LoadDefault's caption and which
    ''' work-item type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Written only by SelectHandler; it stays Nothing until a row is selected.
    ''' </summary>
    Private m_RowSelected As DataRow

    Private m_FillByMethod As String = ""

    ''' <summary>
    ''' Optional reference row; LoadDefault reads its strAttachmentTypeDescription and blnIsActive
    ''' columns when they exist and are not DBNull.
    ''' </summary>
    Private m_FillByRow As DataRow
    ''' <summary>
    ''' Holds smartPartInfo1 by reference, so later title changes are what GetSmartPartInfo returns.
    ''' </summary>
    Private infoProvider As SmartPartInfoProvider
    ''' <summary>
    ''' Injected through the Controller property; most handlers dereference its WorkItem, so it must
    ''' be set before they run.
    ''' </summary>
    Private m_Controller As xAttachmentTypeController
    ''' <summary>
    ''' Variable to determine if parameters ar used to filter
    ''' </summary>
    Private parameterSeted As Boolean

#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()
        ' Must run first: the handler and Localize below use controls that it creates.
        Me.InitializeComponent()
        ' This call is required by the Windows Form Designer.


        smartPartInfo1 = New SmartPartInfo(Resources.Providerfor & " " & StringResources.vwAttachmentTypeDescription, Resources.WorkWithTitle & " " & StringResources.vwAttachmentTypeDescription)


        ' Provide the information of this SmartPart for the UI
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
     
        ' The AfterRowActivate handler is attached once per instance, here rather than at load.
        AddHandler userControlDataGridvwAttachmentType.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
        Localize()
    End Sub

#End Region

  Private Sub Localize()
    Me.label1strAttachmentTypeDescription.Text = StringResources.vwAttachmentTypestrAttachmentTypeDescriptionParameter
    Me.label1blnIsActive.Text = StringResources.vwAttachmentTypeblnIsActiveParameter
  End Sub

#Region "ISmartPartInfoProvider Members"

    ''' <summary>
    ''' Delegates to infoProvider, which returns the item matching the requested info type.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        ' Return this instance information
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

#End Region

#Region "Controller Property and Initialization"
    ''' <summary>
    ''' Controller property to access the controller of this view, created automatically by DI
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As xAttachmentTypeController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As xAttachmentTypeController)
            m_Controller = value
        End Set
    End Property

    ''' <summary>
    ''' Share the selected row through services
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        ' Runs after build-up, when the Controller has been injected, and publishes the grid's
        ' selected rows as a service so other parts of the work item can read them.
        Dim SelectedRowsProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.vwAttachmentTypeDataSet)(Me.userControlDataGridvwAttachmentType.DataGrid)
        Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), SelectedRowsProviderService)

    End Sub
#End Region

#Region " Activation properties "

  ''' <summary>
  ''' Property to set the mode in which the WorkWith will execute (Select mode, Guery mode)
  ''' </summary>
  Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
    Set(ByVal Value As WorkWithMode)
      ' The title is recomputed immediately, so the mode can change after construction.
      m_WorkWithMode = Value
      SetSmartPartInfoInformation()
    End Set
  End Property

  ''' <summary>
  ''' Propery to define the method used to fill the DataGrid
  ''' </summary>
  Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
    Set(ByVal Value As String)
      m_FillByMethod = Value
    End Set
  End Property

    ''' <summary>
    ''' Propery to set the row used as a reference to fill the DataGrid
    ''' </summary>
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

  ''' <summary>
  ''' Propery to get the selected row
  ''' </summary>
  Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
    Get
      Return m_RowSelected
    End Get
  End Property

  Private Sub SetSmartPartInfoInformation()
    ' For example, in Select mode the title becomes the localized Select word followed by "
    ' xAttachmentType ", and the description then copies it, so both always match.
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      Me.smartPartInfo1.Title = String.Format("{0} xAttachmentType ", Deklarit.Resources.Resources.Select)
    Else
      Me.smartPartInfo1.Title = String.Format("{0} xAttachmentType ", Deklarit.Resources.Resources.Workwith)
    End If
    Me.smartPartInfo1.Description = smartPartInfo1.Title
  End Sub
#End Region

#Region " Activation - Load and Fill data "

  Private Sub vwAttachmentTypeUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' The double-click handler is chosen once, at Load, so WorkWithMode must be set before the
    ' control loads. In Select mode, a double-click on a row selects the current row
    ' and closes the parent form.
    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
      AddHandler Me.userControlDataGridvwAttachmentType.DataGrid.DoubleClickRow, AddressOf Select_Click
    Else
      AddHandler Me.userControlDataGridvwAttachmentType.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
    End If
    ' Editing is switched off (no delete, update or add), while filtering, Outlook-style grouping
    ' and single-column sorting stay available.
    Me.userControlDataGridvwAttachmentType.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        Me.userControlDataGridvwAttachmentType.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
    Me.userControlDataGridvwAttachmentType.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
    Me.userControlDataGridvwAttachmentType.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
    Me.userControlDataGridvwAttachmentType.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    Me.userControlDataGridvwAttachmentType.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
    ' LoadDefault is what sets parameterSeted, so it has to run before the check below; without
    ' fill-row values the grid stays empty until Refresh or FillAll.
    LoadDefault()
    If Me.parameterSeted Then
      ' The initial fill is paged; FillAll turns paging off temporarily.
      Me.userControlDataGridvwAttachmentType.DataGrid.FillByPage = True
      'Fill the DataGrid
      FillData()
    End If
  End Sub

#End Region

    ''' <summary>
    ''' For each of the two filter columns that the fill row holds with a non-null value, it copies
    ''' the value into the matching input, hides that input and its label so the fixed filter cannot
    ''' be changed, and appends ",value " to strParameter. The description box is always cleared
    ''' first, but the check box is not reset. Example: description "Invoice" and blnIsActive True
    ''' give ",Invoice ,True ", and Substring(1) drops the leading comma to give "Invoice ,True ".
    ''' </summary>
    Private Sub LoadDefault()
        Me.textstrAttachmentTypeDescription.Text = ""
        If Not Me.m_FillByRow Is Nothing Then
            Dim strParameter As String = ""
            If Me.m_FillByRow.Table.Columns.Contains("strAttachmentTypeDescription") AndAlso Not Me.m_FillByRow("strAttachmentTypeDescription") Is DBNull.Value Then
                FormHelperClass.SetValue(Me.textstrAttachmentTypeDescription, Me.m_FillByRow("strAttachmentTypeDescription").ToString, Me.m_FillByRow.Table.Columns("strAttachmentTypeDescription").DataType)
                Me.parameterSeted = True
                Me.textstrAttachmentTypeDescription.Visible = False
                Me.label1strAttachmentTypeDescription.Visible = False
                strParameter &= "," & Me.m_FillByRow("strAttachmentTypeDescription").ToString & " "
            End If
            If Me.m_FillByRow.Table.Columns.Contains("blnIsActive") AndAlso Not Me.m_FillByRow("blnIsActive") Is DBNull.Value Then
                FormHelperClass.SetValue(Me.checkblnIsActive, Me.m_FillByRow("blnIsActive").ToString, Me.m_FillByRow.Table.Columns("blnIsActive").DataType)
                Me.parameterSeted = True
                Me.checkblnIsActive.Visible = False
                Me.label1blnIsActive.Visible = False
                strParameter &= "," & Me.m_FillByRow("blnIsActive").ToString & " "
            End If
            If Me.parameterSeted Then
                ' Substring(1) cannot fail here, because parameterSeted is only set alongside an
                ' append to strParameter.
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "vwAttachmentType " & Resources.For & " " & strParameter.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "vwAttachmentType " & Resources.For & " " & strParameter.Substring(1)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adapts the grid's double-click signature to the Select command handler, so a double-click in
    ''' Select mode behaves like the Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.SelectHandler(sender, e)
    End Sub

#Region " FillData, Handlers and Validators"
    ''' <summary>
    ''' Fill the data on the DataGrid
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        ' Only Deklarit.Exception is caught and shown; any other exception, including a failed
        ' cast below, reaches the caller.
        Try
            ' Both inputs are always passed, with an empty description as "" and an unchecked box
            ' as False.
            Me.userControlDataGridvwAttachmentType.ParameterstrAttachmentTypeDescription = Me.textstrAttachmentTypeDescription.Text
            Me.userControlDataGridvwAttachmentType.ParameterblnIsActive = Me.checkblnIsActive.Checked
            Me.userControlDataGridvwAttachmentType.Fill()
            ' The work item's runtime type must match the mode:
            ' xAttachmentTypeSelectionListWorkItem in Select mode,
            ' vwAttachmentTypeWorkWithWorkItem otherwise, or CType throws.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(Me.m_Controller.WorkItem, xAttachmentTypeSelectionListWorkItem).DataSet = Me.userControlDataGridvwAttachmentType.DataView.Table.DataSet

            Else
                CType(Me.m_Controller.WorkItem, vwAttachmentTypeWorkWithWorkItem).DataSet = Me.userControlDataGridvwAttachmentType.DataView.Table.DataSet

            End If
        Catch exp As Deklarit.Exception
            ShowMessage(exp.Message)
        End Try
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        ' The caption reuses the SmartPart description, which equals the current title.
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' The sender must be an UltraNumericEditor, or the cast throws; selecting all lets typing
        ' replace the whole value.
        Dim numericedit As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericedit.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a detached row from the current inputs. It uses the same column names LoadDefault
    ''' reads, so the row fits as a FillByRow for another instance.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim parameterRow As DataRow = Nothing
        Dim parameterTable As DataTable = GetParameterDataTable()
        parameterRow = parameterTable.NewRow
        parameterRow("strAttachmentTypeDescription") = Me.textstrAttachmentTypeDescription.Text

        parameterRow("blnIsActive") = Me.checkblnIsActive.Checked
        Return parameterRow
    End Function

    ''' <summary>
    ''' Shared, so callers can build the parameter schema (String description, Boolean active flag)
    ''' without an instance.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim dt As New DataTable("Parameters")
        Dim dc As DataColumn

        dc = New DataColumn("strAttachmentTypeDescription", GetType(String))
        dt.Columns.Add(dc)

        dc = New DataColumn("blnIsActive", GetType(Boolean))
        dt.Columns.Add(dc)

        Return dt
    End Function

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub
    Private Sub DefaultAction()

    End Sub

    Private Sub DataGrid_SetFocus()
        ' Activates the first row only when the grid has rows; an empty grid is left as is.
        If Me.userControlDataGridvwAttachmentType.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridvwAttachmentType.DataGrid.Rows(0) Is Nothing Then
            Me.userControlDataGridvwAttachmentType.DataGrid.Rows(0).Activate()
        End If
    End Sub
    ''' <summary>
    ''' Its signature fits ComponentEventArgs events, so it can be subscribed directly; the
    ''' arguments are ignored and the grid is refilled with the current inputs.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        Me.FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' The paging setting is saved, turned off for one full fill and then restored, so
            ' later Refresh calls page as before.
            Dim savefillbypage As Boolean = Me.userControlDataGridvwAttachmentType.DataGrid.FillByPage
            Me.userControlDataGridvwAttachmentType.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridvwAttachmentType.DataGrid.FillByPage = savefillbypage
        End If
    End Sub
#End Region

#Region " Command Handlers "

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Commands arriving while the work item is not Active are ignored.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' Cancelling the dialog does nothing; on OK the grid is exported as shown, then the
            ' file is opened with whatever application the system associates with .xls.
            Using fd As New SaveFileDialog()
            fd.DefaultExt = "xls"
            fd.Filter = "Excel file (*.xls)|*.xls"
            If fd.ShowDialog() = DialogResult.OK Then
                Using exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                exporter.Export(Me.userControlDataGridvwAttachmentType.DataGrid, fd.FileName)
                End Using
                Process.Start(fd.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The preview dialog is bound to the grid print document on first use; this setup runs
        ' even when the work item is inactive, but the dialog is only shown while it is Active.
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

    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' May store Nothing when the grid has no current row; setting the parent form's
            ' DialogResult to OK is what ends a modal selection dialog.
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.CurrentDataRow Is Nothing Then
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' True only while the work item is Active and the grid has a current row.
        Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) AndAlso Not (CurrentDataRow Is Nothing)
    End Function
#End Region

#Region " Internal Properties "

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no current row; any other index is read from the DataView, so
            ' the grid's row order must match the view's.
            If Me.userControlDataGridvwAttachmentType.DataGrid.CurrentRowIndex = -1 Then Return Nothing

            Return Me.userControlDataGridvwAttachmentType.DataView.Item(Me.userControlDataGridvwAttachmentType.DataGrid.CurrentRowIndex).Row
        End Get
    End Property
#End Region

End Class
End Namespace
