' A user control that lists address rows in a grid, either all rows or only those matching one key
' taken from a parent row, and passes the row under the cursor to a controller for each command.
' The host sets WorkWithMode, FillMethod and FillByRow, and the build process injects the
' controller. When Load runs, the grid is made read-only and FillData picks the fill variant by
' name, copies the key out of FillByRow, fills the grid and hands the resulting dataset to the
' controller's work item. Most commands first check that the work item is active and that a
' current row exists. Select mode stores the chosen row and closes the parent form with OK.
Imports NetAdvantage.WorkItems
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Resources
Imports ValtatiaGeneric
Imports Microsoft.Practices.ObjectBuilder

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class xAddressesWorkWith
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider
    Implements IFilteredView

    ''' <summary>
    ''' Decides the title wording, which double-click handler Load attaches, and which work item
    ''' type FillData casts to. It holds the enum's default value until the host sets it.
    ''' </summary>
    Private m_WorkWithMode As WorkWithMode
    ''' <summary>
    ''' Assigned only by SelectHandler and read back through SelectedRow once the dialog closes. It
    ''' stays Nothing if nothing was selected.
    ''' </summary>
    Private m_RowSelected As DataRow

    ' FillBy Method and value
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Parent row that supplies the filter key. It must be set whenever m_FillByMethod names a
    ''' filtered fill, because GetValueFromRow reads from it without a Nothing check. It is also
    ''' passed unchanged to the controller's Insert.
    ''' </summary>
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' Holds smartPartInfo1 so that GetSmartPartInfo can answer the shell's request for title and
    ''' description.
    ''' </summary>
    Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider

    ' Controller for logic
    Private m_Controller As NetAdvantage.Controllers.xAddressesWorkWithController

    ''' <summary>
    ''' InitializeComponent must run first, because the title setup and the AfterRowActivate hookup
    ''' both use designer-created controls. Hooking AfterRowActivate here lets the controller track
    ''' the active row from the first fill onward.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Initialize component
        Me.InitializeComponent()

        ' Initialize smart part title
        smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(String.Format(Resources.WorkWithTitle, StringResources.xAddressesDescription), String.Format(Resources.WorkWithTitle, StringResources.xAddressesDescription))

        infoProvider = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridxAddresses.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
    End Sub

    ''' <summary>
    ''' Delegates to the provider built in the constructor, so the answer reflects smartPartInfo1's
    ''' current title.
    ''' </summary>
    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function


    ''' <summary>
    ''' ObjectBuilder creates a new controller and injects it through this setter while the control
    ''' is built. Nearly every other member dereferences m_Controller, so they all depend on this
    ''' injection.
    ''' </summary>
    <CreateNew()> _
    Public Property Controller() As NetAdvantage.Controllers.xAddressesWorkWithController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xAddressesWorkWithController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs after build-up, once the controller has been injected. It registers a selected-rows
    ''' service over this grid in the controller's work item under the interface type, so other
    ''' parts of that work item can find the grid's selection.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub AddSelectedRowProviderService()
        Dim SelectedRowService As New UltraGridSelectedRowsProviderService(Of xAddressesDataSet)(userControlDataGridxAddresses.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), SelectedRowService)
    End Sub

    ''' <summary>
    ''' Setting the mode immediately rewrites the title. It should be set before Load, because Load
    ''' reads it once to choose the double-click handler.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As WorkWithMode Implements IFilteredView.WorkWithMode
        Set(ByVal Value As WorkWithMode)
            m_WorkWithMode = Value
            SetSmartPartInfoInformation()
        End Set
    End Property
    ''' <summary>
    ''' FillData compares this name against the six filtered variants. Any other value, including
    ''' the initial empty string, falls back to a plain unfiltered "Fill".
    ''' </summary>
    Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
        Set(ByVal Value As String)
            m_FillByMethod = Value
        End Set
    End Property
    Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
        Set(ByVal value As DataRow)
            m_FillByRow = value
            SetSmartPartInfoInformation()
        End Set
    End Property
    Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The title depends only on the mode. For example, Select mode gives "&lt;Select text&gt;
    ''' xAddresses " with a trailing space. The description is copied from the title and also serves
    ''' as the caption in ShowMessage.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xAddresses ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xAddresses ", Resources.Workwith)
        End If
        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    Private Sub xAddressesWorkWith_Load(ByVal sender As Object, ByVal e As EventArgs)
        With userControlDataGridxAddresses.DataGrid
            ' Handlers are attached here, not in the constructor, because WorkWithMode is only set
            ' after construction. Select mode reacts to a double-click on a row; other
            ' modes react only to a row double-click.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler .DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler .DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' The grid refuses edits, deletes and new rows, so changes go only through the
            ' controller commands. Row filtering and single-column header sorting stay available.
            With .DisplayLayout.Override
                .AllowDelete = Infragistics.Win.DefaultableBoolean.False
                .AllowUpdate = Infragistics.Win.DefaultableBoolean.False
                .AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            End With
        End With
        ' Filling comes last, so the handlers and layout are in place before any rows arrive.
        FillData()
    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

    ''' <summary>
    ''' Each filtered case sets the grid's FillMethod and key before the shared Fill call below. In
    ''' Select mode the work item must be an xAddressesSelectionListWorkItem, otherwise an
    ''' xAddressesWorkWithWorkItem. Any other type makes the CType cast throw, and the Catch below
    ''' does not handle that exception.
    ''' </summary>
    Public Overridable Sub FillData() Implements IFilteredView.FillData
        Try
            With userControlDataGridxAddresses
                Select Case m_FillByMethod
                    Case "FillByCompanyID"
                        FillFillByCompanyID()
                    Case "FillByCountryID"
                        FillFillByCountryID()
                    Case "FillBySuburbID"
                        FillFillBySuburbID()
                    Case "FillByStateID"
                        FillFillByStateID()
                    Case "FillByAddressTypeID"
                        FillFillByAddressTypeID()
                    Case "FillByPostcodeID"
                        FillFillByPostcodeID()

                    Case Else
                        .FillMethod = "Fill"
                End Select
                ' This runs for every case, whether filtered or not, using whatever FillMethod and
                ' key were just set.
                .Fill()

                ' Set working dataset for current WorkItem
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xAddressesSelectionListWorkItem).DataSet = .DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xAddressesWorkWithWorkItem).DataSet = .DataView.Table.DataSet
                End If
            End With
        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies CompanyID from the parent row into the grid's filter. The window text is set only
    ''' when FormHelperClass finds no description for the row. For example, key 42 gives actionText
    ''' ",42 ", and Substring(1) drops the leading comma, leaving "42 ". CLng throws if the column
    ''' holds DBNull.
    ''' </summary>
    Private Sub FillFillByCompanyID()
        Dim actionText As String = ""
        With userControlDataGridxAddresses
            .FillMethod = "FillByCompanyID"
            .FillByCompanyIDCompanyID = CLng(GetValueFromRow("CompanyID", "CompanyID"))
            actionText += "," & .FillByCompanyIDCompanyID.ToString & " "

            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as the CompanyID variant, keyed on CountryID.
    ''' </summary>
    Private Sub FillFillByCountryID()
        Dim actionText As String = ""
        With userControlDataGridxAddresses
            .FillMethod = "FillByCountryID"
            .FillByCountryIDCountryID = CLng(GetValueFromRow("CountryID", "CountryID"))
            actionText += "," & .FillByCountryIDCountryID.ToString & " "

            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as the CompanyID variant, keyed on SuburbID.
    ''' </summary>
    Private Sub FillFillBySuburbID()
        Dim actionText As String = ""
        With userControlDataGridxAddresses
            .FillMethod = "FillBySuburbID"
            .FillBySuburbIDSuburbID = CLng(GetValueFromRow("SuburbID", "SuburbID"))
            actionText += "," & .FillBySuburbIDSuburbID.ToString & " "

            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as the CompanyID variant, keyed on StateID.
    ''' </summary>
    Private Sub FillFillByStateID()
        Dim actionText As String = ""
        With userControlDataGridxAddresses
            .FillMethod = "FillByStateID"
            .FillByStateIDStateID = CLng(GetValueFromRow("StateID", "StateID"))
            actionText += "," & .FillByStateIDStateID.ToString & " "

            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as the CompanyID variant, keyed on AddressTypeID.
    ''' </summary>
    Private Sub FillFillByAddressTypeID()
        Dim actionText As String = ""
        With userControlDataGridxAddresses
            .FillMethod = "FillByAddressTypeID"
            .FillByAddressTypeIDAddressTypeID = CLng(GetValueFromRow("AddressTypeID", "AddressTypeID"))
            actionText += "," & .FillByAddressTypeIDAddressTypeID.ToString & " "

            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as the CompanyID variant, keyed on PostcodeID.
    ''' </summary>
    Private Sub FillFillByPostcodeID()
        Dim actionText As String = ""
        With userControlDataGridxAddresses
            .FillMethod = "FillByPostcodeID"
            .FillByPostcodeIDPostcodeID = CLng(GetValueFromRow("PostcodeID", "PostcodeID"))
            actionText += "," & .FillByPostcodeIDPostcodeID.ToString & " "

            If FormHelperClass.GetDescription(m_FillByRow).Length = 0 Then
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    Me.Text = Resources.Select & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                Else
                    Me.Text = Resources.Workwith & "xAddresses " & Resources.For & " " & actionText.Substring(1)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Prefers the column named by fieldSuperTypeName and falls back to fieldName. Every caller
    ''' here passes the same name twice, so both paths read the same column. A row lacking that
    ''' column makes DataRow.Item throw.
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

    ''' <summary>
    ''' Double-clicks are ignored while the grid is loading. They act only when both an active row
    ''' and an active cell exist, so a click on a header or empty area does nothing.
    ''' </summary>
    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        If userControlDataGridxAddresses.DataGrid.GridLoading Then Exit Sub

        If Not (userControlDataGridxAddresses.DataGrid.ActiveRow Is Nothing OrElse _
            userControlDataGridxAddresses.DataGrid.ActiveCell Is Nothing) Then
            ' Manejar solo si hay una fila/cell activas
            DefaultAction()
        End If

    End Sub

    ''' <summary>
    ''' Double-click behaves exactly like the Update command: it opens the current row through the
    ''' controller.
    ''' </summary>
    Private Sub DefaultAction()
        If InValidState() Then
            m_Controller.Update(CurrentDataRow())
        End If
    End Sub

    ''' <summary>
    ''' When the grid has any rows, this activates the first one, which in turn raises
    ''' AfterRowActivate and updates the controller's current row.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        If userControlDataGridxAddresses.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridxAddresses.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridxAddresses.DataGrid.Rows(0).Activate()
        End If
    End Sub

#Region " Event Handlers "

    ''' <summary>
    ''' Refills whenever an xAddresses business component publishes an update, and the event broker
    ''' delivers the call on the UI thread. Unlike the Refresh command, it does not check the work
    ''' item status.
    ''' </summary>
    <EventSubscription("topic://NetAdvantage/BusinessComponentUpdated/xAddresses", Thread:=ThreadOption.UserInterface)> _
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As ComponentEventArgs)
        FillData()
    End Sub

    ''' <summary>
    ''' Turns off paging for a single fill so every row loads. Afterwards it restores the earlier
    ''' paging setting, so later refreshes page as before.
    ''' </summary>
    <LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim FillByPage As Boolean = userControlDataGridxAddresses.DataGrid.FillByPage
            userControlDataGridxAddresses.DataGrid.FillByPage = False
            FillData()
            userControlDataGridxAddresses.DataGrid.FillByPage = FillByPage
        End If
    End Sub

    <LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            FillData()
        End If
    End Sub

    ''' <summary>
    ''' Passes the parent filter row, which is Nothing when the list is unfiltered. Unlike the
    ''' row-based commands, it needs no current grid row.
    ''' </summary>
    <LocalCommandHandler("Insert")> _
    Public Sub InsertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_Controller.Insert(m_FillByRow)
        End If
    End Sub

    <LocalCommandHandler("Update")> _
    Public Sub UpdateHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Update(CurrentDataRow())
        End If
    End Sub

    ''' <summary>
    ''' Hands the current row to the controller for deletion. Nothing is removed locally, because
    ''' the grid itself forbids deletes.
    ''' </summary>
    <LocalCommandHandler("Delete")> _
    Public Sub DeleteHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Delete(CurrentDataRow())
        End If
    End Sub

    <LocalCommandHandler("View")> _
    Public Sub View(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.View(CurrentDataRow())
        End If
    End Sub

    <LocalCommandHandler("Copy")> _
    Public Sub CopyHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Copy(CurrentDataRow())
        End If
    End Sub

    ''' <summary>
    ''' Exports the grid as shown to an .xls file. The file is then opened with the shell's default
    ''' program through Process.Start. Cancelling the dialog skips both steps.
    ''' </summary>
    <LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using dialog As New SaveFileDialog()
            dialog.DefaultExt = "xls"
            dialog.Filter = "Excel file (*.xls)|*.xls"

            If dialog.ShowDialog() = DialogResult.OK Then
                Using exporter As New UltraGridExcelExporter()
                exporter.Export(userControlDataGridxAddresses.DataGrid, dialog.FileName)
                End Using
                System.Diagnostics.Process.Start(dialog.FileName)
            End If
            End Using
        End If

    End Sub

    ''' <summary>
    ''' The first call attaches the grid print document to the preview dialog. This setup happens
    ''' even when the work item is inactive, but the preview is shown only when it is active.
    ''' </summary>
    <LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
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

    ''' <summary>
    ''' Stores the current row, which may be Nothing, and sets the parent form's DialogResult to OK,
    ''' which closes a modally shown form. The control must therefore be hosted inside a form.
    ''' </summary>
    <LocalCommandHandler("Select")> _
    Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Keeps the controller's CurrentRow in step with the grid. When no current row exists, the
    ''' previous value is left in place.
    ''' </summary>
    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
        If CurrentDataRow Is Nothing Then Exit Sub

        m_Controller.CurrentRow = CurrentDataRow
    End Sub

    ''' <summary>
    ''' Guard for the commands that act on a row: the work item must be active and a current row
    ''' must exist.
    ''' </summary>
    Private Function InValidState() As Boolean
        Return ((m_Controller.WorkItem.Status = WorkItemStatus.Active) AndAlso _
            (CurrentDataRow IsNot Nothing))
    End Function

    ''' <summary>
    ''' Maps the grid's current index onto the DataView, so the row follows the view's order. For
    ''' example, index 3 returns DataView.Item(3).Row, the fourth row in the view. An index of -1
    ''' means no current row and returns Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If userControlDataGridxAddresses.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return userControlDataGridxAddresses.DataView.Item(userControlDataGridxAddresses.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

End Class
End Namespace
