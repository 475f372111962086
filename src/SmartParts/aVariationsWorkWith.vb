' A WinForms user control lists aVariations records in a grid, either for browsing and managing
' them or for picking one row in a selection dialog. The host sets WorkWithMode, FillMethod and
' FillByRow before the control loads. Load wires the double-click behaviour for the mode, makes
' the grid read-only and calls FillData. FillData chooses a parameterized fill from the method
' name and filter row, then hands the filled DataSet to the controller's work item. Insert,
' Update, Delete, View, Copy and Select act through the controller and check that the work item is
' Active first, and row activation keeps the controller's CurrentRow in step with the grid.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI.WinForms
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Deklarit.Practices.CompositeUI

Imports Deklarit.Practices.CompositeUI.Services
Imports Microsoft.Practices.ObjectBuilder

Imports Deklarit
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Commands

Imports DeklaritHelper.ExceptionManagement

Imports Deklarit.Resources

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid


Imports DeklaritHelper.Win.Printing
Imports System.Drawing.Printing

Imports DeklaritHelper.Win
Imports Infragistics.Win.Printing

Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports NetAdvantage.DataGrids
Imports NetAdvantage.Controllers
Imports NetAdvantage.WinForms
Imports NetAdvantage.WorkItems
Imports System.Data.SqlClient

Namespace SmartParts
''' <summary>
''' The SmartPart attribute lets the composite UI treat this control as a smart part, and
''' IFilteredView is how a host sets the mode and filter and later reads SelectedRow.
''' </summary>
<SmartPart()> Public Class aVariationsWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements IFilteredView
    Implements ISmartPartInfoProvider


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Holds the title and description: SetSmartPartInfoInformation rewrites it, and ShowMessage
    ''' uses its Description as the message box caption.
    ''' </summary>
    Dim smartPartInfo1 As SmartPartInfo
    ''' <summary>
    ''' Wraps smartPartInfo1 so that GetSmartPartInfo can answer requests for it by type.
    ''' </summary>
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    ''' <summary>
    ''' Decides the double-click action, the title text and which work item type FillData casts to
    ''' when it hands over the DataSet.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Only SelectHandler sets it; it stays Nothing until a row is chosen.
    ''' </summary>
    Private m_RowSelected As DataRow

    ''' <summary>
    ''' An empty or unrecognised name makes FillData fall back to the unfiltered "Fill".
    ''' </summary>
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Filter row whose columns supply the FillBy parameters; it must be set whenever a FillBy
    ''' method is named, because GetValueFromRow reads it without a null check.
    ''' </summary>
    Dim m_FillByRow As DataRow

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Title and description both start as the resource work-with title; setting WorkWithMode
        ' or FillByRow later replaces them.
        smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aVariationsDescription), String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aVariationsDescription))
        'Add any initialization after the InitializeComponent() call
        'This sentence allows me to get a smartPartInfo in the runtime
        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)
        ' Subscribed in the constructor, so every row activation updates the controller's
        ' CurrentRow from the first load on.
        AddHandler userControlDataGridaVariations.DataGrid.AfterRowActivate, AddressOf Me.DataGrid_AfterRowActivate
    End Sub

#End Region

    'Implements the GetSmartPartInfo in order to return the required info
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function
    ''' <summary>
    ''' CreateNew makes the object builder create a fresh controller and inject it here while the
    ''' control is built up.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As aVariationsWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aVariationsWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' OnBuiltUp runs after injection, so m_Controller is already set; it registers the grid as the
    ''' work item's ISelectedRowsProviderService so other parts can read the selected rows.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim selectedRowService As New UltraGridSelectedRowsProviderService(Of aVariationsDataSet)(userControlDataGridaVariations.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowService)
    End Sub

    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            ' The title is rebuilt each time the mode is assigned, so a later mode change also
            ' changes the caption.
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property

    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            ' The title depends only on the mode, so this reapplies the same text for the current
            ' mode.
            SetSmartPartInfoInformation()
        End Set
    End Property


    ''' <summary>
    ''' Returns Nothing until SelectHandler has stored a row.
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property
    ''' <summary>
    ''' Produces e.g. the Select resource followed by " aVariations "; Description is copied from
    ''' Title so dialog captions match the title.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} aVariations ", Deklarit.Resources.Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} aVariations ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private Sub aVariationsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' In Selection mode a double-click on a row selects the row. Otherwise a
        ' double-click on a row opens it for update. The handler is chosen once at Load, so
        ' WorkWithMode must be set before the control loads.
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridaVariations.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridaVariations.DataGrid.DoubleClickRow, AddressOf Me.DataGrid_DoubleClickRow
        End If

        ' Direct edits, deletes and adds in the grid are switched off, so changes can only go
        ' through the controller commands.
        userControlDataGridaVariations.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
        userControlDataGridaVariations.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        userControlDataGridaVariations.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
        userControlDataGridaVariations.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        userControlDataGridaVariations.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle

        ' Data loads only after the handlers and grid settings are in place.
        FillData()
    End Sub

    ''' <summary>
    ''' Adapts the grid's DoubleClickRow event to SelectHandler, so a double-click in Select mode
    ''' acts like the Select command.
    ''' </summary>
    Private Sub Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectHandler(sender, e)
    End Sub


    ''' <summary>
    ''' Sets the grid control's FillMethod and parameter, runs Fill, then gives the DataSet to the
    ''' work item. The cast must match the mode: a Select-mode control needs an
    ''' aVariationsSelectionListWorkItem, otherwise CType throws.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try

            Dim fillMeth As String

            fillMeth = m_FillByMethod

            ' The three FillBy names must match exactly; anything else, including the empty
            ' default, loads all rows.
            Select Case fillMeth

                Case ("FillByVariationNumber")
                    FillFillByVariationNumber()
                Case ("FillByChargeTypeID")
                    FillFillByChargeTypeID()
                Case ("FillByJobID")
                    FillFillByJobID()
                Case Else
                    userControlDataGridaVariations.FillMethod = "Fill"

            End Select

            ' Fill runs only after the Select Case has set FillMethod and any parameter, because
            ' it reads them.
            userControlDataGridaVariations.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, aVariationsSelectionListWorkItem).DataSet = userControlDataGridaVariations.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, aVariationsWorkWithWorkItem).DataSet = userControlDataGridaVariations.DataView.Table.DataSet
            End If
        Catch ex As Deklarit.Exception
            ' Only Deklarit.Exception is caught and shown; other exceptions propagate to the
            ' caller.
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies VariationNumber from the filter row into the grid's parameter and, when the row has
    ''' no description, titles the control with it. For 42, descriptionText is ",42 ", Substring(1)
    ''' drops the comma, and Text becomes the Select or Workwith resource, "aVariations ", the For
    ''' resource, then " 42 ".
    ''' </summary>
    Private Sub FillFillByVariationNumber()
        Dim descriptionText As String = ""

        userControlDataGridaVariations.FillMethod = "FillByVariationNumber"
        ' The row value must convert to Integer, or CType throws and FillData does not catch it.
        userControlDataGridaVariations.FillByVariationNumberVariationNumber = CType(GetValueFromRow("VariationNumber", "VariationNumber"), Integer)
        descriptionText &= "," & userControlDataGridaVariations.FillByVariationNumberVariationNumber.ToString() & " "

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aVariations " & Deklarit.Resources.Resources.For & " " & descriptionText.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aVariations " & Deklarit.Resources.Resources.For & " " & descriptionText.Substring(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as FillFillByVariationNumber, using ChargeTypeID converted to Long.
    ''' </summary>
    Private Sub FillFillByChargeTypeID()
        Dim descriptionText As String = ""

        userControlDataGridaVariations.FillMethod = "FillByChargeTypeID"
        userControlDataGridaVariations.FillByChargeTypeIDChargeTypeID = CType(GetValueFromRow("ChargeTypeID", "ChargeTypeID"), Long)
        descriptionText &= "," & userControlDataGridaVariations.FillByChargeTypeIDChargeTypeID.ToString() & " "

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aVariations " & Deklarit.Resources.Resources.For & " " & descriptionText.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aVariations " & Deklarit.Resources.Resources.For & " " & descriptionText.Substring(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as FillFillByVariationNumber, using JobID converted to Long.
    ''' </summary>
    Private Sub FillFillByJobID()
        Dim descriptionText As String = ""

        userControlDataGridaVariations.FillMethod = "FillByJobID"
        userControlDataGridaVariations.FillByJobIDJobID = CType(GetValueFromRow("JobID", "JobID"), Long)
        descriptionText &= "," & userControlDataGridaVariations.FillByJobIDJobID.ToString() & " "

        If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                Me.Text = Deklarit.Resources.Resources.Select & "aVariations " & Deklarit.Resources.Resources.For & " " & descriptionText.Substring(1)
            Else
                Me.Text = Deklarit.Resources.Resources.Workwith & "aVariations " & Deklarit.Resources.Resources.For & " " & descriptionText.Substring(1)
            End If
        End If

    End Sub

    'If the table of the Row has the fieldSuperType column,
    'we retrieve it. Else we retrieve the fieldName value.
    Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object

        ' Every call here passes the same name twice, so both branches read the same column.
        If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
            Return m_FillByRow.Item(fieldSuperTypeName)
        Else
            Return m_FillByRow.Item(fieldName)
        End If

    End Function

    ''' <summary>
    ''' Uses the smart part Description as the caption, so messages carry the current title.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub DataGrid_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        ' Double-clicks that arrive while the grid is still loading are ignored.
        If userControlDataGridaVariations.DataGrid.GridLoading = True Then
            Exit Sub
        End If

        ' A double-click with no active row or no active cell does nothing.
        If (userControlDataGridaVariations.DataGrid.ActiveRow Is Nothing) OrElse (userControlDataGridaVariations.DataGrid.ActiveCell Is Nothing) Then
            Return
        End If
        DefaultAction()
    End Sub

    ''' <summary>
    ''' Same path as the Update command: open the current row for update when the work item is
    ''' Active and a row is current.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub

    ''' <summary>
    ''' Activating the first row raises AfterRowActivate, which then pushes that row to the
    ''' controller.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridaVariations.DataGrid.Rows.Count > 0 AndAlso userControlDataGridaVariations.DataGrid.Rows(0) IsNot Nothing Then
            userControlDataGridaVariations.DataGrid.Rows(0).Activate()
        End If
    End Sub

    ''' <summary>
    ''' The event broker calls this on the UI thread whenever an aVariations business component is
    ''' updated, so the grid reloads with the same fill method and filter.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aVariations", Thread:=ThreadOption.UserInterface)> _
     Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    <LocalCommandHandler("FillAll")> _
     Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Turns off page-by-page filling for one load so all rows come in, then restores the
            ' previous setting.
            Dim FillLayer As Boolean = userControlDataGridaVariations.DataGrid.FillByPage
            userControlDataGridaVariations.DataGrid.FillByPage = False
            FillData()
            userControlDataGridaVariations.DataGrid.FillByPage = FillLayer
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
     Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    <LocalCommandHandler("Insert")> _
     Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Passes the filter row, which may be Nothing, so the controller's insert can use the
            ' current filter context.
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Update(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Delete(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.View(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Copy(Me.CurrentDataRow)
        End If
    End Sub

    <LocalCommandHandler("ExportExcel")> _
     Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Using disposes the dialog whether or not the user confirms.
            Using ObjSaveFile As New SaveFileDialog
            ObjSaveFile.DefaultExt = "xls"
            ObjSaveFile.Filter = "Excel file (*.xls)|*.xls"

            If ObjSaveFile.ShowDialog() = DialogResult.OK Then
                Using excelExporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                excelExporter.Export(Me.userControlDataGridaVariations.DataGrid, ObjSaveFile.FileName)
                End Using
                ' Opens the saved file with the application the system associates with .xls.
                Process.Start(ObjSaveFile.FileName)
            End If
            End Using
        End If
    End Sub

    <LocalCommandHandler("Print")> _
     Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The preview dialog is linked to the grid print document only on the first print; later
        ' prints reuse it.
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If

        ' The document setup above runs in any state, but the preview is shown only when the work
        ' item is Active.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ultraPrintPreviewDialog1.ShowDialog(Me)
        End If
    End Sub

    <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Stores the row before setting DialogResult, because OK closes a modal parent form
            ' and the caller then reads SelectedRow; the control must be hosted in a form.
            m_RowSelected = Me.CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub


    ''' <summary>
    ''' Filled by injection through the Controller property before OnBuiltUp runs.
    ''' </summary>
    Private m_Controller As aVariationsWorkWithController


    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only non-null rows are pushed, so when no row is current the controller keeps its
        ' previous row.
        If CurrentDataRow IsNot Nothing Then
            m_Controller.CurrentRow = CurrentDataRow
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is Active and the grid has a current row; it guards the
    ''' row-based commands.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return ((m_Controller.WorkItem.Status = WorkItemStatus.Active) AndAlso (CurrentDataRow IsNot Nothing))
    End Function

    ''' <summary>
    ''' CurrentRowIndex -1 means no current row. Otherwise the index is applied to the DataView, so
    ''' it follows the view's sort and filter rather than the table's order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridaVariations.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridaVariations.DataView(userControlDataGridaVariations.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
End Class
End Namespace
