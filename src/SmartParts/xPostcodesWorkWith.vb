' Shows xPostcodes rows either to work with or to pick one, depending on the WorkWithMode pushed
' in through IFilteredView. The object builder injects a controller, and once build-up ends a
' selected-rows service for the grid is registered on the controller's work item. WorkWithMode
' must be set before Load, because Load uses it to choose the double-click action and FillData
' uses it to choose the work item type to cast to. Local commands and row double-clicks act on the
' current grid row only while the work item is Active. After each fill the grid's DataSet is
' handed to the work item, and a business-component update event triggers a new fill.
Imports System.Data
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controllers
Imports NetAdvantage.WorkItems
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Services
Imports ValtatiaGeneric


Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class xPostcodesWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

	''' <summary>
	''' Read when loading, filling and titling; changing it after Load does not rewire the
	''' double-click handler.
	''' </summary>
	Private m_WorkWithMode As WorkWithMode
	''' <summary>
	''' Filled only by SelectHandler and exposed through SelectedRow for the caller of a selection
	''' dialog.
	''' </summary>
	Private m_RowSelected As DataRow
	Private m_FillByMethod As String = ""
	''' <summary>
	''' Row this view is filtered by; GetValueFromRow reads it, and Insert passes it on, as Nothing
	''' unless FillByRow was set.
	''' </summary>
	Private m_FillByRow As DataRow
	Dim infoProvider As SmartPartInfoProvider
    Private m_Controller As xPostcodesWorkWithController

#Region "Smartpart information"
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' The first smart part title uses the generic WorkWithTitle format;
    ''' SetSmartPartInfoInformation replaces it once a mode or filter row is assigned.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
		smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo( _
            String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xPostcodesDescription), _
            String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.xPostcodesDescription) _
            )
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        ' Wired here rather than in Load so row activation reaches the controller from the first
        ' fill onward.
        AddHandler userControlDataGridxPostcodes.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub


    ''' <summary>
    ''' The builder creates and injects a new controller, so m_Controller is set before the
    ''' OnBuiltUp method and the command handlers run.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As xPostcodesWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As xPostcodesWorkWithController)
            m_Controller = value
        End Set
    End Property

    ''' <summary>
    ''' Registers, under the ISelectedRowsProviderService key, a service that reads the selected
    ''' rows of the inner grid, so other parts of the work item can get them.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim SelectedRowsProviderSrv As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of xPostcodesDataSet)(Me.userControlDataGridxPostcodes.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), SelectedRowsProviderSrv)
    End Sub

    ''' <summary>
    ''' Setting the mode also rewrites the title right away; Load reads the stored value later, so
    ''' it must arrive before the control loads.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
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

    Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
        Set(ByVal Value As DataRow)
            m_FillByRow = Value
            SetSmartPartInfoInformation()
        End Set
    End Property

    Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
        Get
            Return (m_RowSelected)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Description is copied from Title, so ShowMessage boxes carry the same caption as the part.
    ''' For example, Select mode gives the title "{Select} xPostcodes " with the localized word
    ''' filled in.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
			smartPartInfo1.Title = String.Format("{0} xPostcodes ", Deklarit.Resources.Resources.Select)
        Else
			smartPartInfo1.Title = String.Format("{0} xPostcodes ", Deklarit.Resources.Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' Runs once per load, so the double-click action chosen here stays fixed for the life of the
    ''' control.
    ''' </summary>
    Private Sub xPostcodesWorkWith_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)


		' In Selection mode a double-click on a row selects and closes; otherwise a
		' row double-click opens the row for update.
		If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridxPostcodes.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
			AddHandler userControlDataGridxPostcodes.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

		' The grid is kept read-only for viewing, filtering and single-column sorting; edits go
		' through the controller's Update, Insert and Delete instead.
		With userControlDataGridxPostcodes.DataGrid
			.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
			.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
			.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

			.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
			.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortSingle
		End With


		FillData()
	End Sub

	Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
		SelectHandler(sender, e)
	End Sub

	''' <summary>
	''' Always fills with the plain "Fill" method, then gives the resulting DataSet to the work
	''' item. The cast must match the mode: Select expects xPostcodesSelectionListWorkItem, any
	''' other mode xPostcodesWorkWithWorkItem, or the cast throws InvalidCastException.
	''' </summary>
	Public Overridable Sub FillData() Implements IFilteredView.FillData
		Try
			'el FillMethod seteado por el usuario puede ser modificado por el smartpart. Asi que lo guardo en la mtodo local.
			Dim tmpFillMethod As String = m_FillByMethod
			userControlDataGridxPostcodes.FillMethod = "Fill"
			userControlDataGridxPostcodes.Fill()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, xPostcodesSelectionListWorkItem).DataSet = userControlDataGridxPostcodes.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, xPostcodesWorkWithWorkItem).DataSet = userControlDataGridxPostcodes.DataView.Table.DataSet
            End If

		Catch ex As Deklarit.Exception
			Me.ShowMessage(ex.Message)
		End Try
	End Sub

	''' <summary>
	''' Prefers the super-type column name when the filter row has that column, otherwise reads the
	''' plain field name; m_FillByRow must be set, or the call throws.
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

    ''' <summary>
    ''' Ignores double-clicks while the grid is still loading, and acts only when both an active row
    ''' and an active cell exist.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        If Me.userControlDataGridxPostcodes.DataGrid.GridLoading Then Exit Sub

        If userControlDataGridxPostcodes.DataGrid.ActiveRow IsNot Nothing AndAlso userControlDataGridxPostcodes.DataGrid.ActiveCell IsNot Nothing Then
            DefaultAction()
        End If
    End Sub

    Private Sub DefaultAction()
        If Not InValidState() Then Exit Sub

        m_Controller.Update(CurrentDataRow)
    End Sub

	''' <summary>
	''' Activates the first row when the grid has any rows, so keyboard and row commands have a
	''' target.
	''' </summary>
	Private Sub DataGrid_SetFocus()
		If userControlDataGridxPostcodes.DataGrid.Rows.Count > 0 AndAlso userControlDataGridxPostcodes.DataGrid.Rows(0) IsNot Nothing Then
			userControlDataGridxPostcodes.DataGrid.Rows(0).Activate()
		End If
	End Sub

    ''' <summary>
    ''' Runs on the UI thread whenever an xPostcodes business component reports an update, so the
    ''' list reloads after edits made elsewhere.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xPostcodes", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

    ''' <summary>
    ''' Turns paging off for one fill so every row loads, then restores the earlier FillByPage
    ''' value; an exception that FillData does not catch skips the restore.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Dim FillByPage As Boolean
            FillByPage = Me.userControlDataGridxPostcodes.DataGrid.FillByPage
            Me.userControlDataGridxPostcodes.DataGrid.FillByPage = False
            FillData()
            Me.userControlDataGridxPostcodes.DataGrid.FillByPage = FillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then FillData()
    End Sub

    ''' <summary>
    ''' Unlike the row commands below, Insert needs no current row, only an Active work item.
    ''' </summary>
    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then m_Controller.Insert(m_FillByRow)
    End Sub

    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Exit Sub
        m_Controller.Update(CurrentDataRow)
    End Sub

    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Exit Sub
        m_Controller.Delete(CurrentDataRow)
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Exit Sub
        m_Controller.View(CurrentDataRow)
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Exit Sub
        m_Controller.Copy(CurrentDataRow)
    End Sub

    ''' <summary>
    ''' After the exporter writes the grid to the chosen path, Process.Start opens the file with
    ''' whatever application the shell associates with .xls.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            Using saveFileDialogXLS As New SaveFileDialog()
            saveFileDialogXLS.DefaultExt = "xls"
            saveFileDialogXLS.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialogXLS.ShowDialog() = DialogResult.OK Then
                Using Exporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
                Exporter.Export(userControlDataGridxPostcodes.DataGrid, saveFileDialogXLS.FileName)
                End Using
                System.Diagnostics.Process.Start(saveFileDialogXLS.FileName)
            End If
            End Using
        End If
    End Sub


    ''' <summary>
    ''' The print document is attached on first use only; the preview is shown only while the work
    ''' item is Active, though the setup runs either way.
    ''' </summary>
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
        If IsNothing(ultraPrintPreviewDialog1.Document) Then
            ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
            ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
            ultraPrintPreviewDialog1.Document.DocumentName = ""
            ultraPrintPreviewDialog1.Text = ""
        End If
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then ultraPrintPreviewDialog1.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Stores the current row, which may be Nothing, and sets the parent form's DialogResult to OK,
    ''' which closes a form shown with ShowDialog; the caller then reads SelectedRow. This needs a
    ''' parent form.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Keeps the controller's CurrentRow in step with the grid, and leaves it unchanged when no row
    ''' is current.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If (Me.CurrentDataRow Is Nothing) Then Exit Sub
        m_Controller.CurrentRow = CurrentDataRow
    End Sub

    ''' <summary>
    ''' Returns True only when the work item is Active and a current row exists; every row-based
    ''' command exits when it is False.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
    End Function

    ''' <summary>
    ''' Same mapping as the grid control's own property: -1 gives Nothing, any other index is looked
    ''' up in the sorted and filtered DataView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If userControlDataGridxPostcodes.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridxPostcodes.DataView(userControlDataGridxPostcodes.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class
End Namespace
