' A Windows Forms smart part that edits one aSpools record through its controller's typed dataset.
' Initialize binds the control to the controller's dataset, registers the binding source in the
' WorkItem, builds a GenericFormClass helper and picks the row to edit according to the mode. Each
' command handler first passes InValidState and then hands the work to the controller's Update or
' child-record methods. The controller must be set before Initialize is called, because
' ChangeBinding and RegisterBindingSources read it.
Imports DeKlarit.Windows
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.Controllers
Imports System.Windows.Forms
Imports System.ComponentModel

Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports NetAdvantage.SmartParts

Namespace SmartParts
<SmartPart()> _
Public Class aSpoolsFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

    ''' <summary>
    ''' Labels are localized right after InitializeComponent because the controls must exist first;
    ''' data binding waits for Initialize.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Localize()
        SetSize()
    End Sub


    ''' <summary>
    ''' Only label captions are set here, each from its StringResources entry; bound values are
    ''' untouched.
    ''' </summary>
    Private Sub Localize()
        Me.label1SpoolNumber.Text = StringResources.aSpoolsSpoolNumberDescription
        Me.label1SpoolDate.Text = StringResources.aSpoolsSpoolDateDescription
        Me.label1SpoolNote.Text = StringResources.aSpoolsSpoolNoteDescription
        Me.label1SpoolStatusID.Text = StringResources.aSpoolsSpoolStatusIDDescription
        Me.label1SpoolRevision.Text = StringResources.aSpoolsSpoolRevisionDescription
        Me.label1SpoolDrawing.Text = StringResources.aSpoolsSpoolDrawingDescription
        Me.label1SpoolIsHydroRequired.Text = StringResources.aSpoolsSpoolIsHydroRequiredDescription
        Me.label1SpoolHydroType.Text = StringResources.aSpoolsSpoolHydroTypeDescription
        Me.label1SpoolIsSurfaceRequired.Text = StringResources.aSpoolsSpoolIsSurfaceRequiredDescription
        Me.label1SpoolSurfaceType.Text = StringResources.aSpoolsSpoolSurfaceTypeDescription
        Me.label1SpoolIsPWHTRequired.Text = StringResources.aSpoolsSpoolIsPWHTRequiredDescription
        Me.label1SpoolPWHTType.Text = StringResources.aSpoolsSpoolPWHTTypeDescription
        Me.label1SpoolCompletedDate.Text = StringResources.aSpoolsSpoolCompletedDateDescription
        Me.label1SpoolHasHistory.Text = StringResources.aSpoolsSpoolHasHistoryDescription
        Me.label1SpoolIsVisualCheck.Text = StringResources.aSpoolsSpoolIsVisualCheckDescription
        Me.label1JobID.Text = StringResources.aSpoolsJobIDDescription
    End Sub

    ''' <summary>
    '''     Sets the control size if it is not done by the layout manager.
    '''     Only not visible container controls (tabpages, groupboxes, panels, 
    '''     usercontrols etc) need this method to set their size.
    ''' </summary>
    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' Every data operation and WorkItem lookup goes through this controller, which is set through
    ''' the aSpoolsController property.
    ''' </summary>
    Private m_Controller As aSpoolsController
    ''' <summary>
    ''' ChangeBinding replaces this reference with the controller's dataset, so it follows the
    ''' dataset that SaveAndNew swaps in.
    ''' </summary>
    Private dsaSpoolsDataSet1 As ValtatiaGeneric.aSpoolsDataSet

    ''' <summary>
    ''' Some attributes and variables are defined in the IBusinessComponentUserControl interface
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aSpoolsDescription
    ''' <summary>
    ''' The edited row is row 0 for update, delete, select and copy, or a newly added row for
    ''' insert; child commands and the base helpers receive it.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aSpoolsDataSet.aSpoolsRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList

    Private m_FirstLevelName As String = "aSpools"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept after Initialize so that SaveAndNew can copy the same parent keys into the fresh row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    ''' <summary>
    ''' Hidden from the designer's property grid; CreateNew asks ObjectBuilder to create a new
    ''' controller when the control is built up.
    ''' </summary>
    <Browsable(False)> _
    <CreateNew()> _
    Public Property aSpoolsController() As aSpoolsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aSpoolsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this changes only the local field; m_BaseMethods keeps its own Mode, which
    ''' SaveAndNew and ResumeBindingPostUpdate update explicitly.
    ''' </summary>
    Public Property Mode() As DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
    End Sub

    ''' <summary>
    ''' Ties the error provider to this control so its icons are shown next to the bound fields.
    ''' </summary>
    Private Sub aSpoolsFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aSpoolsDescription

        errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' Order matters: ChangeBinding must run before GenericFormClass is built, because the helper
    ''' receives dsaSpoolsDataSet1 and its columns, and before row 0 is read.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aSpools", Me.m_Mode, Me.dsaSpoolsDataSet1, Me.dsaSpoolsDataSet1.aSpools.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' For example, Insert with isCopy True takes row 0 of the prefilled dataset instead of
        ' adding a new row. The dataset must hold at least one row in these modes.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaSpoolsDataSet1.aSpools(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew appends a new row to the bound table and returns its DataRowView, whose Row
            ' is cast to the typed row.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaSpools.AddNew(), DataRowView).Row, ValtatiaGeneric.aSpoolsDataSet.aSpoolsRow)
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
        Me.textSpoolNumber.Focus()
    End Sub

    ''' <summary>
    ''' The Contains check keeps a second Initialize on the same WorkItem from adding the binding
    ''' source under the same key again.
    ''' </summary>
    Private Sub RegisterBindingSources()
        If Not m_Controller.WorkItem.Items.Contains("aSpools|aSpools") Then
            m_Controller.WorkItem.Items.Add(bindingSourceaSpools, "aSpools|aSpools")
        End If
    End Sub


    ''' <summary>
    ''' Must be called again whenever the controller's DataSet is replaced, or the controls stay
    ''' bound to the old dataset.
    ''' </summary>
    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourceaSpools.DataSource = m_Controller.DataSet
        Me.dsaSpoolsDataSet1 = m_Controller.DataSet
    End Sub


    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Closes with OK without saving; pending edits are only committed to the binding source by
        ' InValidState.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' The result of Update is not checked, so the form stays open whether or not the save
            ' succeeded.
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
                ' A fresh dataset with one empty row replaces the saved one, so the next record
                ' starts blank apart from the parent keys copied below.
                m_Controller.DataSet = New ValtatiaGeneric.aSpoolsDataSet()
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                Me.ChangeBinding()
                ' Unlike Initialize, the new row comes from AddEmptyRow, not from
                ' bindingSourceaSpools.AddNew, so it is taken as row 0.
                m_CurrentRow = m_Controller.DataSet.aSpools(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then 
            ' Every row is marked deleted and the deletion is sent by Update; the form closes only
            ' if Update returns True.
            For Each row As DataRow In Me.dsaSpoolsDataSet1.aSpools.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub 

    ''' <summary>
    ''' Row 0 must exist, since indexing an empty row collection fails before the Nothing test.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Not Me.dsaSpoolsDataSet1.aSpools.Rows(0) Is Nothing Then
            ' After a saved insert the record exists: the form is put into update mode and its
            ' styling is reapplied.
            If m_BaseMethods.IsInsert() Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the WorkItem is active, the pending edit ends successfully and,
    ''' outside delete mode, the validator has no errors. For example, in Delete mode with
    ''' validation errors it returns True; in Update mode with errors it returns False.
    ''' </summary>
    Private Function InValidState() As Boolean
        ' Every command handler goes through this check, so none of them does anything unless the
        ' WorkItem status is active.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaSpools, m_Controller.WorkItem, Me) Then
                ' The expression equals IsDelete() OrElse Not HasErrors, so validation errors
                ' never block a delete.
                Return Not (Not m_BaseMethods.IsDelete() AndAlso Me.errorProviderValidator1.HasErrors)
            End If
        End If
        Return False
    End Function

    ' For the moment we left the message box, if necessary we can replace it with a user control.
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    <LocalCommandHandler("NewaSpoolTests")> _
    Public Sub NewaSpoolTestsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' The current row is handed over as the parent of the new child record.
            Me.m_Controller.NewaSpoolTests(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewaSpoolTests")> _
    Public Sub ViewaSpoolTestsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.m_Controller.ViewaSpoolTests(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("NewaWelds")> _
    Public Sub NewaWeldsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.m_Controller.NewaWelds(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewaWelds")> _
    Public Sub ViewaWeldsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.m_Controller.ViewaWelds(m_CurrentRow)
        End If
    End Sub

    'Inizio parte modificabile di codice 'automatico'
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The base helper uses the clicked menu item to set the matching column of the current row
        ' to null.
        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Before the context menu opens, the helper adjusts its items for the current row.
        Me.m_BaseMethods.ContextMenu1PopupBase(contextMenu1, Me.m_CurrentRow)
    End Sub
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The tooltip text is built by the helper from the current row and the control under the
        ' mouse.
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting all text on entry lets typing replace the whole number.
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub
    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim parameters As String
        Dim row As DataRow = Nothing
        parameters = ""
        ' The prompt runs with empty parameters and no row; the selected aJobs row, if any, comes
        ' back as the result.
        Dim result As DataRow = aSpoolsController.SelectaJobsJobID(parameters, row)
        UpdateValuesaJobsJobID(result)
    End Sub
    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens the aJobs record linked to the current row; a returned row is written back as for
        ' the prompt.
        Dim result As DataRow = m_Controller.ShowaJobsJobID(m_CurrentRow)
        UpdateValuesaJobsJobID(result)
    End Sub
    Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
        ' A Nothing result leaves JobID unchanged.
        If Not result Is Nothing Then
            CType(Me.bindingSourceaSpools.Current, System.Data.DataRowView).Row("JobID") = result("JobID")
            ' The column is written straight into the DataRow, so ResetCurrentItem is needed for
            ' the bound controls to show the new value.
            Me.bindingSourceaSpools.ResetCurrentItem()
        End If
    End Sub
    'Fine parte modificabile di codice 'automatico'
End Class
End Namespace
