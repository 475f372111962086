' Shows contact rows for one company in a read-only grid, inside a CompositeUI work item that
' supplies the controller and reacts to its commands. The host sets WorkWithMode and FillByRow
' before the control loads. On load, LoadDefault copies intCompanyID from FillByRow into the
' hidden parameter box and raises parameterSeted, which makes the load fill the grid at once.
' FillData parses that box, fills the grid and passes the resulting DataSet to the work item, cast
' to the selection or work-with type according to the mode. Each command handler acts only while
' the work item is Active, and Select records the current row and closes the parent form with OK.
Imports DeKlarit.Win.Helper
Imports System.Windows.Forms
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaGeneric
Imports NetAdvantage.WorkItems
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports System.Globalization
Imports Deklarit.Resources
Imports NetAdvantage.Controllers

Namespace SmartParts

<SmartPart()> Public Class vwcContactsUserControl
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfoProvider, Deklarit.Practices.CompositeUI.IFilteredView

    ''' <summary>
    ''' Set by the host. It picks the title text, what a row double-click does, and which work item
    ''' type FillData casts to.
    ''' </summary>
    Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
    ''' <summary>
    ''' Stays Nothing until SelectHandler runs while the work item is Active, and is read back by
    ''' the host through SelectedRow.
    ''' </summary>
    Private m_RowSelected As DataRow
    Private m_FillByMethod As String = ""
    ''' <summary>
    ''' Row that supplies the filter: when it has a non-null intCompanyID column, that value fixes
    ''' the parameter and triggers a fill on load.
    ''' </summary>
    Private m_FillByRow As DataRow

    ''' <summary>
    ''' The only item in infoProvider. SetSmartPartInfoInformation rewrites its Title and
    ''' Description, and ShowMessage uses the Description as its caption.
    ''' </summary>
    Private smartPartInfo1 As SmartPartInfo
    Private infoProvider As SmartPartInfoProvider

    Private m_Controller As xContactsController
    ''' <summary>
    ''' True only when LoadDefault took intCompanyID from FillByRow. While it is False the load does
    ''' not fill, so the grid starts empty.
    ''' </summary>
    Private parameterSeted As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        smartPartInfo1 = New SmartPartInfo(Resources.Providerfor + " " + StringResources.vwcContactsDescription, Resources.WorkWithTitle + " " + StringResources.vwcContactsDescription)
        infoProvider = New SmartPartInfoProvider
        infoProvider.Items.Add(smartPartInfo1)

        AddHandler userControlDataGridvwcContacts.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

        Localize()
    End Sub


    Private Sub Localize()
        label1intCompanyID.Text = StringResources.vwcContactsintCompanyIDParameter
    End Sub

    Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
        Return Me.infoProvider.GetSmartPartInfo(smartPartInfoType)
    End Function

    ''' <summary>
    ''' The ObjectBuilder CreateNew attribute makes the builder inject a fresh controller into this
    ''' property when the control is built.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As xContactsController
        Get
            Return m_Controller

        End Get
        Set(ByVal Value As xContactsController)
            m_Controller = Value
        End Set
    End Property


    ''' <summary>
    ''' Runs after build-up, so m_Controller has already been injected. It registers a service that
    ''' exposes the grid's selected rows to the rest of the controller's work item.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> Public Sub AddSelectedRowProviderService()
        Dim selectedRowProviderService As New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of vwcContactsDataSet)(userControlDataGridvwcContacts.DataGrid)
        m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), selectedRowProviderService)
    End Sub

    ''' <summary>
    ''' Setting the mode, like setting FillByRow, recomputes the smart part title; setting
    ''' FillMethod does not.
    ''' </summary>
    Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
        Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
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

    Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
        Get
            Return m_RowSelected
        End Get
    End Property

    ''' <summary>
    ''' The title depends only on the mode, e.g. in Select mode it becomes the Select resource
    ''' followed by " xContacts ", and the description copies it.
    ''' </summary>
    Private Sub SetSmartPartInfoInformation()

        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            smartPartInfo1.Title = String.Format("{0} xContacts ", Resources.Select)
        Else
            smartPartInfo1.Title = String.Format("{0} xContacts ", Resources.Workwith)
        End If

        smartPartInfo1.Description = smartPartInfo1.Title
    End Sub

    ''' <summary>
    ''' Double-click either selects the row (Select mode) or goes to the work-with handler.
    ''' LoadDefault must run before FillData, because FillData parses the value LoadDefault writes.
    ''' </summary>
    Private Sub vwcContactsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
            AddHandler userControlDataGridvwcContacts.DataGrid.DoubleClickRow, AddressOf Select_Click
        Else
            AddHandler userControlDataGridvwcContacts.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
        End If

        ' Editing, deleting and adding are all switched off, so the grid only browses; filtering,
        ' group-by and multi-column sorting stay available.
        userControlDataGridvwcContacts.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridvwcContacts.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        userControlDataGridvwcContacts.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

        userControlDataGridvwcContacts.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        userControlDataGridvwcContacts.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
        userControlDataGridvwcContacts.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti

        LoadDefault()
        If parameterSeted Then
            ' A fill triggered on load is paged; FillAll is the path that loads every row.
            userControlDataGridvwcContacts.DataGrid.FillByPage = True
            FillData()
        End If
    End Sub

    Private Sub LoadDefault()
        ' Default "0", so FillData still has a parseable Long when no FillByRow value is supplied.
        textintCompanyID.Text = "0"
        If Not m_FillByRow Is Nothing Then

            Dim whereCondition As String
            whereCondition = ""

            ' Contains guards against a FillByRow from a table without the column, and the DBNull
            ' test keeps a null company from becoming the filter.
            If m_FillByRow.Table.Columns.Contains("intCompanyID") AndAlso m_FillByRow("intCompanyID") IsNot DBNull.Value Then

                FormHelperClass.SetValue(textintCompanyID, m_FillByRow("intCompanyID").ToString, m_FillByRow.Table.Columns("intCompanyID").DataType)
                parameterSeted = True
                ' The parameter comes from the caller, so the box and its label are hidden and the
                ' user cannot change the fixed filter.
                textintCompanyID.Visible = False
                label1intCompanyID.Visible = False
                ' Each value is prefixed with a comma. For intCompanyID 42 this gives ",42 ".
                whereCondition += "," + m_FillByRow("intCompanyID").ToString + " "

            End If

            If parameterSeted Then

                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' Substring(1) drops the leading comma, so ",42 " becomes "42 " in the
                    ' caption.
                    Me.Text = Resources.Select + "vwcContacts " + Resources.For + " " + whereCondition.Substring(1)
                Else
                    Me.Text = Resources.Workwith + "vwcContacts " + Resources.For + " " + whereCondition.Substring(1)
                End If

            End If
        End If

    End Sub

    Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
        SelectHandler(sender, e)
    End Sub

#Region "  Data Retrieval and Display Tasks"

    ''' <summary>
    ''' Pushes the parsed company ID into the grid control before Fill. Only Deklarit.Exception is
    ''' caught and shown to the user; the work item that receives the DataSet must match the current
    ''' mode for the cast to succeed.
    ''' </summary>
    Public Overridable Sub FillData() Implements Deklarit.Practices.CompositeUI.IFilteredView.FillData
        Try

            userControlDataGridvwcContacts.ParameterintCompanyID = Long.Parse(textintCompanyID.Value.ToString(), CultureInfo.CurrentCulture)

            userControlDataGridvwcContacts.Fill()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                CType(m_Controller.WorkItem, xContactsSelectionListWorkItem).DataSet = Me.userControlDataGridvwcContacts.DataView.Table.DataSet
            Else
                CType(m_Controller.WorkItem, vwcContactsWorkWithWorkItem).DataSet = Me.userControlDataGridvwcContacts.DataView.Table.DataSet
            End If

        Catch ex As Deklarit.Exception
            ShowMessage(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Informational box captioned with the current smart part description, i.e. the mode-dependent
    ''' title.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Selecting all text on entry makes typing replace the whole number instead of inserting into
    ''' it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub


    ''' <summary>
    ''' Builds a detached row with the schema from GetParameterDataTable; NewRow does not add it to
    ''' the table. It holds the current company ID parsed with the current culture.
    ''' </summary>
    Private Function GetParameterRow() As DataRow
        Dim oDataTable As DataTable = GetParameterDataTable()

        Dim oRow As DataRow = oDataTable.NewRow()
        oRow("intCompanyID") = Long.Parse(textintCompanyID.Value.ToString(), CultureInfo.CurrentCulture)

        Return oRow
    End Function


    ''' <summary>
    ''' Shared, so callers can get the parameter schema without an instance. It holds a single Long
    ''' column named intCompanyID.
    ''' </summary>
    Public Shared Function GetParameterDataTable() As DataTable
        Dim oDataColumn As DataColumn
        Dim oDataTable As New DataTable("Parameters")

        oDataColumn = New DataColumn("intCompanyID", GetType(Long)) : oDataTable.Columns.Add(oDataColumn)
        Return oDataTable
    End Function


#End Region

#Region "  Default Action Tasks"

    Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
    End Sub

    Private Sub DefaultAction()
    End Sub

#End Region

#Region "  Grid Tasks"

    ''' <summary>
    ''' Activating row 0 gives the grid a current row, which CurrentDataRow and SelectHandler rely
    ''' on.
    ''' </summary>
    Private Sub DataGrid_SetFocus()
        ' Force the DataGrid to Activate the First Row and take Focus
        If userControlDataGridvwcContacts.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridvwcContacts.DataGrid.Rows(0) Is Nothing Then
            userControlDataGridvwcContacts.DataGrid.Rows(0).Activate()
        End If
    End Sub


#End Region

#Region "  Event Handlers"

    ''' <summary>
    ''' Its signature fits a ComponentEventArgs event, so it can be wired to one; it simply refills
    ''' with the current parameter.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
        FillData()
    End Sub

#End Region

#Region "Command Handlers"
    ''' <summary>
    ''' Turns paging off for a single fill so every row loads, then restores the earlier FillByPage
    ''' value so later refreshes page as before.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
    Public Sub FillAll(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Dim fillByPage As Boolean = userControlDataGridvwcContacts.DataGrid.FillByPage
            userControlDataGridvwcContacts.DataGrid.FillByPage = False
            Me.FillData()
            userControlDataGridvwcContacts.DataGrid.FillByPage = fillByPage
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
    Public Sub RefreshHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Me.FillData()
        End If
    End Sub

    ''' <summary>
    ''' Both the dialog and the exporter are disposed by Using. After a successful export,
    ''' Process.Start opens the saved .xls with whatever the shell associates with it.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
    Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            Using saveFileDialog1 As New SaveFileDialog
            saveFileDialog1.DefaultExt = "xls"
            saveFileDialog1.Filter = "Excel file (*.xls)|*.xls"
            If saveFileDialog1.ShowDialog() = DialogResult.OK Then
                Using excelExport As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                excelExport.Export(userControlDataGridvwcContacts.DataGrid, saveFileDialog1.FileName)
                End Using
                System.Diagnostics.Process.Start(saveFileDialog1.FileName)
            End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The preview document is attached on the first print only. The check on Document keeps later
    ''' calls from resetting it, and the preview opens only while the work item is Active.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
    Public Sub PrintHandler(ByVal sender As Object, ByVal e As System.EventArgs)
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
    ''' Also reached by double-click in Select mode through Select_Click. Setting DialogResult to OK
    ''' on a modally shown parent form closes it, and the host then reads SelectedRow.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
Public Sub SelectHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            m_RowSelected = CurrentDataRow
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

#End Region

#Region "  Grid Events Handlers"

    Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CurrentDataRow Is Nothing Then
        End If
    End Sub

#End Region

#Region "  Non Event Related Tasks"

    ' This function is used to Determine if the control is in a Valid State
    Private Function InValidState() As Boolean
        ' True only when the work item is Active and the grid has a current row.
        Return m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso Not CurrentDataRow Is Nothing
    End Function


#End Region

#Region "  Properties"

    ' This property is used to acces the Current Selected Row in the DataSet
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means the grid has no current row. Any other index is looked up in the grid
            ' control's DataView, and the DataRow behind that view row is returned.
            If (userControlDataGridvwcContacts.DataGrid.CurrentRowIndex = -1) Then
                Return Nothing
            Else

                Return userControlDataGridvwcContacts.DataView(userControlDataGridvwcContacts.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region
End Class

End Namespace
