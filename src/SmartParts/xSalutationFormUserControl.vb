' A Windows Forms edit panel for a single salutation record, hosted as a CAB SmartPart whose
' controller is injected when it is built. Initialize points the binding source at the
' controller's dataset and registers it in the WorkItem. It then builds a GenericFormClass helper
' that styles the controls for the current mode and picks the current row: the first existing row
' for update, delete, select or copy, or a freshly added row with foreign-key values copied in for
' insert. Every command handler first passes through InValidState before asking the controller to
' Update. After an insert succeeds, ResumeBindingPostUpdate switches the form to Update mode.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinGrid
Imports System.Data
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports ValtatiaGeneric
Imports Deklarit.Win

Namespace SmartParts


    <SmartPart()> _
Public Class xSalutationFormUserControl
    Inherits UserControl
    Implements IBusinessComponentUserControl
    ''' <summary>
    ''' Filled by property injection. ChangeBinding, RegisterBindingSources and InValidState all
    ''' dereference it, so Initialize and the commands depend on injection having happened.
    ''' </summary>
    Private m_Controller As Controllers.xSalutationController
    ''' <summary>
    ''' Not created here; ChangeBinding replaces it with the controller's dataset, so it follows
    ''' whatever dataset the controller currently holds.
    ''' </summary>
    Dim dsxSalutationDataSet1 As ValtatiaGeneric.xSalutationDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.xSalutationDescription
    ''' <summary>
    ''' The record being edited, set only by Initialize and SaveAndNew. It is passed to the contacts
    ''' commands and to the null-item, context-menu and tooltip helpers.
    ''' </summary>
    Dim m_CurrentRow As ValtatiaGeneric.xSalutationDataSet.xSalutationRow
    Dim m_Mode As DeklaritMode
    Dim m_DataGrids As New ArrayList
    Dim m_FirstLevelName As String = "xSalutation"
    Dim m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept after Initialize so SaveAndNew can copy the same parent values into each new blank row.
    ''' </summary>
    Dim m_ForeignKeys As System.Data.DataRow


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        Localize()
        SetSize()
    End Sub


    Private Sub Localize()
        'Assign the localized display names here:
        label1SalutationName.Text = StringResources.xSalutationSalutationNameDescription


    End Sub

    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' Controller injected by the CAB framework when the SmartPart is built
    ''' </summary>
    <CreateNew(), System.ComponentModel.Browsable(False)> _
   Public Property xSalutationController() As Controllers.xSalutationController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.xSalutationController)
            m_Controller = Value
        End Set
    End Property

#Region "IBusinessComponentUserControl"

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            m_Mode = value
        End Set
    End Property

    <OnBuiltUp()> _
Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub

    Private Sub xSalutationFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
        Me.Text = StringResources.xSalutationDescription
        errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, _
                          ByVal foreignKeys As System.Data.DataRow, _
                          ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize


        ' Order matters here. ChangeBinding must run first so dsxSalutationDataSet1 is set before
        ' its xSalutation columns are handed to GenericFormClass.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xSalutation", m_Mode, dsxSalutationDataSet1, _
                                            dsxSalutationDataSet1.xSalutation.Columns, _
                                            Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()


        ' These modes expect the controller's dataset to already hold the record, and row 0 is
        ' taken as current. A copy also reuses that loaded row instead of adding a new one.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsxSalutationDataSet1.xSalutation(0)
        End If

        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew on the binding source appends a row to the bound table and returns a
            ' DataRowView, whose Row is cast to the typed row.
            m_CurrentRow = CType(CType(bindingSourcexSalutation.AddNew(), System.Data.DataRowView).Row, xSalutationDataSet.xSalutationRow)
            ' Each name returned by CopyForeignKeyValues is used as a control name. That control
            ' is made read-only and hidden together with its label, so the copied parent values
            ' cannot be edited.
            For Each controlName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(controlName, True)
                m_BaseMethods.GetLabelControl(controlName).Visible = False
                m_BaseMethods.GetControl(controlName).Visible = False
            Next
        End If

        SetFocusInFirstField()

    End Sub


    Private Sub SetFocusInFirstField()
        Me.textSalutationName.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The WorkItem key check stops the same binding source from being added twice when
        ' Initialize runs again in one WorkItem.
        If Not m_Controller.WorkItem.Items.Contains("xSalutation|xSalutation") Then
            m_Controller.WorkItem.Items.Add(bindingSourcexSalutation, "xSalutation|xSalutation")
        End If
    End Sub

    ''' <summary>
    ''' This functions is usefull to change the BindingSource DataSource.
    ''' </summary>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' Also called by SaveAndNew after the controller's dataset has been replaced, so the
        ' bindings follow the new instance.
        Me.bindingSourcexSalutation.DataSource = Me.m_Controller.DataSet
        Me.dsxSalutationDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> _
Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Sets DialogResult to OK without saving, which closes a modal parent form once editing
        ' has been committed and validated.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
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
                ' A successful save is followed by a brand-new dataset with one blank row.
                ' Rebinding, resetting the current row and copying foreign keys again prepares the
                ' form for the next entry without reopening it.
                m_Controller.DataSet = New ValtatiaGeneric.xSalutationDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.xSalutation(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub


    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Every row in the table is marked deleted, so the following Update sends deletions
            ' rather than edits.
            For Each l_row As DataRow In dsxSalutationDataSet1.xSalutation.Rows
                l_row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub


    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After the first save of an inserted row, the mode becomes Update and FormLoadStyle
        ' reapplies styling, so later saves update that row instead of inserting another.
        If Me.dsxSalutationDataSet1.xSalutation.Rows(0) IsNot Nothing Then
            'After insertion can't change mode to Insert
            If m_BaseMethods.IsInsert() Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the WorkItem is Active, EndEditBindingSource succeeds, and either the
    ''' form is in Delete mode or the validator reports no errors. Delete skips the error check so a
    ''' record that fails validation can still be removed.
    ''' </summary>
    Private Function InValidState() As Boolean
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            If GenericFormClass.EndEditBindingSource(bindingSourcexSalutation, m_Controller.WorkItem, Me) Then
                If m_BaseMethods.IsDelete() OrElse Not Me.errorProviderValidator1.HasErrors Then
                    Return True
                End If
                Return False
            End If
            Return False
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' COMMAND HANDLER: New
    ''' </summary>
    ''' <param name="sender">Sender of the command</param>
    ''' <param name="e">Event arguments</param>
    ''' <remarks>
    ''' Receives the command to create a new entitiy
    ''' </remarks>
    <LocalCommandHandler("NewxContacts")> _
    Public Sub NewxContactsHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Only proceeds after the pending edit is committed, then gives the controller the current
        ' salutation row as context for a new contact.
        If InValidState() Then m_Controller.NewxContacts(m_CurrentRow)
    End Sub

    ''' <summary>
    ''' COMMAND HANDLER: View
    ''' </summary>
    ''' <param name="sender">Sender of the command</param>
    ''' <param name="e">Event arguments</param>
    ''' <remarks>
    ''' Receives the command to view an entitiy
    ''' </remarks>
    <LocalCommandHandler("ViewxContacts")> _
    Public Sub ViewxContactsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then m_Controller.ViewxContacts(m_CurrentRow)
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Delegates to the shared helper, which needs the current row to know which field to
        ' clear.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)

    End Sub


    ''' <summary>
    ''' Selecting all text on entry lets typing replace the whole numeric value.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim numeric As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numeric.SelectAll()
    End Sub

#End Region


End Class
End Namespace
