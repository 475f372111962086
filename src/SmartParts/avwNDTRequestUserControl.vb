' Shows a read-only, filterable list of NDT request rows in an Infragistics grid hosted as a CAB
' smart part, used either to browse the rows or to pick one. The host sets WorkWithMode and
' FillByRow before the control loads. On load, LoadDefault copies any preset filter values from
' FillByRow into the filter editors and hides them, and if any were applied the grid is filled at
' once. FillData pushes the four filter values into the grid control, fills it, and hands the
' resulting DataSet to the controller's work item, whose type depends on the mode. The Refresh,
' FillAll, ExportExcel and Select handlers act only while that work item is Active, and
' SelectHandler records the current row and closes the parent dialog with OK.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports Deklarit.Win.Helper
Imports Deklarit.Resources
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.Printing
Imports System.Drawing.Printing
Imports System.Globalization

Namespace SmartParts
    <SmartPart()> _
    Public Class avwNDTRequestUserControl
        Implements ISmartPartInfoProvider, IFilteredView

#Region " Private class variables "

        ''' <summary>
        ''' The only info item registered with infoProvider. SetSmartPartInfoInformation rewrites
        ''' its Title and Description, and ShowMessage uses the Description as the message box
        ''' caption.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        Private m_WorkWithMode As WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler and exposed through SelectedRow, so the caller can read the
        ''' chosen row after the dialog closes; it stays Nothing until a selection is made.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Row carrying preset filter values. Only columns named lngWeldID, blnIsComplete,
        ''' blnIsCancelled or lngJobID that exist and are not DBNull are used.
        ''' </summary>
        Private m_FillByRow As DataRow

        Private infoProvider As SmartPartInfoProvider
        Private m_Controller As NetAdvantage.Controllers.aNDTRequestController
        ''' <summary>
        ''' Becomes True in LoadDefault as soon as one preset value is applied, and Load uses it to
        ''' decide whether to fill the grid immediately. Nothing in this class sets it back to
        ''' False.
        ''' </summary>
        Private parameterSeted As Boolean

#End Region

#Region " Constructors / Destructors "

        ''' <summary>Constructor</summary>
        Public Sub New()
            MyBase.New()
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Initial texts built from a resource prefix plus the description; they are replaced
            ' by the mode-specific title once WorkWithMode or FillByRow is set.
            smartPartInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.avwNDTRequestDescription, _
                                                    Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.avwNDTRequestDescription)
            infoProvider = New SmartPartInfoProvider()
            infoProvider.Items.Add(smartPartInfo1)

            ' Attached in the constructor for every mode, whereas the DoubleClickRow handler is
            ' chosen later in Load because it depends on the mode.
            AddHandler userControlDataGridavwNDTRequest.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            Me.Localize()
        End Sub
        ''' <summary>Localize strings.</summary>
        Private Sub Localize()
            Me.label1lngWeldID.Text = StringResources.avwNDTRequestlngWeldIDParameter
            Me.label1blnIsComplete.Text = StringResources.avwNDTRequestblnIsCompleteParameter
            Me.label1blnIsCancelled.Text = StringResources.avwNDTRequestblnIsCancelledParameter
            Me.label1lngJobID.Text = StringResources.avwNDTRequestlngJobIDParameter
        End Sub
#End Region

#Region " ISmartPartInfoProvider interface "
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
#End Region

#Region " Private event handlers "

        ''' <summary>
        ''' ObjectBuilder creates and injects a new controller when the smart part is built; the
        ''' command handlers dereference m_Controller.WorkItem, so they depend on this injection
        ''' having happened.
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As Controllers.aNDTRequestController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aNDTRequestController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller is already set here. It registers a
        ''' provider for the grid's selected rows in the controller's work item, so other components
        ''' can read the selection through ISelectedRowsProviderService.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim provider As UltraGridSelectedRowsProviderService(Of avwNDTRequestDataSet)
            provider = New UltraGridSelectedRowsProviderService(Of avwNDTRequestDataSet)(userControlDataGridavwNDTRequest.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), provider)
        End Sub

        ''' <summary>
        ''' Besides storing the mode, this refreshes the title. It must be set before Load, which
        ''' reads the mode to decide what a row double-click does.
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
        ''' Read only by LoadDefault during Load, so it has to be assigned before the control loads
        ''' to have any effect.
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
        ''' In Select mode the title becomes the Select resource text, a space, "aNDTRequest" and a
        ''' trailing space; every other mode uses the Workwith text instead. The Description is kept
        ''' equal to the Title.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} {1} ", Deklarit.Resources.Resources.Select, "aNDTRequest")
            Else
                smartPartInfo1.Title = String.Format("{0} {1} ", Deklarit.Resources.Resources.Workwith, "aNDTRequest")
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' Steps run in this order: pick the double-click handler, lock the grid against edits
        ''' while allowing filtering, group-by and multi-column sorting, then apply presets, then
        ''' fill only if a preset exists. Otherwise the grid stays empty until a Refresh or FillAll
        ''' command.
        ''' </summary>
        Private Sub avwNDTRequestUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' In Select mode a double-click on a row selects the current row and
            ' closes the dialog.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridavwNDTRequest.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridavwNDTRequest.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If
            Me.userControlDataGridavwNDTRequest.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwNDTRequest.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            Me.userControlDataGridavwNDTRequest.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            Me.userControlDataGridavwNDTRequest.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.userControlDataGridavwNDTRequest.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            Me.userControlDataGridavwNDTRequest.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

            LoadDefault()

            If parameterSeted Then
                ' Presets load the grid page by page; FillAll temporarily turns this off to load
                ' everything.
                userControlDataGridavwNDTRequest.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        Private Sub LoadDefault()
            ' Numeric filters start at "0" so that FillData's Long.Parse always has a number to
            ' read when no preset is given.
            Me.textlngWeldID.Text = "0"
            Me.textlngJobID.Text = "0"


            'Seteo de los controles por parametros
            Dim msg As String
            If Not m_FillByRow Is Nothing Then
                msg = ""

                ' Each preset block follows the same pattern: copy the value into its editor
                ' through FormHelperClass.SetValue using the column's data type, hide the editor
                ' and its label so the preset cannot be changed, and append the value to msg.
                If m_FillByRow.Table.Columns.Contains("lngWeldID") _
                    AndAlso Not m_FillByRow("lngWeldID") Is DBNull.Value Then
                    FormHelperClass.SetValue(Me.textlngWeldID, m_FillByRow("lngWeldID").ToString(), m_FillByRow.Table.Columns("lngWeldID").DataType)
                    parameterSeted = True
                    Me.textlngWeldID.Visible = False
                    Me.label1lngWeldID.Visible = False

                    ' For example, lngWeldID 12 and lngJobID 5 give msg ",12 ,5 ", and
                    ' Substring(1) below removes the leading comma to give "12 ,5 ".
                    msg &= "," & m_FillByRow("lngWeldID").ToString() & " "
                End If
                If m_FillByRow.Table.Columns.Contains("blnIsComplete") _
                    AndAlso Not m_FillByRow("blnIsComplete") Is DBNull.Value Then
                    FormHelperClass.SetValue(Me.checkblnIsComplete, m_FillByRow("blnIsComplete").ToString(), m_FillByRow.Table.Columns("blnIsComplete").DataType)
                    parameterSeted = True
                    Me.checkblnIsComplete.Visible = False
                    Me.label1blnIsComplete.Visible = False

                    msg &= "," & m_FillByRow("blnIsComplete").ToString() & " "
                End If
                If m_FillByRow.Table.Columns.Contains("blnIsCancelled") _
                    AndAlso Not m_FillByRow("blnIsCancelled") Is DBNull.Value Then
                    FormHelperClass.SetValue(Me.checkblnIsCancelled, m_FillByRow("blnIsCancelled").ToString(), m_FillByRow.Table.Columns("blnIsCancelled").DataType)
                    parameterSeted = True
                    Me.checkblnIsCancelled.Visible = False
                    Me.label1blnIsCancelled.Visible = False

                    msg &= "," & m_FillByRow("blnIsCancelled").ToString() & " "
                End If
                If m_FillByRow.Table.Columns.Contains("lngJobID") _
                    AndAlso Not m_FillByRow("lngJobID") Is DBNull.Value Then
                    FormHelperClass.SetValue(Me.textlngJobID, m_FillByRow("lngJobID").ToString(), m_FillByRow.Table.Columns("lngJobID").DataType)
                    parameterSeted = True
                    Me.textlngJobID.Visible = False
                    Me.label1lngJobID.Visible = False

                    msg &= "," & m_FillByRow("lngJobID").ToString() & " "
                End If

                ' Guarded by parameterSeted, so msg has at least one leading comma here and
                ' Substring(1) cannot fail.
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select + "avwNDTRequest " + Deklarit.Resources.Resources.For + " " + msg.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith + "avwNDTRequest " + Deklarit.Resources.Resources.For + " " + msg.Substring(1)
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Editors are read on every call, so edits to the visible filters take effect on the next
        ''' Refresh. The numeric filters are parsed with the current culture. Only
        ''' Deklarit.Exception is caught and shown; any other exception reaches the caller. The work
        ''' item is cast by mode: it must be an aNDTRequestSelectionListWorkItem in Select mode and
        ''' an avwNDTRequestWorkWithWorkItem otherwise, or CType throws InvalidCastException.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                userControlDataGridavwNDTRequest.ParameterlngWeldID = Long.Parse(Me.textlngWeldID.Value.ToString(), CultureInfo.CurrentCulture)
                userControlDataGridavwNDTRequest.ParameterblnIsComplete = Me.checkblnIsComplete.Checked
                userControlDataGridavwNDTRequest.ParameterblnIsCancelled = Me.checkblnIsCancelled.Checked
                userControlDataGridavwNDTRequest.ParameterlngJobID = Long.Parse(Me.textlngJobID.Value.ToString(), CultureInfo.CurrentCulture)

                userControlDataGridavwNDTRequest.Fill()

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, WorkItems.aNDTRequestSelectionListWorkItem).DataSet = userControlDataGridavwNDTRequest.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, WorkItems.avwNDTRequestWorkWithWorkItem).DataSet = userControlDataGridavwNDTRequest.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' The caption is the mode-specific title set by SetSmartPartInfoInformation.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

#End Region

        ''' <summary>
        ''' Selects the whole content when a numeric editor gets focus, so typing replaces the value
        ''' instead of inserting into it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            numericEditor.SelectAll()
        End Sub

#Region " Properties Row "
        ''' <summary>
        ''' Builds a detached row from the current editor values using the GetParameterDataTable
        ''' schema. The row is created with NewRow and never added to the table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dtParameter As DataTable
            dtParameter = GetParameterDataTable()
            Dim drParameter As DataRow = dtParameter.NewRow()
            drParameter("lngWeldID") = Long.Parse(Me.textlngWeldID.Value.ToString(), CultureInfo.CurrentCulture)
            drParameter("blnIsComplete") = Me.checkblnIsComplete.Checked
            drParameter("blnIsCancelled") = Me.checkblnIsCancelled.Checked
            drParameter("lngJobID") = Long.Parse(Me.textlngJobID.Value.ToString(), CultureInfo.CurrentCulture)
            Return drParameter
        End Function

        ''' <summary>
        ''' Shared so a caller can build a FillByRow-compatible row without an instance. Its column
        ''' names match the ones LoadDefault looks up, so a row from this table presets all four
        ''' filters when its values are non-null.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim dtParameter As New DataTable("Parameters")
            Dim dcParameter As DataColumn
            dcParameter = New DataColumn("lngWeldID", GetType(Long))
            dtParameter.Columns.Add(dcParameter)
            dcParameter = New DataColumn("blnIsComplete", GetType(Boolean))
            dtParameter.Columns.Add(dcParameter)
            dcParameter = New DataColumn("blnIsCancelled", GetType(Boolean))
            dtParameter.Columns.Add(dcParameter)
            dcParameter = New DataColumn("lngJobID", GetType(Long))
            dtParameter.Columns.Add(dcParameter)
            Return dtParameter
        End Function

#End Region

#Region " dataGrid event management "

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        ''' <summary>
        ''' Activates the first row when the grid has any rows; with an empty grid nothing happens.
        ''' </summary>
        Private Sub DataGrid_SetFocus()

            If userControlDataGridavwNDTRequest.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridavwNDTRequest.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridavwNDTRequest.DataGrid.Rows(0).Activate()
            End If

        End Sub

        ''' <summary>
        ''' Has the signature of a component event handler; it refills the grid using the current
        ''' filter values.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        <LocalCommandHandler("FillAll")> _
         Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Dim fillByPage As Boolean = userControlDataGridavwNDTRequest.DataGrid.FillByPage
                userControlDataGridavwNDTRequest.DataGrid.FillByPage = False
                FillData()
                userControlDataGridavwNDTRequest.DataGrid.FillByPage = fillByPage
            End If
        End Sub

        <LocalCommandHandler("Refresh")> _
         Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                FillData()
            End If


        End Sub

        <LocalCommandHandler("ExportExcel")> _
         Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Using saveFileDialog1 As New SaveFileDialog()
                saveFileDialog1.DefaultExt = "xls"
                saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"

                If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                    Using excel As New UltraGridExcelExporter()
                    excel.Export(userControlDataGridavwNDTRequest.DataGrid, saveFileDialog1.FileName)
                    End Using
                    System.Diagnostics.Process.Start(saveFileDialog1.FileName)
                End If
                End Using
            End If
        End Sub

        <LocalCommandHandler("Print")> _
         Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            If IsNothing(Me.ultraPrintPreviewDialog1.Document) Then
                Me.ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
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
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                m_RowSelected = CurrentDataRow
                ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If Not CurrentDataRow Is Nothing Then
            End If

        End Sub

        ''' <summary>
        ''' True only when the work item is Active and a current row exists.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = WorkItemStatus.Active _
                    AndAlso Not CurrentDataRow Is Nothing

        End Function

        ''' <summary>
        ''' A CurrentRowIndex of -1 means no current row. Any other value is used as an index into
        ''' the grid control's DataView, and the underlying DataRow at that position is returned.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If userControlDataGridavwNDTRequest.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing

                Else
                    Return userControlDataGridavwNDTRequest.DataView(userControlDataGridavwNDTRequest.DataGrid.CurrentRowIndex).Row

                End If
            End Get

        End Property


#End Region

    End Class
End Namespace
