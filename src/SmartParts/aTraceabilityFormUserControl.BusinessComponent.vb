' A data-entry user control for one traceability record, bound to a dataset that its injected
' controller owns. Initialize is the entry point: it rebinds to the controller's dataset,
' registers the binding source in the work item, builds a GenericFormClass helper that styles the
' controls for the current mode, and then picks or creates the current row. The Close, Save,
' SaveAndClose, SaveAndNew and DeleteInstance command handlers each pass through InValidState
' before anything is written through the controller. The controller must be set before Initialize
' runs, because ChangeBinding and RegisterBindingSources both dereference it, and the current row
' and helper are shared by every handler afterwards.
Namespace SmartParts
Partial Public Class aTraceabilityFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

    ''' <summary>
    ''' Used as the caption of message boxes and passed to the form helper as its description.
    ''' </summary>
    Private m_FrameworkDescription As String = StringResources.aTraceabilityDescription

    ''' <summary>
    ''' Handed to the form helper as its list of grids, alongside the control collection.
    ''' </summary>
    Private m_DataGrids As ArrayList = New ArrayList
    ''' <summary>
    ''' First-level table name given to the helper; the table name is also passed separately as a
    ''' literal in Initialize.
    ''' </summary>
    Private m_FirstLevelName As String = "aTraceability"
    Private m_AutoNumber As Boolean = True

    ''' <summary>
    ''' The designer controls must exist before Localize writes their label texts.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Localize()
        SetSize()
    End Sub

    ''' <summary>
    ''' Replaces each field label's text with the localized description for its column, one label
    ''' per column.
    ''' </summary>
    Private Sub Localize()
        Me.label1JobID.Text = StringResources.aTraceabilityJobIDDescription
        Me.label1TraceabilityWeldNumber.Text = StringResources.aTraceabilityTraceabilityWeldNumberDescription
        Me.label1TraceabilityWeldDate.Text = StringResources.aTraceabilityTraceabilityWeldDateDescription
        Me.label1TraceabilityHeatCert.Text = StringResources.aTraceabilityTraceabilityHeatCertDescription
        Me.label1TraceabilityPart.Text = StringResources.aTraceabilityTraceabilityPartDescription
        Me.label1TraceabilityHeatNo.Text = StringResources.aTraceabilityTraceabilityHeatNoDescription
        Me.label1TraceabilityPartUniqID.Text = StringResources.aTraceabilityTraceabilityPartUniqIDDescription
        Me.label1TraceabilityHeatIndex.Text = StringResources.aTraceabilityTraceabilityHeatIndexDescription
        Me.label1TraceabilityIsVisual.Text = StringResources.aTraceabilityTraceabilityIsVisualDescription
        Me.label1TraceabilityRT.Text = StringResources.aTraceabilityTraceabilityRTDescription
        Me.label1TraceabilityMP.Text = StringResources.aTraceabilityTraceabilityMPDescription
        Me.label1TraceabilityUT.Text = StringResources.aTraceabilityTraceabilityUTDescription
        Me.label1TraceabilityNDTReportNo.Text = StringResources.aTraceabilityTraceabilityNDTReportNoDescription
        Me.label1TraceabilityNDTResult.Text = StringResources.aTraceabilityTraceabilityNDTResultDescription
        Me.label1TraceabilityDrawing.Text = StringResources.aTraceabilityTraceabilityDrawingDescription
        Me.label1TraceabilitySpoolNumber.Text = StringResources.aTraceabilityTraceabilitySpoolNumberDescription
        Me.label1TraceabilityWelderID1.Text = StringResources.aTraceabilityTraceabilityWelderID1Description
        Me.label1TraceabilityWelderID2.Text = StringResources.aTraceabilityTraceabilityWelderID2Description
        Me.label1TraceabilityWelderID3.Text = StringResources.aTraceabilityTraceabilityWelderID3Description
        Me.label1TraceabilityWelderID4.Text = StringResources.aTraceabilityTraceabilityWelderID4Description
        Me.label1TraceabilityPass1.Text = StringResources.aTraceabilityTraceabilityPass1Description
        Me.label1TraceabilityPass2.Text = StringResources.aTraceabilityTraceabilityPass2Description
        Me.label1TraceabilityPass3.Text = StringResources.aTraceabilityTraceabilityPass3Description
        Me.label1TraceabilityPass4.Text = StringResources.aTraceabilityTraceabilityPass4Description
        Me.label1TraceabilityProcess1.Text = StringResources.aTraceabilityTraceabilityProcess1Description
        Me.label1TraceabilityProcess2.Text = StringResources.aTraceabilityTraceabilityProcess2Description
        Me.label1TraceabilityProcess3.Text = StringResources.aTraceabilityTraceabilityProcess3Description
        Me.label1TraceabilityProcess4.Text = StringResources.aTraceabilityTraceabilityProcess4Description
        Me.label1TraceabilityBatch1.Text = StringResources.aTraceabilityTraceabilityBatch1Description
        Me.label1TraceabilityBatch2.Text = StringResources.aTraceabilityTraceabilityBatch2Description
        Me.label1TraceabilityBatch3.Text = StringResources.aTraceabilityTraceabilityBatch3Description
        Me.label1TraceabilityBatch4.Text = StringResources.aTraceabilityTraceabilityBatch4Description
        Me.label1TraceabilityProcedure.Text = StringResources.aTraceabilityTraceabilityProcedureDescription
    End Sub

    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' ObjectBuilder creates a new controller and injects it here when the control is built up;
    ''' Browsable(False) keeps it out of the designer's property grid.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew(), System.ComponentModel.Browsable(False)> _
    Public Property aTraceabilityController() As NetAdvantage.Controllers.aTraceabilityController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aTraceabilityController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this property alone does not restyle the form: the helper reads the mode when
    ''' Initialize creates it and when ResumeBindingPostUpdate pushes it.
    ''' </summary>
    Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
    End Sub

    ''' <summary>
    ''' Ties the error provider to this control so validation errors can show beside its child
    ''' controls.
    ''' </summary>
    Private Sub aTraceabilityFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
        Me.Text = StringResources.aTraceabilityDescription

        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ' Must run first, so that dsaTraceabilityDataSet1 already points at the controller's
        ' dataset when the helper is built from it and row 0 is read.
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        ' The helper receives the dataset, its column set and this control's controls, and maps
        ' columns to controls for the later read-only, label and visibility calls.
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aTraceability", Me.m_Mode, Me.dsaTraceabilityDataSet1, Me.dsaTraceabilityDataSet1.aTraceability.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' In update, delete or select mode, or when copying, the controller's dataset already
        ' holds the record, so its first row becomes current; an empty table would throw here.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaTraceabilityDataSet1.aTraceability(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' A fresh insert adds a blank row through the binding source, so the new row is both
            ' the current row and the bound item.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaTraceability.AddNew(), DataRowView).Row, ValtatiaGeneric.aTraceabilityDataSet.aTraceabilityRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                Me.m_BaseMethods.SetReadOnly(columnName, True)
                Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                Me.m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        ' Runs in every mode, including delete and select.
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textJobID.Focus()
    End Sub

    ''' <summary>
    ''' The key is added only once, so calling Initialize again within the same work item does not
    ''' add a duplicate entry.
    ''' </summary>
    Private Sub RegisterBindingSources()
        If Not m_Controller.WorkItem.Items.Contains("aTraceability|aTraceability") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaTraceability, "aTraceability|aTraceability")
        End If
    End Sub

    ''' <summary>
    ''' Points both the binding source and the dataset field at the controller's current dataset;
    ''' SaveAndNew calls it again after replacing that dataset.
    ''' </summary>
    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourceaTraceability.DataSource = m_Controller.DataSet
        Me.dsaTraceabilityDataSet1 = m_Controller.DataSet
    End Sub

    ''' <summary>
    ''' Only confirms the dialog: nothing is saved here, and an invalid state leaves the dialog
    ''' open.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Saves but keeps the form open; the result of Update is not used.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Update(Me)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        ' The dialog closes only when validation passes and the controller reports a successful
        ' update.
        If InValidState() Then
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        ' After a successful save, a new dataset with one empty row replaces the old one, the form
        ' rebinds to it, and the parent's key values are copied into the new row so it stays
        ' linked to the same parent.
        If InValidState() Then
            If m_Controller.Update(Me) Then
                m_Controller.DataSet = New ValtatiaGeneric.aTraceabilityDataSet
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aTraceability.Item(0)
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every row in the table is marked deleted, and the deletion is sent through the controller;
    ''' the dialog closes only if that update succeeds.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            For Each row As DataRow In Me.dsaTraceabilityDataSet1.aTraceability.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' Once an inserted record has been saved, the form switches to update mode and restyles
    ''' itself, so that a further save edits that record instead of inserting it again.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Not Me.dsaTraceabilityDataSet1.aTraceability.Rows(0) Is Nothing AndAlso m_BaseMethods.IsInsert() = True Then
            Me.m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update
            m_BaseMethods.Mode = m_Mode
            m_BaseMethods.FormLoadStyle()
        End If
    End Sub

    ''' <summary>
    ''' Returns true only when the work item is active and pending edits commit through
    ''' EndEditBindingSource. Delete mode then passes even if fields have errors, while other modes
    ''' need errorProviderValidator1 to be clear. For example, one field error in update mode gives
    ''' False, but the same error in delete mode gives True.
    ''' </summary>
    Private Function InValidState() As Boolean
        If (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso _
             GenericFormClass.EndEditBindingSource(Me.bindingSourceaTraceability, m_Controller.WorkItem, Me)) Then
            Return (m_BaseMethods.IsDelete() OrElse Not errorProviderValidator1.HasErrors)
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' The helper applies the null-item action to the current row, based on the menu item that was
    ''' clicked.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    ''' <summary>
    ''' Selects the whole value on entry, so typing replaces the number instead of inserting into
    ''' it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim ed As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ed.SelectAll()
    End Sub

    ''' <summary>
    ''' Opens the job selection with an empty filter; if nothing is chosen, the returned row is
    ''' Nothing and JobID stays unchanged.
    ''' </summary>
    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim _rowSelected As DataRow = Nothing
        Dim _filter As String = ""
        Dim row As DataRow = aTraceabilityController.SelectaJobsJobID(_filter, _rowSelected)
        UpdateValuesaJobsJobID(row)
    End Sub

    ''' <summary>
    ''' Shows the job referenced by the current row; any row it returns goes through the same update
    ''' path as the prompt.
    ''' </summary>
    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As EventArgs)
        Dim row As DataRow
        row = Me.m_Controller.ShowaJobsJobID(m_CurrentRow)
        UpdateValuesaJobsJobID(row)
    End Sub

    Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
        If Not result Is Nothing Then
            ' Writes to the row under the binding source's current item, which bypasses the bound
            ' controls, so ResetCurrentItem is needed to refresh what they display.
            CType(Me.bindingSourceaTraceability.Current, DataRowView).Row("JobID") = result("JobID")
            Me.bindingSourceaTraceability.ResetCurrentItem()
        End If
    End Sub
End Class
End Namespace
