' A Windows Forms smart part that edits the single xDepartment row of a typed data set owned by an
' injected controller, with behavior that depends on the insert, update, delete or select mode.
' Initialize must run after the controller is injected: it points the binding at the controller's
' data set, registers the binding source with the work item, builds the GenericFormClass helper,
' then picks or creates the current row. Every command handler first calls InValidState, which
' commits pending edits and checks validation, and only then calls the controller.
' ResumeBindingPostUpdate moves an inserted record into update mode.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeKlarit.Practices.CompositeUI.SmartParts
Imports System
Imports System.Data
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports DeKlarit.Practices.CompositeUI.BuilderStrategies
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.Utility
Imports ValtatiaGeneric
Imports DeKlarit.Win.Helper
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
    '''<summary>
    ''' Summary description for xDepartmentFormUserControl.
    '''</summary>
    ''' 
    <SmartPart()> _
    Partial Public Class xDepartmentFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements IBusinessComponentUserControl

#Region "Declaration"

        Private m_Controller As xDepartmentController
        Private dsxDepartmentDataSet1 As xDepartmentDataSet
        Private m_BaseMethods As GenericFormClass
        ''' <summary>
        ''' Used as the caption of message boxes and handed to the GenericFormClass helper.
        ''' </summary>
        Private m_FrameworkDescription As String = StringResources.xDepartmentDescription
        Private m_CurrentRow As xDepartmentDataSet.xDepartmentRow
        Private m_Mode As DeklaritMode

        ''' <summary>
        ''' Passed empty to the helper; no grid is added to it here.
        ''' </summary>
        Private m_DataGrids As ArrayList = New ArrayList()
        Private m_FirstLevelName As String = "xDepartment"
        ''' <summary>
        ''' Handed to the helper together with the column set when it is built in Initialize.
        ''' </summary>
        Private m_AutoNumber As Boolean = True
        'Foreign keys used in SaveAndNew
        Private m_ForeignKeys As DataRow

#End Region

#Region "Constructor"

        Public Sub New()
            MyBase.New()

            'This call is required by the Win Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

            Localize()
            ' Its body is empty, so nothing is resized.
            SetSize()
        End Sub

        Private Sub Localize()

            Me.label1DepartmentCode.Text = StringResources.xDepartmentDepartmentCodeDescription
            Me.label1DepartmentName.Text = StringResources.xDepartmentDepartmentNameDescription
            Me.label1DepartmentIsActive.Text = StringResources.xDepartmentDepartmentIsActiveDescription
        End Sub

        Private Sub SetSize()

        End Sub


        ''' <summary>
        ''' CreateNew makes ObjectBuilder inject a new controller when the control is built.
        ''' ChangeBinding, RegisterBindingSources and InValidState all dereference it, so it must be
        ''' set before Initialize.
        ''' </summary>
        <Browsable(False), CreateNew()> _
        Public Property xDepartmentController() As xDepartmentController
            Get
                Return m_Controller
            End Get
            Set(ByVal value As xDepartmentController)
                m_Controller = value
            End Set
        End Property

        Public Property Mode() As DeklaritMode _
            Implements IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As DeklaritMode)
                m_Mode = Value
            End Set
        End Property


        ''' <summary>
        ''' Runs after build-up through the OnBuiltUp strategy; there are no child controls to
        ''' register, so the body is empty.
        ''' </summary>
        <BuilderStrategies.OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls


        End Sub

        ''' <summary>
        ''' Uses the description resource as the control text and attaches the error provider to
        ''' this control.
        ''' </summary>
        Private Sub xDepartmentFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

            Me.Text = StringResources.xDepartmentDescription
            errorProvider1.ContainerControl = Me
        End Sub

        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ' Must come first, so that dsxDepartmentDataSet1 is the controller's data set before
            ' the helper stores it and before rows are read from it.
            ChangeBinding()
            Me.m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            Me.m_Mode = mode
            Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "xDepartment", Me.m_Mode, Me.dsxDepartmentDataSet1, Me.dsxDepartmentDataSet1.xDepartment.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
            Me.m_BaseMethods.FormLoadStyle()
            ' In these modes, and for a copy, the row is expected to be loaded already; an empty
            ' table makes index 0 throw.
            If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
                Me.m_CurrentRow = Me.dsxDepartmentDataSet1.xDepartment(0)
            End If
            If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' Adds the row through the binding source so the controls bind to it, then unwraps
                ' the DataRowView to the typed row.
                Me.m_CurrentRow = CType(CType(Me.bindingSourcexDepartment.AddNew(), DataRowView).Row, xDepartmentDataSet.xDepartmentRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                    ' Each column filled from foreignKeys becomes read-only, and its editor and
                    ' label are hidden.
                    Me.m_BaseMethods.SetReadOnly(columnName, True)
                    Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                    Me.m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            Me.textDepartmentCode.Focus()
        End Sub

        Private Sub RegisterBindingSources()
            ' The fixed key "xDepartment|xDepartment" stops a second Initialize from registering
            ' the same binding source twice.
            If Not m_Controller.WorkItem.Items.Contains("xDepartment|xDepartment") Then
                m_Controller.WorkItem.Items.Add(Me.bindingSourcexDepartment, "xDepartment|xDepartment")
            End If

        End Sub

        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding

            Me.bindingSourcexDepartment.DataSource = m_Controller.DataSet
            ' The field and the binding source must refer to the same data set, or edits and
            ' deletes would touch different rows.
            Me.dsxDepartmentDataSet1 = m_Controller.DataSet

        End Sub

        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As System.Object, ByVal e As System.EventArgs)

            ' Closes the dialog with OK without saving, as long as the pending edit can be
            ' committed and validation passes.
            If InValidState() Then
                Me.ParentForm.DialogResult = DialogResult.OK

            End If
        End Sub


        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Update(Me)
            End If
        End Sub


        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' The dialog closes only when the controller reports a successful update; on
                ' failure the form stays open with its data.
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                If m_Controller.Update(Me) Then
                    'We then clean the dataset and add a new empty row
                    m_Controller.DataSet = New xDepartmentDataSet
                    ' The fresh data set gets one empty row, which index 0 below then reads.
                    DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                    ' Rebinds to the new data set; without this the controls would still show the
                    ' record just saved.
                    Me.ChangeBinding()
                    m_CurrentRow = Me.m_Controller.DataSet.xDepartment(0)

                    'Copy the foreign keys in current if...
                    'SaveAndNew was called from a Detail part
                    DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)

                    ' The form returns to insert mode and is restyled, since the new row has not
                    ' been saved yet.
                    m_Mode = DeklaritMode.Insert
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()

                    SetFocusInFirstField()
                End If
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Overloads Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            ' Marks every row as deleted, then lets the controller send the deletions; the dialog
            ' closes only if that update succeeds.
            If InValidState() Then
                ' ReSharper disable LoopVariableIsNeverChangedInsideLoop
                For Each dr As DataRow In dsxDepartmentDataSet1.xDepartment.Rows
                    ' ReSharper restore LoopVariableIsNeverChangedInsideLoop
                    dr.Delete()
                Next
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Me.dsxDepartmentDataSet1.xDepartment.Rows(0) IsNot Nothing Then
                ' Only an insert changes mode: once the row is stored, later saves must run as
                ' updates.
                If m_BaseMethods.IsInsert() Then
                    m_Mode = DeklaritMode.Update
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If
            End If

        End Sub

        ''' <summary>
        ''' Returns True only when the work item is active, the binding source's pending edit ends
        ''' without error, and there are no validator errors. Delete mode skips the error check so
        ''' that an invalid record can still be deleted.
        ''' </summary>
        Private Function InValidState() As Boolean
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(Me.bindingSourcexDepartment, Me.m_Controller.WorkItem, Me) Then

                    If Not m_BaseMethods.IsDelete() AndAlso Me.errorProviderValidator1.HasErrors Then
                        Return False
                    Else
                        Return True
                    End If

                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            ' Uses the department description as the caption of an information box with a single
            ' OK button.
            MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub


        '*********************************************************
        '* The following handlers handle the NewxContacts and ViewxContacts
        '* commands.

        <LocalCommandHandler("NewxContacts")> _
        Public Sub NewxContactsHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Passes the current department row to the controller so it can open a new
                ' contact.
                m_Controller.NewxContacts(m_CurrentRow)
            End If
        End Sub

        <LocalCommandHandler("ViewxContacts")> _
        Public Sub ViewxContactsHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Like the handler above, but asks the controller to show contacts for the current
                ' row.
                m_Controller.ViewxContacts(m_CurrentRow)
            End If
        End Sub

        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The helper uses the current row to set the field behind the clicked menu item to
            ' null.
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The helper uses the current row to prepare the context menu before it appears.
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub


        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The helper fills toolTip1 for the control under the mouse, using the current row.
            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub


        Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

            Dim edit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
            edit = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ' Selecting the whole value on entry makes typing replace it instead of adding to it.
            edit.SelectAll()
        End Sub

#End Region

    End Class
End Namespace
