' A Windows Forms smart part that lists job-section rows in a read-only grid filtered by one job
' ID, acting either as a browse view or as a selection list. The host sets WorkWithMode and
' FillByRow first. avwJobSectionsUserControl_Load then copies the job ID from FillByRow into a
' hidden text box and, when one was found, FillData fills the grid and hands the resulting DataSet
' to the controller's work item. The fill-all, refresh, Excel export, print and select commands
' act only while that work item is Active. Select stores the current row in SelectedRow and closes
' the parent form with OK.
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports NetAdvantage.Controllers
Imports DeKlarit.Win.Helper
Imports Deklarit.Resources

Namespace SmartParts

    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class avwJobSectionsUserControl
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider
        Implements IFilteredView

#Region "Constructors"
        ''' <summary>
        ''' Builds the smart part info from localized resource strings and registers it with the
        ''' provider that GetSmartPartInfo asks. It also hooks row activation and localizes the
        ''' parameter label.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            InitializeComponent()
            '
            ' smartPartInfo1
            '
            smartPartInfo1 = New Global.Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo(Deklarit.Resources.Resources.Providerfor + " " + StringResources.avwJobSectionsDescription, Deklarit.Resources.Resources.WorkWithTitle + " " + StringResources.avwJobSectionsDescription)
            '
            ' infoProvider
            '
            infoProvider = New Global.Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
            ' These titles last only until WorkWithMode or FillByRow is assigned, because
            ' SetSmartPartInfoInformation rewrites Title and Description.
            infoProvider.Items.Add(smartPartInfo1)

            AddHandler userControlDataGridavwJobSections.DataGrid.AfterRowActivate, AddressOf DataGrid_AfterRowActivate

            Localize()
        End Sub

        Private Sub Localize()
            label1lngJobID.Text = StringResources.avwJobSectionslngJobIDParameter
        End Sub

        ''' <summary>
        ''' Delegates to the provider built in the constructor, so the answer depends on the type
        ''' requested.
        ''' </summary>
        Public Function GetSmartPartInfo(ByVal smartPartInfoType As System.Type) As Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfoProvider.GetSmartPartInfo
            Return infoProvider.GetSmartPartInfo(smartPartInfoType)
        End Function
#End Region

#Region "Controller"
        ''' <summary>
        ''' The CreateNew attribute makes ObjectBuilder inject a fresh controller during build-up.
        ''' Every command handler reads m_Controller.WorkItem with no Nothing check, so this must be
        ''' set before any command runs.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property Controller() As aJobSectionsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aJobSectionsController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' OnBuiltUp runs after injection, so m_Controller is already available here. The grid's
        ''' selected-rows provider is registered in the controller's work item under
        ''' ISelectedRowsProviderService.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub AddSelectedRowProviderService()
            Dim service As Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwJobSectionsDataSet)
            service = New Deklarit.Practices.CompositeUI.NetAdvantage.Services.UltraGridSelectedRowsProviderService(Of ValtatiaGeneric.avwJobSectionsDataSet)(userControlDataGridavwJobSections.DataGrid)
            m_Controller.WorkItem.Services.Add(GetType(Deklarit.Practices.CompositeUI.Services.ISelectedRowsProviderService), service)
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Besides retitling, the stored mode decides which double-click handler the load routine
        ''' attaches and which work item type FillData casts to. It therefore has to be set before
        ''' the control loads.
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
        ''' Supplies the lngJobID filter. It must be assigned before the load routine runs, since
        ''' LoadDefault reads it only there.
        ''' </summary>
        Public WriteOnly Property FillByRow() As DataRow Implements IFilteredView.FillByRow
            Set(ByVal Value As DataRow)
                m_FillByRow = Value
                SetSmartPartInfoInformation()
            End Set
        End Property

        ''' <summary>
        ''' Stays Nothing until SelectHandler runs while the work item is Active.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow Implements IFilteredView.SelectedRow
            Get
                Return m_RowSelected
            End Get
        End Property
#End Region

#Region "private properties"
        Private m_WorkWithMode As WorkWithMode
        Private m_RowSelected As DataRow
        Private m_FillByMethod As String = ""
        Private m_FillByRow As DataRow
        Private infoProvider As Global.Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfoProvider
        Private m_Controller As aJobSectionsController
        ''' <summary>
        ''' Set True only by LoadDefault, when FillByRow carries a non-null lngJobID; nothing resets
        ''' it.
        ''' </summary>
        Private parameterSeted As Boolean
#End Region

#Region "private methods"
        ''' <summary>
        ''' In Select mode the title becomes the Select resource text followed by " aJobSections ",
        ''' otherwise the Workwith text is used. Description is copied from Title so message-box
        ''' captions match.
        ''' </summary>
        Private Sub SetSmartPartInfoInformation()
            If Me.m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                smartPartInfo1.Title = String.Format("{0} aJobSections ", Deklarit.Resources.Resources.Select)
            Else
                smartPartInfo1.Title = String.Format("{0} aJobSections ", Deklarit.Resources.Resources.Workwith)
            End If
            smartPartInfo1.Description = smartPartInfo1.Title
        End Sub

        Private Sub avwJobSectionsUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            'Configure Control according to work with mode
            If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                ' In Select mode, a double-click on a row goes through SelectHandler
                ' and its Active-status check.
                AddHandler userControlDataGridavwJobSections.DataGrid.DoubleClickRow, AddressOf Select_Click
            Else
                AddHandler userControlDataGridavwJobSections.DataGrid.DoubleClickRow, AddressOf DataGrid_DoubleClickRow
            End If

            'Set Data Grid Properties
            userControlDataGridavwJobSections.DataGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            ' Delete, update and add-new are disabled, making the grid read-only, while row
            ' filtering, group-by and multi-column sorting stay available.
            userControlDataGridavwJobSections.DataGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
            userControlDataGridavwJobSections.DataGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
            userControlDataGridavwJobSections.DataGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            userControlDataGridavwJobSections.DataGrid.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            userControlDataGridavwJobSections.DataGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            'Fill DataGrid
            LoadDefault()
            ' The grid fills automatically only when a job ID came from FillByRow, and then in
            ' pages. Otherwise it stays empty until a FillAll or Refresh command.
            If parameterSeted Then
                userControlDataGridavwJobSections.DataGrid.FillByPage = True
                FillData()
            End If
        End Sub

        Private Sub LoadDefault()
            ' The default "0" gives FillData's Long.Parse a number to read when no row supplies a
            ' job ID.
            textlngJobID.Text = "0"

            If Not m_FillByRow Is Nothing Then
                Dim text As String = ""
                ' The column must exist and must not hold DBNull. If either test fails, the box
                ' keeps "0", stays visible and parameterSeted is left unchanged.
                If m_FillByRow.Table.Columns.Contains("lngJobID") AndAlso m_FillByRow("lngJobID") IsNot DBNull.Value Then
                    FormHelperClass.SetValue(textlngJobID, m_FillByRow("lngJobID").ToString(), m_FillByRow.Table.Columns("lngJobID").DataType)
                    parameterSeted = True
                    textlngJobID.Visible = False
                    label1lngJobID.Visible = False
                    ' The value is collected as "," & value & " ", and Substring(1) later drops
                    ' the leading comma. For example, job 42 gives ",42 ", which ends up as "42 "
                    ' after the For resource text in the caption.
                    text = text & "," & m_FillByRow("lngJobID").ToString() & " "
                End If
                If parameterSeted Then
                    If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                        Me.Text = Deklarit.Resources.Resources.Select + "avwJobSections " + Deklarit.Resources.Resources.For + " " + text.Substring(1)
                    Else
                        Me.Text = Deklarit.Resources.Resources.Workwith + "avwJobSections " + Deklarit.Resources.Resources.For + " " + text.Substring(1)
                    End If
                End If
            End If
        End Sub

        Private Sub Select_Click(ByVal sender As Object, ByVal e As EventArgs)
            Me.SelectHandler(sender, e)
        End Sub

#End Region

#Region "Public methods"

        Public Overridable Sub FillData() Implements IFilteredView.FillData
            Try
                ' Only Deklarit.Exception is caught below and shown as an information message.
                ' Other exceptions, including a parse failure, propagate to the caller.
                userControlDataGridavwJobSections.ParameterlngJobID = Long.Parse(textlngJobID.Value.ToString, Globalization.CultureInfo.CurrentCulture)

                userControlDataGridavwJobSections.Fill()
                If m_WorkWithMode = Deklarit.Practices.CompositeUI.WorkWithMode.Select Then
                    ' The cast target depends on the mode: Select needs an
                    ' aJobSectionsSelectionListWorkItem, any other mode an
                    ' avwJobSectionsWorkWithWorkItem. A controller with a different work item type
                    ' throws InvalidCastException here.
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.aJobSectionsSelectionListWorkItem).DataSet = userControlDataGridavwJobSections.DataView.Table.DataSet
                Else
                    CType(m_Controller.WorkItem, NetAdvantage.WorkItems.avwJobSectionsWorkWithWorkItem).DataSet = userControlDataGridavwJobSections.DataView.Table.DataSet
                End If

            Catch ex As Deklarit.Exception
                ShowMessage(ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' The caption is the Description that SetSmartPartInfoInformation keeps in step with the
        ''' title.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, smartPartInfo1.Description, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' Selecting all text on entry makes the first keystroke replace the whole number.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            editor.SelectAll()
        End Sub

        ''' <summary>
        ''' Builds a row with the schema from GetParameterDataTable. The row is only created with
        ''' NewRow, never added to the table's Rows.
        ''' </summary>
        Private Function GetParameterRow() As DataRow
            Dim table As DataTable = GetParameterDataTable()
            Dim row As DataRow = table.NewRow()
            row("lngJobID") = Long.Parse(textlngJobID.Value.ToString, Globalization.CultureInfo.CurrentCulture)
            Return row
        End Function

        ''' <summary>
        ''' Shared, so callers can get the parameter schema without an instance: a table named
        ''' "Parameters" with a single Int64 column, lngJobID.
        ''' </summary>
        Public Shared Function GetParameterDataTable() As DataTable
            Dim table As DataTable = New DataTable("Parameters")
            Dim column As DataColumn

            column = New DataColumn("lngJobID", GetType(System.Int64))
            table.Columns.Add(column)

            Return table

        End Function
#End Region

#Region "DataGrid event handlers"

        'DataGrid DoubleClick handler
        Private Sub DataGrid_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs)
        End Sub

        Private Sub DefaultAction()

        End Sub

        ''' <summary>
        ''' Activates the first row only when the grid has at least one row, so an empty result
        ''' leaves nothing active.
        ''' </summary>
        Private Sub DataGrid_SetFocus()
            If userControlDataGridavwJobSections.DataGrid.Rows.Count > 0 AndAlso userControlDataGridavwJobSections.DataGrid.Rows(0) IsNot Nothing Then
                userControlDataGridavwJobSections.DataGrid.Rows(0).Activate()
            End If
        End Sub

        ''' <summary>
        ''' Its signature fits events that carry ComponentEventArgs, so such an event can trigger a
        ''' full reload with the current job ID.
        ''' </summary>
        Public Sub RefreshGrid(ByVal sender As Object, ByVal args As Deklarit.Practices.CompositeUI.ComponentEventArgs)
            FillData()
        End Sub

#End Region

#Region "FilteredView commands"

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("FillAll")> _
        Public Sub FillAll(sender As Object, e As System.EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Paging is switched off for one complete load and then put back as it was, so
                ' later refreshes still page when they did before.
                Dim readByPage As Boolean = Me.userControlDataGridavwJobSections.DataGrid.FillByPage
                Me.userControlDataGridavwJobSections.DataGrid.FillByPage = False
                Me.FillData()
                Me.userControlDataGridavwJobSections.DataGrid.FillByPage = readByPage
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Refresh")> _
        Public Sub RefreshHandler(sender As Object, e As System.EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                Me.FillData()
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("ExportExcel")> _
        Public Sub ExportExcelHandler(sender As Object, e As EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Cancelling the dialog skips both the export and the opening step.
                Using saveFileDialog As New System.Windows.Forms.SaveFileDialog
                saveFileDialog.DefaultExt = "xls"
                saveFileDialog.Filter = "Excel file (*.xls)|*.xls"
                If saveFileDialog.ShowDialog = DialogResult.OK Then
                    Using exporter As New Global.Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
                    exporter.Export(Me.userControlDataGridavwJobSections.DataGrid, saveFileDialog.FileName)
                    End Using
                    ' Opens the written file with whatever application the shell associates with
                    ' .xls.
                    System.Diagnostics.Process.Start(saveFileDialog.FileName)
                End If
                End Using
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Print")> _
        Public Sub PrintHandler(sender As Object, e As System.EventArgs)
            ' The print document is attached on the first print request only. This setup happens
            ' even when the work item is not Active, but the preview is shown only when it is.
            If IsNothing(ultraPrintPreviewDialog1.Document) Then
                ultraPrintPreviewDialog1.Document = Me.ultraGridPrintDocument1
                Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
                Me.ultraPrintPreviewDialog1.Document.DocumentName = ""
                Me.ultraPrintPreviewDialog1.Text = ""
            End If
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ultraPrintPreviewDialog1.ShowDialog(Me)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Select")> _
        Public Sub SelectHandler(sender As Object, e As System.EventArgs)
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' This may be Nothing when no grid row is current. The OK result still closes a
                ' modal parent form, and the caller reads SelectedRow afterwards.
                m_RowSelected = Me.CurrentDataRow
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub DataGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs)
            If CurrentDataRow IsNot Nothing Then

            End If
        End Sub
#End Region

#Region "Helper properties"
        ''' <summary>
        ''' True only when the work item is Active and the grid has a current row.
        ''' </summary>
        Private Function InValidState() As Boolean
            Return Me.m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso CurrentDataRow IsNot Nothing
        End Function

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means no current row, and Nothing is returned in that
                ' case.
                If Me.userControlDataGridavwJobSections.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                ' The grid's index is used as a position in the DataView, so index 2 returns the
                ' underlying DataRow of the view's third item.
                Return Me.userControlDataGridavwJobSections.DataView.Item(Me.userControlDataGridavwJobSections.DataGrid.CurrentRowIndex).Row
            End Get
        End Property

#End Region

    End Class

End Namespace
