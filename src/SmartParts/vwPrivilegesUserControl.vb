' Shows privilege records in a read-only grid filtered by a single description parameter, as
' either a browse view or a pick-one selection dialog. The framework sets WorkWithMode and
' FillByRow, and injects the controller, before the control loads. When the load handler runs, it
' wires the double-click behaviour for the mode and locks the grid against editing. If LoadDefault
' finds a preset description, it fills the grid straight away. FillData copies the text box into
' the grid's parameter, fills the grid, and hands the resulting DataSet to the controller's work
' item, whose concrete type depends on the mode. Every command handler except RefreshGrid first
' checks that the work item is active. In Select mode, SelectHandler records the current row and
' closes the parent form with OK, so the caller can read the row back through SelectedRow.
Option Explicit On 

Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.NetAdvantage.Services
Imports ValtatiaGeneric

Imports NetAdvantage.WorkItems
Imports NetAdvantage.Controllers

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Shared
Imports System.Diagnostics

Namespace SmartParts
    ''' <summary>
    ''' Work with xPrivileges
    ''' </summary>
    <SmartPart()> _
    Partial Public Class vwPrivilegesUserControl
        Implements ISmartPartInfoProvider, IFilteredView

        ''' <summary>
        ''' Constructor 
        ''' </summary>
        Public Sub New()
            ' InitializeComponent has to run before the rest of the constructor, because the grid
            ' control used by AddHandler below is created there.
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            sSPInfo1 = New SmartPartInfo(Deklarit.Resources.Resources.Providerfor & " " & StringResources.vwPrivilegesDescription, Deklarit.Resources.Resources.WorkWithTitle & " " & StringResources.vwPrivilegesDescription)
            ' The provider holds the same SmartPartInfo instance that SetSmartPartInfoInformation
            ' later retitles, so GetSmartPartInfo always reports the current title.
            infoProv = New SmartPartInfoProvider

            infoProv.Items.Add(sSPInfo1)
            AddHandler userControlDataGridvwPrivileges.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate
            Localize()
        End Sub

        Private Sub Localize()
            Me.label1strDescription.Text = StringResources.vwPrivilegesstrDescriptionParameter
        End Sub

        ''' <param name="smartPartInfoType">Tipo de peticion del smartpart</param>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As ISmartPartInfo Implements ISmartPartInfoProvider.GetSmartPartInfo
            ' Delegates to the provider built in the constructor, which holds sSPInfo1.
            Return infoProv.GetSmartPartInfo(smartPartInfoType)
        End Function

        ''' <summary>
        ''' Definicion del Controller
        ''' </summary>
        <CreateNew()> _
        Public Property Controller() As xPrivilegesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As xPrivilegesController)
                ' Injected by the builder because of the CreateNew attribute; every command
                ' handler dereferences m_Controller.WorkItem, so it must be set before any of them
                ' runs.
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Add selected row service.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            ' Runs after build-up, once m_Controller has been injected, and registers the grid's
            ' selected-rows provider under ISelectedRowsProviderService in the controller's work
            ' item for other components to query.
            Dim selectedRows As New UltraGridSelectedRowsProviderService(Of vwPrivilegesDataSet)(userControlDataGridvwPrivileges.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(ISelectedRowsProviderService), selectedRows)
        End Sub

#Region "Launch input parameters"
        ''' <summary>
        ''' If the Smart Part is in Select, the program have a function of mouse double click that launch the handler Select. 
        ''' </summary>
        Public WriteOnly Property WorkWithMode() As Deklarit.Practices.CompositeUI.WorkWithMode Implements Deklarit.Practices.CompositeUI.IFilteredView.WorkWithMode
            Set(ByVal Value As Deklarit.Practices.CompositeUI.WorkWithMode)
                m_WorkWithMode = Value
                ' Retitles immediately, so the window caption follows the mode as soon as it is
                ' assigned.
                SetSmartPartInfoInformation()
            End Set
        End Property

        Public WriteOnly Property FillMethod() As String Implements Deklarit.Practices.CompositeUI.IFilteredView.FillMethod
            Set(ByVal Value As String)
                m_FillByMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Parameters row of search. 
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                ' LoadDefault reads this row only while the control loads, so it has to be
                ' assigned before then to preset the filter.
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Only for WorkWithMode = Select. 
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements Deklarit.Practices.CompositeUI.IFilteredView.SelectedRow
            Get
                ' Stays Nothing until SelectHandler runs while the work item is active.
                Return m_RowSelected
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Change the tittle of the window. 
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' Gives a title such as "<Select text> xPrivileges " in Select mode or "<Workwith
                ' text> xPrivileges " otherwise.
                sSPInfo1.Title = String.Format("{0} xPrivileges ", Deklarit.Resources.Resources.Select)
            Else
                sSPInfo1.Title = String.Format("{0} xPrivileges ", Deklarit.Resources.Resources.Workwith)
            End If
            ' Copying the title into Description also changes the caption ShowMessage uses for its
            ' message boxes.
            sSPInfo1.Description = sSPInfo1.Title
        End Sub

        ''' <summary>
        ''' Set properties and configuration of dataGrid. 
        ''' </summary>
        Private Sub vwPrivilegesUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' In Find mode only a double click on a row selects the
            ' current row and closes the dialog.
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                AddHandler userControlDataGridvwPrivileges.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                ' In every other mode, double-clicking a row goes to DataGrid_DoubleClickRow
                ' instead.
                AddHandler userControlDataGridvwPrivileges.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            ' The grid is view-only: no delete, update or add-new, but users can still filter
            ' rows, group by columns in the Outlook-style band and sort on several headers.
            userControlDataGridvwPrivileges.DataGrid.DisplayLayout.Override.AllowDelete = DefaultableBoolean.False
            userControlDataGridvwPrivileges.DataGrid.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
            userControlDataGridvwPrivileges.DataGrid.DisplayLayout.Override.AllowAddNew = AllowAddNew.No
            userControlDataGridvwPrivileges.DataGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            userControlDataGridvwPrivileges.DataGrid.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            userControlDataGridvwPrivileges.DataGrid.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
            ' LoadDefault decides whether a preset parameter exists; without one, the grid stays
            ' empty until the user runs Refresh or FillAll.
            LoadDefault()
            If parameterSeted Then
                userControlDataGridvwPrivileges.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub
        ' Indicates if the parameter is setted
        Dim parameterSeted As Boolean

        ''' <summary>
        ''' Load the default values for the smartPart
        ''' </summary>
        Private Sub LoadDefault()
            ' Cleared first, so a FillByRow without a usable description leaves an empty filter
            ' and a visible text box.
            Me.textstrDescription.Text = ""

            If Not m_FillByRow Is Nothing Then
                Dim nameAndcode As String = ""
                ' Applies only when the column exists and is not DBNull; in any other case the
                ' field stays visible for the user to type into.
                If m_FillByRow.Table.Columns.Contains("strDescription") AndAlso m_FillByRow("strDescription") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(Me.textstrDescription, m_FillByRow("strDescription").ToString, m_FillByRow.Table.Columns("strDescription").DataType)
                    parameterSeted = True
                    ' The value comes from the caller, so the input field and its label are
                    ' hidden.
                    Me.textstrDescription.Visible = False
                    Me.label1strDescription.Visible = False
                    ' Each value is added with a leading comma; Substring(1) below drops it. For
                    ' example, "Admin" gives ",Admin ", which becomes "Admin " in the caption.
                    nameAndcode += "," & m_FillByRow("strDescription").ToString & " "
                End If
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select & "vwPrivileges " & Deklarit.Resources.Resources.For & " " & nameAndcode.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith & "vwPrivileges " & Deklarit.Resources.Resources.For & " " & nameAndcode.Substring(1)
                    End If
                End If
            End If
        End Sub


        ''' <summary>
        ''' Controller of Select Button. 
        ''' </summary>
        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Shares one code path between the double-click in Select mode and the Select command.
            Call SelectHandler(sender, e)
        End Sub

        ''' <summary>
        ''' Fill the dataGrid with values from DB. 
        ''' </summary>
        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                ' The filter is whatever the text box holds, whether LoadDefault preset it or the
                ' user typed it.
                Me.userControlDataGridvwPrivileges.ParameterstrDescription = Me.textstrDescription.Text
                userControlDataGridvwPrivileges.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The work item is cast to the selection-list type in Select mode and to the
                    ' work-with type otherwise; if the actual type differs, the cast throws, and
                    ' only Deklarit.Exception is caught below.
                    DirectCast(CType(m_Controller.WorkItem, xPrivilegesSelectionListWorkItem), xPrivilegesSelectionListWorkItem).DataSet = userControlDataGridvwPrivileges.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, vwPrivilegesWorkWithWorkItem).DataSet = Me.userControlDataGridvwPrivileges.DataView.Table.DataSet
                End If
            Catch ex As Deklarit.Exception
                ' Database errors reported as Deklarit.Exception are shown to the user instead of
                ' propagating.
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Message button. 
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            ' The caption is sSPInfo1.Description, which holds either the constructor text or the
            ' mode-based title.
            MessageBox.Show(msg, sSPInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
        ' select all the text in the textBox 
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            ' DirectCast requires the sender to be an UltraNumericEditor and throws for any other
            ' control; selecting all lets typing replace the whole value.
            Dim windowsControl As UltraNumericEditor = DirectCast(sender, UltraNumericEditor)
            windowsControl.SelectAll()
        End Sub

        ''' <summary>
        ''' Returns a one row datatable with the input parameters. 
        ''' </summary>
        ''' <returns>Row with parameters of the search</returns>
        Private Function GetParameterRow() As DataRow
            Dim row As DataRow
            Dim table As DataTable = GetParameterDataTable()
            ' NewRow gives a detached row with the table's schema; the row is never added to the
            ' table.
            row = table.NewRow
            row("strDescription") = Me.textstrDescription.Text
            Return row
        End Function

        ''' <summary>
        ''' Return a datatable with the input parameters 
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim column As DataColumn

            ' The single column is named "strDescription", the same name LoadDefault looks for, so
            ' a row built on this table can be passed back in as FillByRow.
            Dim table As New DataTable("Parameters")

            column = New DataColumn("strDescription", GetType(String))
            table.Columns.Add(column)

            Return table
        End Function
#Region "DataGrid"
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()
        End Sub

        ''' <summary>
        ''' When create the smartPart sets the focus in the dataGrid. 
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            ' Guards against an empty grid before activating the first row.
            If userControlDataGridvwPrivileges.DataGrid.Rows.Count > 0 AndAlso Not userControlDataGridvwPrivileges.DataGrid.Rows(0) Is Nothing Then
                userControlDataGridvwPrivileges.DataGrid.Rows(0).Activate()
            End If
        End Sub
#End Region

#Region "Event Handlers"
        ''' <summary>
        ''' Refills with an event-handler signature and, unlike the command handlers, does not check
        ''' the work item's status first.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

        ''' <summary>
        ''' Handler FillAll. With this button, a user fill the all grid even if it's filled by page.   
        ''' </summary>
        <LocalCommandHandler("FillAll")> _
        Public Sub FillAll(ByVal sender As Object, ByVal e As EventArgs)
            ' Commands are ignored unless the work item is active.
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Saves the paging flag and switches it off so this fill loads every row, then
                ' restores it so later Refresh calls page again.
                Dim fillByPage As Boolean = userControlDataGridvwPrivileges.DataGrid.FillByPage
                userControlDataGridvwPrivileges.DataGrid.FillByPage = False
                FillData()
                userControlDataGridvwPrivileges.DataGrid.FillByPage = fillByPage
            End If
        End Sub

        ''' <summary>
        ''' Handler Refresh. With this button, a user fill the grid with params introduced and by page configured.  
        ''' </summary>
        <LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                FillData()
            End If
        End Sub

#End Region

#Region "Excel"
        ''' <summary>
        ''' Export to excel the datagrid
        ''' </summary>
        <LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Both the dialog and the exporter are disposed by their Using blocks; nothing is
                ' written when the user cancels.
                Using excelFilter As New SaveFileDialog
                excelFilter.DefaultExt = "xls"
                excelFilter.Filter = "Excel file (*.xls)|*.xls"
                If excelFilter.ShowDialog() = DialogResult.OK Then
                    Using ultraExcelExporter As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    ultraExcelExporter.Export(userControlDataGridvwPrivileges.DataGrid, excelFilter.FileName)
                    End Using
                    ' Opens the saved file through the shell, which launches the program
                    ' associated with the .xls extension.
                    Process.Start(excelFilter.FileName)
                End If
                End Using
            End If
        End Sub
#End Region

#Region "Print"
        ''' <summary>
        ''' Handler Print. Preview and Print.   
        ''' </summary>
        <LocalCommandHandler("Print")> _
        Public Sub PrintHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' The first call attaches the grid print document to the preview dialog; later calls
            ' reuse it.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = ultraGridPrintDocument1
                ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                ultraPrintPreviewDialog1.Document.DocumentName = ""
                ultraPrintPreviewDialog1.Text = ""
            End If
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' Shows the preview modally, owned by this control, and only while the work item
                ' is active.
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub
#End Region

#Region "Select"
        ''' <summary>
        ''' Select button.  Only if is WorkWithMode.Find 
        ''' </summary>
        <LocalCommandHandler("Select")> _
        Public Sub SelectHandler(ByVal sender As Object, ByVal e As EventArgs)
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                ' The row is captured before closing, because SelectedRow returns it afterwards;
                ' setting DialogResult on the parent form closes that form when it is shown
                ' modally.
                m_RowSelected = CurrentDataRow
                ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs)
            If CurrentDataRow Is Nothing Then
            Else
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' True only when the work item is active and the grid has a current row.
            Return (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso _
                CurrentDataRow IsNot Nothing)
        End Function

        ''' <summary>
        ''' Returns the current Data row  
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no row is current.
                If userControlDataGridvwPrivileges.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    ' Takes the DataRowView at the grid's current index in the control's DataView
                    ' and returns its underlying DataRow.
                    Return CType(userControlDataGridvwPrivileges.DataView.Item(userControlDataGridvwPrivileges.DataGrid.CurrentRowIndex), DataRowView).Row
                End If
            End Get
        End Property

#End Region

#Region " Private "
        ''' <summary>
        ''' Set through WorkWithMode; it chooses the titles, the double-click handler and the work
        ''' item cast in FillData.
        ''' </summary>
        Private m_WorkWithMode As Deklarit.Practices.CompositeUI.WorkWithMode
        ''' <summary>
        ''' Written only by SelectHandler.
        ''' </summary>
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        ''' <summary>
        ''' Read only by LoadDefault during load.
        ''' </summary>
        Private m_FillByRow As DataRow
        ''' <summary>
        ''' Shared by infoProv, SetSmartPartInfoInformation and ShowMessage.
        ''' </summary>
        Private sSPInfo1 As SmartPartInfo
        Private infoProv As SmartPartInfoProvider
        Private m_Controller As xPrivilegesController
#End Region

    End Class
End Namespace
