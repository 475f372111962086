' A WinForms user control edits one row of the quote-prices data set through a single binding
' source bound to the controller's data set. Initialize must run after the controller is injected.
' It rebinds to the controller's data set, registers the binding source with the work item, builds
' the shared form helper for the mode, and picks the current row. The command handlers each check
' InValidState first; all but Close then pass the control to the controller's Update and may close
' the parent dialog with OK. Row-level menu, tooltip and null actions are forwarded to the helper
' together with the current row.
Imports Infragistics.Win
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.DataSetValidator.Win

Namespace SmartParts
	<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
	Partial Public Class aQuotePricesFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

#Region "Fields and properties"

        Private m_Controller As aQuotePricesController
        Private dsaQuotePricesDataSet1 As ValtatiaGeneric.aQuotePricesDataSet
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.aQuotePricesDescription
        ''' <summary>
        ''' Row being edited. Initialize and SaveAndNew set it, and the context menu, tooltip,
        ''' null-item and job-view handlers read it.
        ''' </summary>
        Private m_CurrentRow As ValtatiaGeneric.aQuotePricesDataSet.aQuotePricesRow
        Private m_Mode As DeklaritMode
        ''' <summary>
        ''' Passed to the form helper together with the control collection.
        ''' </summary>
        Private m_DataGrids As ArrayList = New ArrayList
        Private m_FirstLevelName As String = "aQuotePrices"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Parent key values kept from Initialize so SaveAndNew can copy them onto each fresh row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

#End Region

#Region "Constructor"
        Public Sub New()

            'Llamada necesaria para el Diseñador de Windows Forms.
            InitializeComponent()
            ' Localize must follow InitializeComponent because it writes to the labels that call
            ' creates.
            Localize()
            SetSize()
            'Agregar cualquier inicialización después de la llamada a InitializeComponent()

        End Sub
#End Region

#Region "Localize"

        Private Sub Localize()
            Me.label1JobID.Text = StringResources.aQuotePricesJobIDDescription
            Me.label1QuotePriceContingincy.Text = StringResources.aQuotePricesQuotePriceContingincyDescription
            Me.label1QuotePriceInsurance.Text = StringResources.aQuotePricesQuotePriceInsuranceDescription
        End Sub

#End Region

#Region "SetSize"

        Private Sub SetSize()
        End Sub

#End Region

#Region "Dependency Injection"

        ''' <summary>
        ''' ObjectBuilder creates and injects a new controller when the control is built, and the
        ''' property grid hides the property. ChangeBinding and RegisterBindingSources dereference
        ''' it, so it must be set before Initialize runs.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew(), System.ComponentModel.Browsable(False)> _
        Public Property aQuotePricesController() As aQuotePricesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aQuotePricesController)
                m_Controller = Value
            End Set
        End Property

#End Region

#Region "Interface methods"

        Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As DeklaritMode)
                m_Mode = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs once the builder has finished building the control; the body is empty.
        ''' </summary>
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
        End Sub

#End Region

#Region " Form events"

        Private Sub aQuotePricesFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            Me.Text = StringResources.aQuotePricesDescription
            ' Makes this control the container the error provider uses to place its error icons.
            Me.errorProvider1.ContainerControl = Me

        End Sub

#End Region

#Region "Initialize methods"

        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ' Rebinding comes first so that dsaQuotePricesDataSet1 points at the controller's data
            ' set before its columns are passed to the helper.
            ChangeBinding()
            Me.m_ForeignKeys = foreignKeys

            RegisterBindingSources()
            m_Mode = mode
            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aQuotePrices", m_Mode, dsaQuotePricesDataSet1, dsaQuotePricesDataSet1.aQuotePrices.Columns, Controls, m_DataGrids, m_AutoNumber)
            m_BaseMethods.FormLoadStyle()

            'Set Current Row
            If (m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy) Then
                ' In update, delete and select mode, or when copying, the data set must already
                ' hold the record at index 0. An empty table makes Item(0) throw.
                m_CurrentRow = dsaQuotePricesDataSet1.aQuotePrices.Item(0)
            End If

            If (m_BaseMethods.IsInsert AndAlso Not isCopy) Then
                ' A new record goes through the binding source so the bound controls show it at
                ' once.
                m_CurrentRow = CType(CType(bindingSourceaQuotePrices.AddNew(), System.Data.DataRowView).Row, ValtatiaGeneric.aQuotePricesDataSet.aQuotePricesRow)
                ' CopyForeignKeyValues returns the names of the columns it filled from the parent
                ' row. Those fields are fixed by the parent, so they become read-only and both
                ' label and editor are hidden.
                For Each strForeignKey As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(strForeignKey, True)
                    m_BaseMethods.GetLabelControl(strForeignKey).Visible = False
                    m_BaseMethods.GetControl(strForeignKey).Visible = False
                Next
            End If

            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            Me.textJobID.Focus()
        End Sub

        Private Sub RegisterBindingSources()
            ' The fixed key is checked first so that the binding source is added to the work item
            ' only once.
            If Not m_Controller.WorkItem.Items.Contains("aQuotePrices|aQuotePrices") Then
                m_Controller.WorkItem.Items.Add(Me.bindingSourceaQuotePrices, "aQuotePrices|aQuotePrices")
            End If
        End Sub

        Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
            ' SaveAndNew calls this again after it replaces the controller's data set, so both the
            ' binding source and the field stay on the same instance.
            Me.bindingSourceaQuotePrices.DataSource = m_Controller.DataSet
            Me.dsaQuotePricesDataSet1 = m_Controller.DataSet
        End Sub

#End Region

#Region "Buttons event handlers"
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            ' Close commits pending edits and validates but does not save; it only sets the dialog
            ' result.
            If InValidState() Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Save keeps the form open and ignores the result of Update.
                m_Controller.Update(Me)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                If m_Controller.Update(Me) Then
                    ' After a successful save, a fresh data set with one empty row replaces the
                    ' old one, so the form moves on to a new record. The stored parent keys are
                    ' copied onto that row.
                    m_Controller.DataSet = New ValtatiaGeneric.aQuotePricesDataSet
                    Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                    ChangeBinding()
                    Me.m_CurrentRow = m_Controller.DataSet.aQuotePrices.Item(0)
                    Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                    SetFocusInFirstField()
                End If
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Marks every row for deletion, and the following Update sends the deletes.
                ' InValidState lets delete mode pass even when the validator reports errors.
                For Each r As DataRow In Me.dsaQuotePricesDataSet1.aQuotePrices.Rows
                    r.Delete()
                Next
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        ''' <summary>
        ''' Runs after an update. When the first row exists and the form was inserting, it switches
        ''' to update mode and restyles the form so a later save updates the record instead of
        ''' inserting it again.
        ''' </summary>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Not Me.dsaQuotePricesDataSet1.aQuotePrices.Rows.Item(0) Is Nothing Then
                If m_BaseMethods.IsInsert Then
                    m_Mode = DeklaritMode.Update
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub

#End Region

#Region "Buttons clicks validations and calls"
        ''' <summary>
        ''' Returns True only when the work item is active, the binding source ends its edit, and
        ''' either the mode is delete or the validator has no errors. Every other path returns
        ''' False, and the caller then does nothing.
        ''' </summary>
        Private Function InValidState() As Boolean
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(bindingSourceaQuotePrices, Me.m_Controller.WorkItem, Me) Then
                    Return (m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors)
                End If
            End If
            Return False
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
#End Region

#Region "Toolbar menu events handlers"

        Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The helper receives the menu item that raised the event and the current row.
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ' Selecting the whole value on entry means that typing replaces it.
            numericEditor.SelectAll()
        End Sub
#End Region

#Region "Create PromptX calls"

        Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim aJobstmpRow As System.Data.DataRow = Nothing
            ' An empty filter and a Nothing row are passed, so the prompt is not narrowed by
            ' anything on this form.
            Dim filterString As String = ""
            Dim selectedaJobsJobID As System.Data.DataRow = aQuotePricesController.SelectaJobsJobID(filterString, aJobstmpRow)
            UpdateValuesaJobsJobID(selectedaJobsJobID)
        End Sub

        Private Sub CallViewaJobsJobID(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Shows the job linked to the current row; a row returned from that view is applied
            ' the same way as a prompt result.
            Dim selectedaJobsJobID As System.Data.DataRow = m_Controller.ShowaJobsJobID(m_CurrentRow)
            UpdateValuesaJobsJobID(selectedaJobsJobID)
        End Sub

        Private Sub UpdateValuesaJobsJobID(ByVal result As System.Data.DataRow)
            ' Nothing means no selection, so the record stays unchanged.
            If Not result Is Nothing Then
                CType(bindingSourceaQuotePrices.Current, DataRowView).Row.Item("JobID") = result.Item("JobID")

                ' The JobID was written straight into the underlying row, so the binding source
                ' must reset its current item for the bound controls to show the new value.
                bindingSourceaQuotePrices.ResetCurrentItem()
            End If
        End Sub

#End Region

    End Class
End Namespace
