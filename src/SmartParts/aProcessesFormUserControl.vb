' Edits one record of the aProcesses table inside a composite UI work item. The builder injects
' the controller, and then Initialize must run before anything else. Initialize binds the binding
' source to the controller's dataset and registers that source in the work item. It also builds a
' GenericFormClass helper that styles the controls for the current mode and picks the row being
' edited. Each command handler first checks InValidState, then calls the controller's Update with
' this control, and most of them close the parent form with OK when the update succeeds. After a
' saved insert, ResumeBindingPostUpdate switches the form into Update mode.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports DeKlarit.Resources

Imports NetAdvantage.Controllers
Imports SteelManufacturingSystemBusinessFramework
Imports ValtatiaGeneric.aProcessesDataSet
Imports ValtatiaGeneric.aProcessesDataSetTableAdapters


Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aProcessesFormUserControl
    Implements IBusinessComponentUserControl

    ''' <summary>
    ''' Set through the aProcessesController property by the builder. ChangeBinding,
    ''' RegisterBindingSources and every command dereference it, so it must be set before Initialize
    ''' runs.
    ''' </summary>
    Private m_Controller As aProcessesController
    ''' <summary>
    ''' Not created here: ChangeBinding points it at whatever dataset the controller currently
    ''' holds.
    ''' </summary>
    Private dsaProcessesDataSet1 As ValtatiaGeneric.aProcessesDataSet
    ''' <summary>
    ''' Stays Nothing until Initialize runs, and every mode check and control lookup goes through
    ''' it.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aProcessesDescription


    ''' <summary>
    ''' The row that the context menu, tooltip and null-item helpers act on. It is row 0 of the
    ''' table for update, delete, select and copy, or a newly added row for a plain insert.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aProcessesDataSet.aProcessesRow
    Private m_Mode As DeklaritMode

    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aProcesses"

    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept so that SaveAndNew can copy the same parent key values into each fresh row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    Public Sub New()
        MyBase.New()
        '
        ' The Windows Form Designer requires this call.
        '
        InitializeComponent()
        ' Must follow InitializeComponent, because Localize writes to label controls that the
        ' designer creates.
        Me.Localize()
        Me.SetSize()
    End Sub

    Private Sub Localize()
        Me.label1ProcessDescription.Text = StringResources.aProcessesProcessDescriptionDescription
        Me.label1ProcessIsActive.Text = StringResources.aProcessesProcessIsActiveDescription
    End Sub

    Private Sub SetSize()
    End Sub


    ''' <summary>
    ''' CreateNew makes the object builder create the controller and assign it through this setter
    ''' when the smart part is built.
    ''' </summary>
    <CreateNew()> _
    <Browsable(False)> _
    Public Property aProcessesController() As aProcessesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aProcessesController)
            m_Controller = Value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            Me.m_Mode = Value
        End Set

    End Property

    ''' <summary>
    ''' Runs once the builder has finished injecting into this control; it does nothing here.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub

    Private Sub aProcessesFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aProcessesDescription
        Me.errorProvider1.ContainerControl = Me

    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ' Runs first so that dsaProcessesDataSet1 refers to the controller's dataset before
        ' GenericFormClass is given its table and columns.
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aProcesses", Me.m_Mode, Me.dsaProcessesDataSet1, Me.dsaProcessesDataSet1.aProcesses.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' Every mode except a plain insert expects the controller's table to hold the record at
        ' index 0 already.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaProcessesDataSet1.aProcesses(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew appends a new row to the bound table and returns its DataRowView; the typed
            ' row underneath becomes the current row.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaProcesses.AddNew(), DataRowView).Row, ValtatiaGeneric.aProcessesDataSet.aProcessesRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                Me.m_BaseMethods.SetReadOnly(columnName, True)
                Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                Me.m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textProcessDescription.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The key check means only the first binding source registered under this name is kept in
        ' the work item.
        If Not m_Controller.WorkItem.Items.Contains("aProcesses|aProcesses") _
                Then m_Controller.WorkItem.Items.Add(Me.bindingSourceaProcesses, "aProcesses|aProcesses")

    End Sub

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourceaProcesses.DataSource = m_Controller.DataSet
        Me.dsaProcessesDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Setting DialogResult on the hosting form closes it when it is shown modally; Close
            ' saves nothing.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' The form stays open, and the result of Update is not checked.
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If


    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' A fresh dataset with one empty row replaces the saved one. ChangeBinding then
                ' rebinds the controls and the dataset field to it, and the parent keys are copied
                ' again so the new record stays linked to the same parent.
                m_Controller.DataSet = New ValtatiaGeneric.aProcessesDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aProcesses(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)

                SetFocusInFirstField()
            End If
        End If


    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Dim aRow As DataRow
            ' Marks every row Deleted, so that the following Update removes them from the store.
            For Each aRow In Me.dsaProcessesDataSet1.aProcesses.Rows
                aRow.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate

        If Not Me.dsaProcessesDataSet1.aProcesses.Rows(0) Is Nothing Then
            ' Once an insert has been saved, switching to Update and restyling makes the next save
            ' update this record instead of inserting it again.
            If Me.m_BaseMethods.IsInsert Then
                Me.m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the work item is active, pending edits in the binding source
    ''' commit, and the validator reports no errors. When deleting, validator errors are ignored, so
    ''' a record that fails validation can still be removed.
    ''' </summary>
    Private Function InValidState() As Boolean
        ' An inactive work item makes every command a no-op.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(bindingSourceaProcesses, m_Controller.WorkItem, Me) Then
                ' For example, in insert mode with validator errors this gives Not(True AndAlso
                ' True), which is False; in delete mode with errors it gives Not(False AndAlso
                ' True), which is True.
                Return Not (Not Me.m_BaseMethods.IsDelete AndAlso Me.errorProviderValidator1.HasErrors)
            Else
                Return False
            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each handler hands the event to the shared helper together with the row currently being
        ' edited.
        Me.m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim editor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' Selecting all on entry lets typing replace the whole number instead of inserting into
        ' it.
        editor.SelectAll()
    End Sub

End Class
End Namespace
