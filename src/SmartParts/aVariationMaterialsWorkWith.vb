' A list view for aVariationMaterials records, hosted in a CAB WorkItem, that works in one of two
' modes: it either lets the user act on records through the controller, or lets the user pick one
' row in a modal dialog. The host sets WorkWithMode, FillMethod and FillByRow before the control
' loads. Load wires the double-click action for the mode, makes the grid read-only and calls
' FillData. FillData configures and fills the grid, then gives the resulting DataSet to the
' WorkItem. The command handlers and the update-event subscriber either refill the grid or pass
' the current row to the controller, guarded by the WorkItem being Active.
Imports DeKlarit.Win.Helper

Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Resources
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.IO

Namespace SmartParts

	<SmartPartAttribute()> _
    Public Class aVariationMaterialsWorkWith
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView


#Region " Control Variables "
		''' <summary>
		''' Holds the title and description shown by the host. SetSmartPartInfoInformation rewrites
		''' it whenever the mode or the fill row changes, and ShowMessage uses its Description as
		''' the message box caption.
		''' </summary>
		Private smartPartInfo1 As SmartPartInfo
#End Region

#Region " Constructor and Dispose "
		Public Sub New()			
			MyBase.New()
			InitializeComponent()

			' Title and description start out identical and generic until a WorkWithMode or
			' FillByRow setter replaces them with mode-specific text.
			smartPartInfo1 = New SmartPartInfo(String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aVariationMaterialsDescription), _
                                                  String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.aVariationMaterialsDescription))
			' Wraps the single SmartPartInfo so that GetSmartPartInfo can answer CAB's request by
			' type.
			infoProvider = New SmartPartInfoProvider
			infoProvider.Items.Add(smartPartInfo1)

			' Wired here rather than at Load, so row activation keeps the controller's CurrentRow
			' in sync in both modes.
			AddHandler userControlDataGridaVariationMaterials.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
		End Sub
#End Region

#Region " ISmartPartInfoProvider Interface Support "
        'OVERVIEW: This is code that is necessary to make this WinForm library project
        '    work as a SmartPart in a WinClient application.  You can find more information
        '    about SmartParts at http://go.microsoft.com/fwlink/?LinkID=48583

        Private infoProvider As SmartPartInfoProvider

        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
#End Region

        'This property controller will be dependency injected by CAB when building up the view
        Private m_Controller As Controllers.aVariationMaterialsWorkWithController
        ''' <summary>
        ''' CreateNew gives each view its own controller during build-up. Almost every handler
        ''' dereferences m_Controller, so they only work after injection.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As Controllers.aVariationMaterialsWorkWithController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.aVariationMaterialsWorkWithController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' OnBuiltUp runs after injection, which is why m_Controller.WorkItem is available here.
        ''' The service is registered under the ISelectedRowsProviderService interface so other
        ''' WorkItem members can read this grid's selected rows.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            'Add SelectedRowProviderService to WorkItem
            Dim mSelectedRowsProviderService As UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aVariationMaterialsDataSet) = _
            New UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.aVariationMaterialsDataSet)(userControlDataGridaVariationMaterials.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), mSelectedRowsProviderService)
        End Sub

		Private m_WorkWithMode As WorkWithMode
		Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
			Set(ByVal Value As WorkWithMode)
				m_WorkWithMode = Value
				SetSmartPartInfoInformation()
			End Set
		End Property

		''' <summary>
		''' An empty value matches no case in FillData, so the grid uses the plain "Fill" method.
		''' </summary>
		Private m_FillByMethod As String = ""
		Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
			Set(ByVal Value As String)
				m_FillByMethod = Value
			End Set
		End Property

		''' <summary>
		''' Supplies the filter values read by FillFillByJobID, and is passed to the controller on
		''' Insert. It must be set before FillData runs when FillMethod is "FillByJobID".
		''' </summary>
		Private m_FillByRow As DataRow
		Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
			Set(ByVal Value As DataRow)
				m_FillByRow = Value
				SetSmartPartInfoInformation()
			End Set
		End Property

		''' <summary>
		''' Set only by SelectHandler, so it stays Nothing until the user picks a row.
		''' </summary>
		Private m_RowSelected As DataRow
		Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
			Get
				Return m_RowSelected
			End Get
		End Property

		Private Sub SetSmartPartInfoInformation()			
			If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
				' Produces, for example, the Select resource text followed by "
				' aVariationMaterials ", with a trailing space.
				smartPartInfo1.Title = String.Format("{0} aVariationMaterials ", Resources.Select)
			Else
				smartPartInfo1.Title = String.Format("{0} aVariationMaterials ", Resources.Workwith)
			End If
			smartPartInfo1.Description = smartPartInfo1.Title
		End Sub

		Private Sub aVariationMaterialsWorkWith_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load			
			' Handlers are attached once at Load, so WorkWithMode must be set before the control
			' loads. In Select mode a double-click on a row picks the row; otherwise a
			' row double-click opens it for update.
			If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
				AddHandler userControlDataGridaVariationMaterials.DataGrid.DoubleClickRow, AddressOf Select_Click
			Else
				AddHandler userControlDataGridaVariationMaterials.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
			End If
			' Editing, deleting and adding are disabled in the grid, so changes can only go
			' through the controller's commands; filtering and single-column sorting stay
			' available.
			userControlDataGridaVariationMaterials.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
			userControlDataGridaVariationMaterials.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
			userControlDataGridaVariationMaterials.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
			userControlDataGridaVariationMaterials.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
			userControlDataGridaVariationMaterials.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

			' Runs the first fill only after the mode and grid options are in place.
			FillData()			
		End Sub

		''' <summary>
		''' Lets a row double-click in Select mode run exactly the same checks as the Select
		''' command.
		''' </summary>
		Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
			SelectHandler(sender, e)
		End Sub

#Region "Fill Data in Data Grid"
		Public Overridable Sub FillData() Implements IFilteredView.FillData

			Try
				' The match is an exact, case-sensitive string comparison; any other value,
				' including an empty one, falls back to "Fill".
				Select Case m_FillByMethod
				
				Case "FillByJobID"
				FillFillByJobID()

				Case Else
				userControlDataGridaVariationMaterials.FillMethod = "Fill"

				End Select

				' Runs after the fill method and its parameters are set, so the grid uses
				' whichever configuration was chosen above.
				userControlDataGridaVariationMaterials.Fill()

				' The cast must match the mode: a Select-mode view expects a selection-list
				' WorkItem, otherwise a work-with WorkItem. A mismatch raises
				' InvalidCastException, which the Deklarit.Exception catch below does not handle.
				If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
					CType(m_Controller.WorkItem, WorkItems.aVariationMaterialsSelectionListWorkItem).DataSet = userControlDataGridaVariationMaterials.DataView.Table.DataSet
					Else
					CType(m_Controller.WorkItem, WorkItems.aVariationMaterialsWorkWithWorkItem).DataSet = userControlDataGridaVariationMaterials.DataView.Table.DataSet
				End If

			Catch BEx As Deklarit.Exception 			
                ' Only Deklarit exceptions become a message box; any other exception propagates to
                ' the caller.
                ShowMessage(BEx.Message)
			End Try
		End Sub

	Private Sub FillFillByJobID()

		Dim msgError As String = ""
		Me.userControlDataGridaVariationMaterials.FillMethod = "FillByJobID"

		Me.userControlDataGridaVariationMaterials.FillByJobIDJobID = GetValueFromRow("JobID", "JobID")
		' Builds a leading-comma list that is trimmed later, e.g. JobID 42 gives ",42 ", which
		' Substring(1) turns into "42 ".
		msgError &= "," & Me.userControlDataGridaVariationMaterials.FillByJobIDJobID.ToString & " "


		' The control caption is rewritten only when GetDescription returns an empty string for
		' the fill row; otherwise Text is left unchanged.
		If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
			If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' With JobID 42 this concatenates the Select text, "aVariationMaterials ", the For
                ' text, a space and "42 ".
                Me.Text = String.Concat(Resources.Select, "aVariationMaterials ", Resources.For, " ", msgError.Substring(1))
				Else
                Me.Text = String.Concat(Resources.Workwith, "aVariationMaterials ", Resources.For, " ", msgError.Substring(1))
			End If
		End If


	End Sub

	Private Function GetValueFromRow(ByVal fieldSuperTypeName As String, ByVal fieldName As String) As Object
		' Prefers the column named fieldSuperTypeName and falls back to fieldName. Both are
		' "JobID" here, so the lookup is the same either way. If the column is absent, Item
		' throws, and m_FillByRow must not be Nothing.
		If m_FillByRow.Table.Columns.Contains(fieldSuperTypeName) Then
			Return m_FillByRow.Item(fieldSuperTypeName)
		Else
			Return m_FillByRow.Item(fieldName)
		End If
	End Function
#End Region

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
		End Sub

#Region "DoubleClick"
		Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) 
			' Ignores double-clicks while the grid is still loading, so a half-filled grid
			' triggers no action.
			If userControlDataGridaVariationMaterials.DataGrid.GridLoading Then
				Exit Sub
			End If

			' Acts only when both an active row and an active cell exist.
			If Not (userControlDataGridaVariationMaterials.DataGrid.ActiveRow Is Nothing OrElse userControlDataGridaVariationMaterials.DataGrid.ActiveCell Is Nothing) Then				
				DefaultAction()
			End If
		End Sub

		Private Sub DefaultAction()
			'Check if Current Row is Valid and call default Action defined in Business Logic
			If InValidState() Then
				' Mirrors the Update command, so a double-click and the Update command behave
				' identically.
				m_Controller.Update(CurrentDataRow)
			End If
		End Sub
#End Region

		Private Sub DataGrid_SetFocus() 
			If userControlDataGridaVariationMaterials.DataGrid.Rows.Count > 0 AndAlso userControlDataGridaVariationMaterials.DataGrid.Rows(0) IsNot Nothing Then
				userControlDataGridaVariationMaterials.DataGrid.Rows(0).Activate()
			End If
		End Sub

#Region " Event Broker support: subscribers"
		''' <summary>
		''' Any published update to an aVariationMaterials component refills this list.
		''' ThreadOption.UserInterface delivers the event on the UI thread, where the grid can be
		''' touched.
		''' </summary>
		<EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/aVariationMaterials", ThreadOption.UserInterface)> _
		Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
			FillData()
		End Sub
#End Region

#Region " Event Broker support: publishers "

		<LocalCommandHandler("FillAll")> _
		Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
			If m_Controller.WorkItem.Status = WorkItemStatus.Active Then				
				' Turns paging off only for this fill so every row loads, then restores the
				' previous setting so later refreshes page as before.
				Dim fillByPage As Boolean = userControlDataGridaVariationMaterials.DataGrid.FillByPage
				userControlDataGridaVariationMaterials.DataGrid.FillByPage = False
				FillData()
				userControlDataGridaVariationMaterials.DataGrid.FillByPage = fillByPage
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
				' Passes the fill row rather than the current row. It is Nothing when the view was
				' not opened with a fill row.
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
			If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
				Using fd As New SaveFileDialog
				fd.DefaultExt = "xls"
				fd.Filter = "Excel file (*.xls)|*.xls"
				' Nothing is exported if the user cancels the dialog.
				If fd.ShowDialog = DialogResult.OK Then
					Using eexcel As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
					eexcel.Export(userControlDataGridaVariationMaterials.DataGrid, fd.FileName)
					End Using
					' Opens the exported file with the application that the shell associates with
					' .xls files.
					System.Diagnostics.Process.Start(fd.FileName)
				End If
				End Using
			End If
		End Sub

		<LocalCommandHandler("Print")> _
		Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
			' The preview dialog is wired to the grid's print document only once, on the first
			' Print command, even if the WorkItem is inactive.
			If IsNothing(ultraPrintPreviewDialog1.Document) Then
				ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
				ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
				ultraPrintPreviewDialog1.Document.DocumentName = ""
				ultraPrintPreviewDialog1.Text = ""
			End If

			If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
				ultraPrintPreviewDialog1.ShowDialog(Me)
			End If
		End Sub

		<LocalCommandHandler("Select")> _
		Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
			If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
				m_RowSelected = CurrentDataRow
				' Setting DialogResult on the modal parent form closes it with OK, after which the
				' host can read SelectedRow. This needs the control to be hosted in a form.
				Me.ParentForm.DialogResult = DialogResult.OK
			End If
		End Sub
#End Region

		Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
			' Skips activations that map to no data row, so the controller keeps its last row.
			If Not CurrentDataRow Is Nothing Then
				m_Controller.CurrentRow = CurrentDataRow
			End If
		End Sub

		Private Function InValidState() As Boolean			
			' Shared guard for the row commands: the WorkItem must be Active and a current data
			' row must exist.
			Return (m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing)			
		End Function

		Private ReadOnly Property CurrentDataRow() As DataRow			
			Get
				' -1 means the grid has no current row.
				If userControlDataGridaVariationMaterials.DataGrid.CurrentRowIndex = -1 Then
					Return Nothing
                End If

                ' The grid's CurrentRowIndex is used as a position in the DataView, so the two
                ' must share the same row order; Row returns the underlying DataRow behind the
                ' DataRowView.
                Return userControlDataGridaVariationMaterials.DataView(userControlDataGridaVariationMaterials.DataGrid.CurrentRowIndex).Row

            End Get
        End Property
        

    End Class
End Namespace
