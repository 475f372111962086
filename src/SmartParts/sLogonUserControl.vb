' Shows xUsers rows from a logon data set in a grid, filtered by name, password and an active
' flag, for browsing or for picking one row. The host injects the controller and sets WorkWithMode
' and FillByRow, and each of those setters retitles the part. After build-up the control registers
' a selected-rows provider on the controller's work item. On load the grid is made read-only.
' LoadDefault then copies fixed filter values from FillByRow into hidden inputs, and if any were
' copied FillData runs at once. FillData passes the inputs to the grid control, fills it and gives
' the DataSet to the work item; the command handlers act only while that work item is active.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Practices.CompositeUI.NetAdvantage.SmartParts

Namespace SmartParts

    <SmartPart()> _
    Public Class sLogonUserControl
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfoProvider, IFilteredView

        ''' <summary>
        ''' Title and description record for this part and the only item in infoProvider.
        ''' SetSmartPartInfoInformation rewrites it, and ShowMessage uses its Description as the
        ''' message box caption.
        ''' </summary>
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

#Region "Standard functions"

        Public Sub New()
            MyBase.New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.smartPartInfo1 = New Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.sLogonDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.sLogonDescription)
            Me.infoProvider = New SmartPartInfoProvider()
            Me.infoProvider.Items.Add(Me.smartPartInfo1)

            AddHandler userControlDataGridsLogon.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            ' Must come after InitializeComponent, because the labels it sets are created there.
            Localize()
        End Sub

        Private Sub Localize()
            label1strName.Text = StringResources.sLogonstrNameParameter
            label1strPassword.Text = StringResources.sLogonstrPasswordParameter
            label1blnIsActive.Text = StringResources.sLogonblnIsActiveParameter
        End Sub

        ''' <summary>
        ''' Decides the title wording, which double-click handler is attached, and which work item
        ''' type FillData casts the controller's work item to.
        ''' </summary>
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Set only by SelectHandler; the caller reads it through SelectedRow after the parent form
        ''' closes with OK.
        ''' </summary>
        Private m_RowSelected As System.Data.DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Optional row whose non-null strName, strPassword and blnIsActive columns become fixed
        ''' filters in LoadDefault; Nothing means no preset filters.
        ''' </summary>
        Private m_FillByRow As System.Data.DataRow
        Private infoProvider As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        ''' <summary>
        ''' Delegates to the provider, so callers receive smartPartInfo1 when they ask for a
        ''' matching type.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return (Me.infoProvider.GetSmartPartInfo(smartPartInfoType))
        End Function

        Private m_Controller As NetAdvantage.Controllers.xUsersController
        ''' <summary>
        ''' ObjectBuilder creates a fresh controller for this control during build-up instead of
        ''' locating an existing one.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As NetAdvantage.Controllers.xUsersController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xUsersController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs after build-up, so m_Controller is already injected here; other parts of the work
        ''' item can then ask ISelectedRowsProviderService for the rows selected in this grid.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim provider As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.sLogonDataSet)(Me.userControlDataGridsLogon.DataGrid)
            Me.m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), provider)
        End Sub

        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        Public WriteOnly Property FillByRow() As System.Data.DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As System.Data.DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public ReadOnly Property SelectedRow() As System.Data.DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property

        ''' <summary>
        ''' In Select mode the title becomes the Select resource followed by " xUsers "; any other
        ''' mode uses the Workwith resource. The description is copied from the title so dialogs
        ''' share the caption.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()

            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} xUsers ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} xUsers ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        ''' <summary>
        ''' In Select mode a double-click selects the row and closes the dialog; otherwise it goes
        ''' to DataGrid_DoubleClickRow. The grid is then locked against delete, edit and add, but
        ''' filtering, group-by and single-column sorting stay on. LoadDefault must run before the
        ''' parameterSeted test because it is what sets the flag.
        ''' </summary>
        Private Sub sLogonUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridsLogon.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridsLogon.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            userControlDataGridsLogon.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridsLogon.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridsLogon.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridsLogon.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridsLogon.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridsLogon.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            LoadDefault()
            If parameterSeted Then
                ' Paged filling is switched on before the automatic first fill.
                userControlDataGridsLogon.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Becomes True once LoadDefault copies any filter from FillByRow; nothing shown sets it
        ''' back to False.
        ''' </summary>
        Dim parameterSeted As Boolean

        ''' <summary>
        ''' Clears the two text inputs but leaves the checkbox as it is. For each of the three
        ''' columns that exists in FillByRow's table and is not DBNull, FormHelperClass.SetValue
        ''' copies the value into the input, using the column's data type. The input and its label
        ''' are then hidden so the user cannot change a fixed filter, and ",value " is appended to
        ''' the description.
        ''' </summary>
        Private Sub LoadDefault()
            textstrName.Text = ""
            textstrPassword.Text = ""

            If Not m_FillByRow Is Nothing Then
                Dim selectDescription As String = ""

                If m_FillByRow.Table.Columns.Contains("strName") AndAlso Not m_FillByRow.Item("strName") Is System.DBNull.Value Then
                    FormHelperClass.SetValue(textstrName, m_FillByRow.Item("strName").ToString(), m_FillByRow.Table.Columns.Item("strName").DataType)
                    parameterSeted = True
                    textstrName.Visible = False
                    label1strName.Visible = False
                    selectDescription += "," + m_FillByRow.Item("strName").ToString() + " "
                End If

                If m_FillByRow.Table.Columns.Contains("strPassword") AndAlso Not m_FillByRow.Item("strPassword") Is System.DBNull.Value Then
                    FormHelperClass.SetValue(textstrPassword, m_FillByRow.Item("strPassword").ToString(), m_FillByRow.Table.Columns.Item("strPassword").DataType)
                    parameterSeted = True
                    textstrPassword.Visible = False
                    label1strPassword.Visible = False
                    selectDescription += "," + m_FillByRow.Item("strPassword").ToString() + " "
                End If

                If m_FillByRow.Table.Columns.Contains("blnIsActive") AndAlso Not m_FillByRow.Item("blnIsActive") Is System.DBNull.Value Then
                    FormHelperClass.SetValue(checkblnIsActive, m_FillByRow.Item("blnIsActive").ToString(), m_FillByRow.Table.Columns.Item("blnIsActive").DataType)

                    parameterSeted = True
                    checkblnIsActive.Visible = False
                    label1blnIsActive.Visible = False
                    selectDescription += "," + m_FillByRow.Item("blnIsActive").ToString() + " "
                End If

                ' Substring(1) drops the leading comma. For example, strName "ann" and blnIsActive
                ' True give ",ann ,True ", which becomes "ann ,True " after the For resource.
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select + "sLogon " + Deklarit.Resources.Resources.For + " " + selectDescription.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith + "sLogon " + Deklarit.Resources.Resources.For + " " + selectDescription.Substring(1)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Routes a double-click through SelectHandler, so the active-work-item check applies there
        ''' too.
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Reads the current inputs, including hidden ones preset by LoadDefault, then fills the
        ''' grid. The DataSet is handed to the work item type that matches the mode; CType throws if
        ''' the controller's work item is another type. Only Deklarit.Exception is caught and shown,
        ''' so other exceptions reach the caller.
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                userControlDataGridsLogon.ParameterstrName = textstrName.Text
                userControlDataGridsLogon.ParameterstrPassword = textstrPassword.Text
                userControlDataGridsLogon.ParameterblnIsActive = checkblnIsActive.Checked

                userControlDataGridsLogon.Fill()

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.xUsersSelectionListWorkItem).DataSet = userControlDataGridsLogon.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.sLogonWorkWithWorkItem).DataSet = userControlDataGridsLogon.DataView.Table.DataSet
                End If
            Catch dex As Deklarit.Exception
                ShowMessage(dex.Message)
            End Try
        End Sub

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

#End Region

#Region "Events"

        ''' <summary>
        ''' Selects the whole value on entry so typing replaces it; sender must be an
        ''' UltraNumericEditor or CType throws.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim nEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
            nEditor.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a row in the GetParameterDataTable schema from the current inputs; the row is
        ''' never added to its table.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim dt As DataTable = GetParameterDataTable()
            Dim dr As DataRow = dt.NewRow()

            dr("strName") = textstrName.Text
            dr("strPassword") = textstrPassword.Text
            dr("blnIsActive") = checkblnIsActive.Checked
            Return dr
        End Function

        ''' <summary>
        ''' Its column names and types match what LoadDefault looks for in FillByRow, so a row of
        ''' this table can serve as a FillByRow value.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim dt As DataTable = New DataTable("Parameters")
            Dim dc As DataColumn

            dc = New DataColumn("strName", GetType(System.String))
            dt.Columns.Add(dc)
            dc = New DataColumn("strPassword", GetType(System.String))
            dt.Columns.Add(dc)
            dc = New DataColumn("blnIsActive", GetType(System.Boolean))
            dt.Columns.Add(dc)
            Return dt
        End Function

        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)

        End Sub

        Private Sub DefaultAction()

        End Sub

        ''' <summary>
        ''' Activates the first row only when the grid has at least one row.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            ' set focus to the first item
            If Me.userControlDataGridsLogon.DataGrid.Rows.Count > 0 AndAlso Not Me.userControlDataGridsLogon.DataGrid.Rows(0) Is Nothing Then
                Me.userControlDataGridsLogon.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Its signature fits a ComponentEventArgs event; unlike RefreshHandler it refills without
        ''' checking the work item status.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        ''' <summary>
        ''' Turns paging off for one fill so every row is loaded, then restores the previous
        ''' FillByPage value.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' if it is active
                Dim bFillByPage As Boolean = userControlDataGridsLogon.DataGrid.FillByPage
                userControlDataGridsLogon.DataGrid.FillByPage = False
                FillData()
                userControlDataGridsLogon.DataGrid.FillByPage = bFillByPage
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' if it is active
                FillData()
            End If
        End Sub

        ''' <summary>
        ''' Asks for an .xls path, exports the grid as currently shown, then opens the file with the
        ''' program the shell associates with it.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' if it is active
                Using sv As New SaveFileDialog
                sv.DefaultExt = "xls"
                sv.Filter = "Excel file (*.xls)|*.xls"


                If sv.ShowDialog() = DialogResult.OK Then

                    Using ultraGridExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()

                    ultraGridExcelExporter.Export(userControlDataGridsLogon.DataGrid, sv.FileName)
                    End Using


                    System.Diagnostics.Process.Start(sv.FileName)
                End If
                End Using
            End If
        End Sub

        ''' <summary>
        ''' On first use binds the preview dialog to the grid print document and blanks its names;
        ''' this binding happens even when the work item is not active.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Print")> _
         Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' if it is active
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        ''' <summary>
        ''' Stores the current row and sets the parent form's DialogResult to OK, which closes a
        ''' form shown modally. The caller then reads SelectedRow.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' if it is active
                m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.CurrentDataRow Is Nothing Then
            End If
        End Sub

        Private Function InValidState() As Boolean
            Return m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
        End Function

        ''' <summary>
        ''' CurrentRowIndex -1 means there is no current row, so Nothing is returned. Otherwise the
        ''' index is applied to the DataView, so it follows the view's order; an index of 2 returns
        ''' DataView(2).Row, the third row in the view.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If Me.userControlDataGridsLogon.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Return Me.userControlDataGridsLogon.DataView(Me.userControlDataGridsLogon.DataGrid.CurrentRowIndex).Row
            End Get
        End Property

#End Region


    End Class

End Namespace
