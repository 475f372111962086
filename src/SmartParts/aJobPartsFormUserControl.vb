' A Windows Forms smart part for editing one aJobParts row, bound through bindingSourceaJobParts
' to the controller's data set. Initialize must run after the controller has been injected. It
' binds to the controller's data set, registers the binding source in the work item, builds the
' GenericFormClass helper and picks the current row. The Close, Save, SaveAndClose, SaveAndNew and
' DeleteInstance commands each pass through InValidState before acting, and the save and delete
' commands then call the controller's Update. The prompt and view buttons for PartID and JobID ask
' the controller for a row and copy its key into the bound row.
Imports ValtatiaGeneric
Imports NetAdvantage.Controllers
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Controls
Imports Deklarit.Win.Helper
Imports DeklaritLibrary.PublicEnumerations
Imports Deklarit.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Namespace SmartParts
    <SmartPart()> _
    Partial Public Class aJobPartsFormUserControl
        Implements IBusinessComponentUserControl

#Region "Variables, Constructors, Methods and Properties"

        ''' <summary>
        ''' Injected through the aJobPartsController property, which is marked CreateNew. Initialize
        ''' and every command read it, so it must be set before Initialize runs.
        ''' </summary>
        Private m_Controller As aJobPartsController
        ''' <summary>
        ''' Holds the same data set as m_Controller.DataSet. ChangeBinding sets this field and the
        ''' binding source together, so both always point at the same set.
        ''' </summary>
        Private dsaJobPartsDataSet1 As ValtatiaGeneric.aJobPartsDataSet
        ''' <summary>
        ''' Created in Initialize. The context menu, tooltip and mode handlers depend on it, so they
        ''' only work after Initialize has run.
        ''' </summary>
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.aJobPartsDescription
        ''' <summary>
        ''' The row being edited. It is set in Initialize and SaveAndNew, and read by the context
        ''' menu, tooltip and view handlers.
        ''' </summary>
        Private m_CurrentRow As ValtatiaGeneric.aJobPartsDataSet.aJobPartsRow
        Private m_Mode As DeklaritMode
        ''' <summary>
        ''' Passed to GenericFormClass, but nothing in this class ever adds to it.
        ''' </summary>
        Private m_DataGrids As New ArrayList()
        Private m_FirstLevelName As String = "aJobParts"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' The parent row kept from Initialize, so that SaveAndNew can copy the same keys into each
        ''' fresh row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

        ''' <summary>
        ''' Order matters here: the designer controls must exist before Localize assigns text to
        ''' their labels.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Localization
            Localize()

            'Set size for form
            SetSize()
        End Sub

        ' localize the control
        Private Sub Localize()
            ' Every caption comes from StringResources, so label text follows the resource file
            ' rather than the designer.
            label1PartID.Text = StringResources.aJobPartsPartIDDescription
            label1JobID.Text = StringResources.aJobPartsJobIDDescription
            label1JobPartHeatNumber.Text = StringResources.aJobPartsJobPartHeatNumberDescription
            label1JobPartHeatCertificate.Text = StringResources.aJobPartsJobPartHeatCertificateDescription
            label1JobPartCertificateIndex.Text = StringResources.aJobPartsJobPartCertificateIndexDescription
            label1JobPartBatchNumber.Text = StringResources.aJobPartsJobPartBatchNumberDescription
            label1JobPartIsReceived.Text = StringResources.aJobPartsJobPartIsReceivedDescription
            label1JobPartIsCancelled.Text = StringResources.aJobPartsJobPartIsCancelledDescription
            label1JobPartDispatchNumber.Text = StringResources.aJobPartsJobPartDispatchNumberDescription
            label1JobPartIsStore.Text = StringResources.aJobPartsJobPartIsStoreDescription
            label1JobPartWeld1.Text = StringResources.aJobPartsJobPartWeld1Description
            label1JobPartWeld2.Text = StringResources.aJobPartsJobPartWeld2Description
            label1JobPartWeld3.Text = StringResources.aJobPartsJobPartWeld3Description
            label1JobPartWeld4.Text = StringResources.aJobPartsJobPartWeld4Description
            label1JobPartWeld5.Text = StringResources.aJobPartsJobPartWeld5Description
            label1JobPartIsOrdered.Text = StringResources.aJobPartsJobPartIsOrderedDescription
            label1JobPartIsInvoiced.Text = StringResources.aJobPartsJobPartIsInvoicedDescription
            label1JobPartLength.Text = StringResources.aJobPartsJobPartLengthDescription
            label1JobPartIsClientSupplied.Text = StringResources.aJobPartsJobPartIsClientSuppliedDescription
            label1JobPartSpoolID.Text = StringResources.aJobPartsJobPartSpoolIDDescription
            label1JobPartOrderID.Text = StringResources.aJobPartsJobPartOrderIDDescription
            label1JobPartInvoiceID.Text = StringResources.aJobPartsJobPartInvoiceIDDescription
        End Sub

        ' set different sizes
        Private Sub SetSize()

        End Sub

        ' get or set the Controller
        <Browsable(False)> _
        <CreateNew()> _
        Public Property aJobPartsController() As aJobPartsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aJobPartsController)
                m_Controller = Value
            End Set
        End Property


        ' get or sets Mode
        Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As DeklaritMode)
                m_Mode = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs when ObjectBuilder finishes building the control. This control has no child
        ''' controls to register, so the body is empty.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
        End Sub

        ''' <summary>
        ''' Points the error provider at this control so that validation errors can show on its
        ''' child controls.
        ''' </summary>
        Private Sub aJobPartsFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            Me.Text = StringResources.aJobPartsDescription

            Me.errorProvider1.ContainerControl = Me
        End Sub

        ''' <summary>
        ''' ChangeBinding must come first: GenericFormClass receives dsaJobPartsDataSet1, which is
        ''' only set there. RegisterBindingSources needs the controller's work item. For update,
        ''' delete, select or copy, row 0 of aJobParts must already exist, because it is taken as
        ''' the current row.
        ''' </summary>
        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ChangeBinding()
            m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            m_Mode = mode
            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aJobParts", m_Mode, dsaJobPartsDataSet1, dsaJobPartsDataSet1.aJobParts.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
            m_BaseMethods.FormLoadStyle()
            ' A copy always takes the existing row 0, and the insert branch below is skipped
            ' because of "Not isCopy". The copied values are therefore edited in place.
            If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
                m_CurrentRow = dsaJobPartsDataSet1.aJobParts(0)
            End If
            If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' For a new record, AddNew appends a row to the bound table. The typed
                ' aJobPartsRow is reached through the returned DataRowView.
                m_CurrentRow = CType(CType(bindingSourceaJobParts.AddNew(), DataRowView).Row, ValtatiaGeneric.aJobPartsDataSet.aJobPartsRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                    ' CopyForeignKeyValues returns the names of the columns it filled. Each of
                    ' those columns is made read-only, and both its label and its editor are
                    ' hidden.
                    m_BaseMethods.SetReadOnly(columnName, True)
                    m_BaseMethods.GetLabelControl(columnName).Visible = False
                    m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            ' Focus always goes to the PartID editor, whatever the mode.
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            Me.textPartID.Focus()
        End Sub

#Region "Error And Main Binding Source Registration"

        ''' <summary>
        ''' The key "aJobParts|aJobParts" is checked first, so a repeated Initialize on the same
        ''' work item does not add the binding source a second time.
        ''' </summary>
        Private Sub RegisterBindingSources()
            If (Not m_Controller.WorkItem.Items.Contains("aJobParts|aJobParts")) Then
                m_Controller.WorkItem.Items.Add(bindingSourceaJobParts, "aJobParts|aJobParts")
            End If
        End Sub

#End Region

        ''' <summary>
        ''' Rebinds to whatever data set the controller holds at the moment. SaveAndNew relies on
        ''' this after it swaps in a fresh set.
        ''' </summary>
        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            bindingSourceaJobParts.DataSource = m_Controller.DataSet
            dsaJobPartsDataSet1 = m_Controller.DataSet
        End Sub

#End Region

#Region "Handles Selected Events"

        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            ' The dialog is closed with OK only when the state check passes; otherwise the form
            ' stays open.
            If (InValidState) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If (InValidState) Then
                ' The result of Update is ignored, and the form stays open either way.
                m_Controller.Update(Me)
            End If
        End Sub

        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            If (InValidState) Then
                ' The form closes only when Update reports success.
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' After a successful save, a new data set with one empty row replaces the
                ' controller's set. The binding then moves to it, and the parent keys kept from
                ' Initialize are copied into the new row, so the next part is linked to the same
                ' parent.
                If (m_Controller.Update(Me)) Then
                    m_Controller.DataSet = New ValtatiaGeneric.aJobPartsDataSet()
                    DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                    Me.ChangeBinding()
                    m_CurrentRow = m_Controller.DataSet.aJobParts.Item(0)
                    DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                    SetFocusInFirstField()
                End If
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            ' Every row in aJobParts is marked deleted, and Update then sends those deletions. The
            ' form closes only if Update succeeds.
            If (InValidState) Then
                Dim rowItem As DataRow
                For Each rowItem In dsaJobPartsDataSet1.aJobParts.Rows
                    rowItem.Delete()
                Next

                If (m_Controller.Update(Me)) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        ''' <summary>
        ''' Runs after an update. If the form was in insert mode, it switches to update mode and
        ''' restyles the controls, so the next save updates the stored row instead of inserting it
        ''' again.
        ''' </summary>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Not dsaJobPartsDataSet1.aJobParts.Rows.Item(0) Is Nothing Then
                If m_BaseMethods.IsInsert Then
                    m_Mode = DeklaritMode.Update
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns True only when three things hold: the work item is active, pending edits on the
        ''' binding source end without failure, and either the form is in delete mode or the
        ''' validator reports no errors. For example, an update with a field error returns False,
        ''' while a delete with the same error returns True.
        ''' </summary>
        Private Function InValidState() As Boolean
            If (m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                If (GenericFormClass.EndEditBindingSource(bindingSourceaJobParts, m_Controller.WorkItem, Me)) Then
                    Return (m_BaseMethods.IsDelete OrElse Not (Me.errorProviderValidator1.HasErrors))
                End If
            End If
            Return False
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            ' The message box is titled with the form's description.
            MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub



#End Region

#Region "ContextMenu"

        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Lets the helper set a field of the current row to null from the context menu.
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
            ' The helper adjusts the context menu items for the current row before the menu shows.
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub

#End Region

#Region "ToolTip Handler"

#End Region

#Region "Error Handler"

#End Region

#Region "Other Events"

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
            ' The helper fills the tooltip from the current row for the control under the mouse.
            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ' Selecting all text on entry means that typing replaces the number instead of
            ' inserting into it.
            numericEditor.SelectAll()
        End Sub

#End Region

#Region "Call prompt for each Button type fields"

        ''' <summary>
        ''' The prompt is called with an empty selection string and no filter. If nothing is chosen,
        ''' the result is Nothing, and UpdateValuesaPartsPartID ignores it.
        ''' </summary>
        Private Sub CallPromptaPartsPartID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

            Dim selectionString As String
            Dim appliedFilter As DataRow = Nothing

            'read which field is bound to it from the DataBinding property of Text
            selectionString = ""

            'call the prompt  text was directly set in EditorButtonClick Event
            Dim result As DataRow = aJobPartsController.SelectaPartsPartID(selectionString, appliedFilter)

            'update values of the foreign key and all the related columns on the DS (if DS used elsewhere)
            UpdateValuesaPartsPartID(result)
        End Sub

        ''' <summary>
        ''' The controller's view is given the current row, and any row it returns is written back
        ''' the same way as for the prompt.
        ''' </summary>
        Private Sub CallViewaPartsPartID(ByVal sender As Object, ByVal e As EventArgs)
            'call the prompt  text was directly set in EditorButtonClick Event
            Dim result As DataRow = m_Controller.ShowaPartsPartID(m_CurrentRow)

            'update values of the foreign key and all the related columns on the DS (if DS used elsewhere)
            UpdateValuesaPartsPartID(result)
        End Sub

#Region "Control Value Updater After Control Prompt"

#Region "Button type controls"

        ''' <summary>
        ''' Writes into the row behind the binding source's Current rather than into m_CurrentRow.
        ''' ResetCurrentItem makes the bound controls reread that row, so the new PartID appears on
        ''' screen.
        ''' </summary>
        Private Sub UpdateValuesaPartsPartID(ByVal result As DataRow)
            If Not result Is Nothing Then
                CType(bindingSourceaJobParts.Current, DataRowView).Row.Item("PartID") = result.Item("PartID")
                Me.bindingSourceaJobParts.ResetCurrentItem()
            End If
        End Sub

#End Region

#End Region

#End Region

#Region "Call prompt for each Button type fields"

        ''' <summary>
        ''' Works like the PartID prompt, with the same empty selection and no filter, but for
        ''' JobID.
        ''' </summary>
        Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

            Dim selectionString As String
            Dim appliedFilter As DataRow = Nothing

            'read which field is bound to it from the DataBinding property of Text
            selectionString = ""

            'call the prompt  text was directly set in EditorButtonClick Event
            Dim result As DataRow = aJobPartsController.SelectaJobsJobID(selectionString, appliedFilter)

            'update values of the foreign key and all the related columns on the DS (if DS used elsewhere)
            UpdateValuesaJobsJobID(result)
        End Sub

        ''' <summary>
        ''' Passes the current row to the controller's job view, and any row it returns updates
        ''' JobID.
        ''' </summary>
        Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As EventArgs)
            'call the prompt  text was directly set in EditorButtonClick Event
            Dim result As DataRow = m_Controller.ShowaJobsJobID(m_CurrentRow)

            'update values of the foreign key and all the related columns on the DS (if DS used elsewhere)
            UpdateValuesaJobsJobID(result)
        End Sub

#Region "Control Value Updater After Control Prompt"

#Region "Button type controls"

        ''' <summary>
        ''' A Nothing result leaves the row unchanged. Otherwise JobID is copied into the current
        ''' bound row, and the controls are refreshed so the new value shows.
        ''' </summary>
        Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
            If Not result Is Nothing Then
                CType(bindingSourceaJobParts.Current, DataRowView).Row.Item("JobID") = result.Item("JobID")
                Me.bindingSourceaJobParts.ResetCurrentItem()
            End If
        End Sub

#End Region

#End Region

#End Region

    End Class
End Namespace
