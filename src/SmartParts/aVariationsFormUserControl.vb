' A Windows Forms user control that edits one aVariations record bound to a data set owned by its
' controller, and is shown inside a parent form. The builder injects the controller, and then
' Initialize receives a mode and the parent's foreign keys. Initialize rebinds to the controller's
' data set, registers the binding source in the work item, and builds a GenericFormClass helper
' that styles the controls for the mode and picks the current row. The Close, Save, SaveAndClose,
' SaveAndNew and DeleteInstance commands all check InValidState first, and the saving ones pass
' this control to the controller's Update. Lookup buttons for the charge type and job fields write
' the chosen key into the bound row.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports ValtatiaGeneric.aVariationsDataSet
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric.BusinessFacade
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Namespace SmartParts
    <SmartPart()> _
Partial Public Class aVariationsFormUserControl

        Inherits System.Windows.Forms.UserControl
        Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl


#Region "Member Variables"

        ''' <summary>
        ''' Injected through the aVariationsController property, and it must be set before
        ''' Initialize, since ChangeBinding and RegisterBindingSources dereference it.
        ''' </summary>
        Private m_Controller As NetAdvantage.Controllers.aVariationsController
        ''' <summary>
        ''' Holds the controller's data set rather than a copy of its own, and ChangeBinding
        ''' refreshes it whenever the controller's set is replaced.
        ''' </summary>
        Private dsaVariationsDataSet1 As ValtatiaGeneric.aVariationsDataSet
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.aVariationsDescription
        ''' <summary>
        ''' The row being edited, set by Initialize and SaveAndNew. It stays Nothing if the mode
        ''' fits neither branch in Initialize.
        ''' </summary>
        Private m_CurrentRow As aVariationsRow
        Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
        ''' <summary>
        ''' Passed to GenericFormClass empty, because this control adds no grids to it.
        ''' </summary>
        Private m_DataGrids As New ArrayList
        Private m_FirstLevelName As String = "aVariations"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept so that SaveAndNew can copy the same parent keys into each fresh row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

#End Region

        Public Sub New()
            MyBase.New()
            InitializeComponent()
            ' Runs after InitializeComponent, because the labels it sets do not exist before that
            ' call.
            Localize()
            SetSize()
        End Sub

        Private Sub Localize()
            Me.label1VariationNumber.Text = StringResources.aVariationsVariationNumberDescription
            Me.label1VariationDate.Text = StringResources.aVariationsVariationDateDescription
            Me.label1VariationDescription.Text = StringResources.aVariationsVariationDescriptionDescription
            Me.label1VariationQuantity.Text = StringResources.aVariationsVariationQuantityDescription
            Me.label1ChargeTypeID.Text = StringResources.aVariationsChargeTypeIDDescription
            Me.label1JobID.Text = StringResources.aVariationsJobIDDescription
            Me.label1VariationName.Text = StringResources.aVariationsVariationNameDescription
        End Sub

        Private Sub SetSize()
        End Sub

        ''' <summary>
        ''' The CreateNew attribute makes ObjectBuilder create a new controller and assign it
        ''' through this setter during build-up.
        ''' </summary>
        <CreateNew()> _
        <System.ComponentModel.Browsable(False)> _
        Public Property aVariationsController() As NetAdvantage.Controllers.aVariationsController
            Get
                Return m_Controller
            End Get
            Set(ByVal value As NetAdvantage.Controllers.aVariationsController)
                m_Controller = value
            End Set
        End Property

        Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal value As Deklarit.Practices.CompositeUI.DeklaritMode)
                m_Mode = value
            End Set
        End Property

        ''' <summary>
        ''' Called after build-up; the body is empty, so nothing extra is registered.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
        End Sub

        Private Sub aVariationsFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.Text = StringResources.aVariationsDescription
            ' Makes this control the container for the error provider, so error icons attach to
            ' its own fields.
            errorProvider1.ContainerControl = Me
        End Sub

        Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
            ' ChangeBinding runs first, so the binding source and dsaVariationsDataSet1 already
            ' point at the controller's data before they are registered and handed to
            ' GenericFormClass.
            ChangeBinding()
            m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            m_Mode = mode
            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aVariations", m_Mode, dsaVariationsDataSet1, dsaVariationsDataSet1.aVariations.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
            m_BaseMethods.FormLoadStyle()
            ' Update, delete, select and copy all expect the data set to already hold the record
            ' at index 0. For example, Insert with isCopy True takes row 0, skips the next branch,
            ' and leaves the foreign-key fields visible.
            If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
                m_CurrentRow = dsaVariationsDataSet1.aVariations(0)
            End If
            If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' A new insert adds its row through the binding source, so the new row becomes the
                ' current bound item.
                m_CurrentRow = CType(CType(bindingSourceaVariations.AddNew(), DataRowView).Row, aVariationsRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(columnName, True)
                    m_BaseMethods.GetLabelControl(columnName).Visible = False
                    m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            textVariationNumber.Focus()
        End Sub

        Private Sub RegisterBindingSources()
            ' The Contains check stops a second Initialize on the same work item from adding a
            ' duplicate item under this key.
            If Not m_Controller.WorkItem.Items.Contains("aVariations|aVariations") Then m_Controller.WorkItem.Items.Add(bindingSourceaVariations, "aVariations|aVariations")
        End Sub

        Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
            ' Both the binding source and the local reference are reset; otherwise, after
            ' SaveAndNew swaps data sets, the controls would still show the saved record.
            bindingSourceaVariations.DataSource = m_Controller.DataSet
            dsaVariationsDataSet1 = m_Controller.DataSet
        End Sub

        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Close saves nothing. It only sets OK on the parent form, and only when the pending
            ' edits commit and pass the checks.
            If InValidState() Then Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The form stays open, and the result of Update is not used here.
            If InValidState() Then m_Controller.Update(Me)
        End Sub

        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                If m_Controller.Update(Me) Then Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                If m_Controller.Update(Me) Then
                    ' After a successful save, the controller gets a fresh data set with one empty
                    ' row, which becomes the new current row, and the parent keys are copied into
                    ' it. The return value of CopyForeignKeyValues is ignored here.
                    m_Controller.DataSet = New ValtatiaGeneric.aVariationsDataSet()
                    DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                    ChangeBinding()
                    m_CurrentRow = m_Controller.DataSet.aVariations(0)
                    DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                    SetFocusInFirstField()
                End If
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
            If InValidState() Then
                ' Every row in the table is marked deleted, and Update then sends the deletes. In
                ' delete mode InValidState ignores validator errors.
                For Each row As DataRow In dsaVariationsDataSet1.aVariations.Rows
                    row.Delete()
                Next
                If m_Controller.Update(Me) Then Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

        Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
            ' After a successful insert, the mode and the helper switch to Update and the controls
            ' are restyled for editing the saved record.
            If dsaVariationsDataSet1.aVariations.Rows(0) IsNot Nothing Then
                If m_BaseMethods.IsInsert() Then
                    m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub

        ''' <summary>
        ''' True only when the work item is active, pending edits commit through the binding
        ''' source, and the validator shows no errors. A delete skips the validator check, so a
        ''' record with invalid fields can still be removed.
        ''' </summary>
        Private Function InValidState() As Boolean
            ' Returns False when the work item is not active or the binding source cannot commit
            ' its pending edit.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(bindingSourceaVariations, m_Controller.WorkItem, Me) Then
                    ' Equals IsDelete OrElse Not HasErrors. In update mode with errors this gives
                    ' Not (True AndAlso True), which is False; in delete mode it gives Not False,
                    ' which is True.
                    Return Not (Not m_BaseMethods.IsDelete() AndAlso errorProviderValidator1.HasErrors)
                End If
            End If
            Return False
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
        End Sub

        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The helper receives the current row, so the context-menu action applies to the
            ' record being edited.
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim editor As UltraNumericEditor = CType(sender, UltraNumericEditor)
            ' Selecting all on entry means that typing replaces the number instead of inserting
            ' into it.
            editor.SelectAll()
        End Sub

        Private Sub CallPromptaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
            Dim filter As String
            Dim keys As DataRow = Nothing
            filter = ""
            ' Opens the selection with an empty filter and no key row. When it returns Nothing,
            ' the field is left unchanged.
            Dim result As DataRow = aVariationsController.SelectaChargeTypeChargeTypeID(filter, keys)
            UpdateValuesaChargeTypeChargeTypeID(result)
        End Sub

        Private Sub CallViewaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Shows the charge type for the current row, and a row returned from that view is also
            ' written back.
            Dim result As DataRow = m_Controller.ShowaChargeTypeChargeTypeID(m_CurrentRow)
            UpdateValuesaChargeTypeChargeTypeID(result)
        End Sub

        Private Sub UpdateValuesaChargeTypeChargeTypeID(ByVal result As DataRow)
            If result IsNot Nothing Then
                ' Writes through the binding source's current item; ResetCurrentItem then
                ' refreshes the bound editors, which do not see a direct DataRow write on their
                ' own.
                CType(bindingSourceaVariations.Current, DataRowView).Row("ChargeTypeID") = result("ChargeTypeID")
                bindingSourceaVariations.ResetCurrentItem()
            End If
        End Sub

        Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
            Dim filter As String
            Dim keys As DataRow = Nothing
            filter = ""
            ' Works like the charge type prompt, with an empty filter and no keys, for the job
            ' key.
            Dim result As DataRow = aVariationsController.SelectaJobsJobID(filter, keys)
            UpdateValuesaJobsJobID(result)
        End Sub

        Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Shows the job for the current row and applies any row returned.
            Dim result As DataRow = m_Controller.ShowaJobsJobID(m_CurrentRow)
            UpdateValuesaJobsJobID(result)
        End Sub

        Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
            If result IsNot Nothing Then
                ' Copies only JobID from the result, then refreshes the bound editors in the same
                ' way as the charge type update.
                CType(bindingSourceaVariations.Current, DataRowView).Row("JobID") = result("JobID")
                bindingSourceaVariations.ResetCurrentItem()
            End If
        End Sub

    End Class
End Namespace
