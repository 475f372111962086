Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports NetAdvantage.Controllers
Imports Deklarit.Win

Namespace SmartParts
<SmartPart()> _
Partial Public Class xUsersFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

    ''' <summary>
    ''' Controller behind every data operation on this control. It is supplied through the
    ''' xUsersController property, and Initialize, RegisterBindingSources and InValidState
    ''' dereference it, so it must be set before Initialize runs.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.xUsersController
    ''' <summary>
    ''' Rebound by ChangeBinding to the controller's DataSet, so it and bindingSourcexUsers always
    ''' refer to the same data set object.
    ''' </summary>
    Private dsxUsersDataSet1 As ValtatiaGeneric.xUsersDataSet
    Private m_BaseMethods As GenericFormClass

    Private m_FrameworkDescription As String = StringResources.xUsersDescription
    ''' <summary>
    ''' Row handed to the controller and to the GenericFormClass helpers by the command, menu and
    ''' tooltip handlers. It stays Nothing until Initialize or SaveAndNew assigns it.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.xUsersDataSet.xUsersRow
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
    Private m_DataGrids As System.Collections.ArrayList = New System.Collections.ArrayList
    Private m_FirstLevelName As String = "xUsers"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so that SaveAndNew can copy the same parent key values into each fresh
    ''' row it creates.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    Public Sub New()

        MyBase.New()

        Me.InitializeComponent()

        ' Label captions come from StringResources.
        Localize()
        SetSize()
    End Sub

    Private Sub Localize()
        Me.label1UserName.Text = StringResources.xUsersUserNameDescription
        Me.label1UserPassword.Text = StringResources.xUsersUserPasswordDescription
        Me.label1UserIsActive.Text = StringResources.xUsersUserIsActiveDescription
        Me.label1PrivilegeID.Text = StringResources.xUsersPrivilegeIDDescription
    End Sub

    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' The CreateNew attribute lets ObjectBuilder create and inject a new controller when this
    ''' control is built up.
    ''' </summary>
    <CreateNew()> _
    <Browsable(False)> _
    Public Property xUsersController() As NetAdvantage.Controllers.xUsersController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xUsersController)
            Me.m_Controller = Value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    '************** Program to WorkItem Integration **************

    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub xUsersFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.xUsersDescription
        Me.errorProvider1.ContainerControl = CType(Me, ContainerControl)
    End Sub

    ''' <summary>
    ''' Order matters here. ChangeBinding must run first so the binding source and dsxUsersDataSet1
    ''' point at the controller's DataSet before GenericFormClass is built from its xUsers columns.
    ''' m_Mode is also assigned before the helper is constructed, because the helper receives it.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "xUsers", Me.m_Mode, Me.dsxUsersDataSet1, Me.dsxUsersDataSet1.xUsers.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' In Update, Delete or Select mode, or when copying, the record is expected at index 0 of
        ' the loaded table. For example, Insert with isCopy True takes this branch and skips the
        ' next one, so the copied row is edited as the new record.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsxUsersDataSet1.xUsers(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew on the binding source adds a row to the xUsers table and makes it the current
            ' item, so the controls bind to it.
            Me.m_CurrentRow = CType(CType(Me.bindingSourcexUsers.AddNew(), DataRowView).Row, ValtatiaGeneric.xUsersDataSet.xUsersRow)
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
        Me.textUserName.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The guard keeps a single registration under the "xUsers|xUsers" ID in this WorkItem's
        ' Items, even if Initialize runs more than once.
        If Me.m_Controller.WorkItem.Items.Contains("xUsers|xUsers") = False Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourcexUsers, "xUsers|xUsers")
        End If
    End Sub

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' SaveAndNew calls this after replacing the controller's DataSet, so the controls and the
        ' field follow the new object.
        Me.bindingSourcexUsers.DataSource = Me.m_Controller.DataSet
        Me.dsxUsersDataSet1 = m_Controller.DataSet
    End Sub

    '**************** Begin of Local Command Section ****************

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Close does not save. It only sets the dialog result once pending edits have passed
        ' InValidState.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' The form stays open, and the result of Update is not checked.
            Me.m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        ' After a successful update, this replaces the data set with a fresh one holding one empty
        ' row and rebinds to it. It then reapplies the parent keys, returns to Insert mode and
        ' restyles the form through FormLoadStyle.
        If InValidState() Then
            If Me.m_Controller.Update(Me) Then
                Me.m_Controller.DataSet = New ValtatiaGeneric.xUsersDataSet
                DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                Me.ChangeBinding()
                Me.m_CurrentRow = Me.m_Controller.DataSet.xUsers(0)
                DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, m_ForeignKeys)
                Me.m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Dim row As DataRow
            ' Every row of the table is marked for deletion, and the following Update sends these
            ' deletions through the controller.
            For Each row In Me.dsxUsersDataSet1.xUsers.Rows
                row.Delete()
            Next
            ' The dialog closes only if the controller reports that the update succeeded.
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' Once a new record has been saved while in Insert mode, this switches the control and its
    ''' helper to Update mode, so later saves treat the record as existing.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        Dim row As DataRow
        row = Me.dsxUsersDataSet1.xUsers.Rows(0)
        If Not row Is Nothing Then
            If Me.m_BaseMethods.IsInsert Then
                Me.m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the WorkItem is Active and EndEditBindingSource commits the pending
    ''' edit. Outside Delete mode, validator errors then block the action. For example, Update mode
    ''' with errors gives (True AndAlso False) OrElse False, which is False, while Delete mode with
    ''' errors gives True.
    ''' </summary>
    Private Function InValidState() As Boolean
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourcexUsers, Me.m_Controller.WorkItem, Me) Then
                Return (Not Me.m_BaseMethods.IsDelete AndAlso Not Me.errorProviderValidator1.HasErrors) OrElse _
                    Me.m_BaseMethods.IsDelete
            Else
                Return False
            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' The caption is the framework description taken from StringResources.
        MessageBox.Show(msg, Me.m_FrameworkDescription, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    <LocalCommandHandler("NewxErrorLogging")> _
    Public Sub NewxErrorLoggingHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' Requiring a valid state commits pending edits on the current row before the
            ' controller opens the related error-logging entry.
            Me.m_Controller.NewxErrorLogging(Me.m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewxErrorLogging")> _
    Public Sub ViewxErrorLoggingHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' The same check applies before viewing the related entries for the current row.
            Me.m_Controller.ViewxErrorLogging(Me.m_CurrentRow)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clearing a field, building the context menu and showing tooltips are delegated to
        ' GenericFormClass, always against m_CurrentRow.
        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim numericEditor1 As UltraNumericEditor
        numericEditor1 = CType(sender, UltraNumericEditor)
        ' Selecting all on entry lets typing replace the whole number instead of inserting into
        ' it.
        numericEditor1.SelectAll()
    End Sub

    Private Sub CallPromptxPrivilegesPrivilegeID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        Dim row As DataRow
        row = Nothing
        Dim strCurrentField As String = ""
        ' The prompt is called with an empty field name and a Nothing row, and its returned row is
        ' applied by UpdateValuesxPrivilegesPrivilegeID.
        Dim result As System.Data.DataRow = xUsersController.SelectxPrivilegesPrivilegeID(strCurrentField, row)
        UpdateValuesxPrivilegesPrivilegeID(result)
    End Sub

    Private Sub CallViewxPrivilegesPrivilegeID(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As System.Data.DataRow = Nothing
        ' Unlike the prompt, the view passes the current row to the controller.
        result = Me.m_Controller.ShowxPrivilegesPrivilegeID(Me.m_CurrentRow)
        UpdateValuesxPrivilegesPrivilegeID(result)
    End Sub

    Private Sub UpdateValuesxPrivilegesPrivilegeID(ByVal result As System.Data.DataRow)
        ' A Nothing result, as when no selection is returned, leaves PrivilegeID unchanged.
        If Not (result Is Nothing) Then
            ' The value is written into the binding source's current row rather than through
            ' m_CurrentRow. ResetCurrentItem then makes the bound controls show the new value.
            CType(Me.bindingSourcexUsers.Current, DataRowView).Row("PrivilegeID") = result("PrivilegeID")
            Me.bindingSourcexUsers.ResetCurrentItem()
        End If
    End Sub

End Class
End Namespace
