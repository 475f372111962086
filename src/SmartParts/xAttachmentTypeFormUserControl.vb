' Edits one xAttachmentType record in a CompositeUI smart part, bound through a binding source to
' the data set that the injected controller owns. Initialize must run after the controller is set:
' it binds to the controller's data set, registers the binding source in the work item, builds the
' GenericFormClass helper that styles the controls for the mode, and picks the current row. The
' Save, SaveAndClose, SaveAndNew and DeleteInstance commands, and the two child-record commands,
' must first pass InValidState before they call the controller. m_CurrentRow and m_BaseMethods are
' shared by the command, context-menu and tooltip handlers.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.Collections
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.Controllers
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports ValtatiaGeneric

Namespace SmartParts
''' <summary>
''' Marked as a smart part so the CompositeUI container can host it; it implements the
''' business-component contract that the host drives through Initialize, ChangeBinding, Mode and
''' ResumeBindingPostUpdate.
''' </summary>
<SmartPart()> Public Class xAttachmentTypeFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

    Dim m_Controller As NetAdvantage.Controllers.xAttachmentTypeController
    Private dsxAttachmentTypeDataSet1 As xAttachmentTypeDataSet
    Dim m_BaseMethods As GenericFormClass
    Dim m_FrameworkDescription As String = StringResources.xAttachmentTypeDescription
    Dim m_CurrentRow As xAttachmentTypeDataSet.xAttachmentTypeRow
    Dim m_Mode As DeklaritMode
    ''' <summary>
    ''' Nothing in this control adds to this list; it is handed empty to GenericFormClass.
    ''' </summary>
    Dim m_DataGrids As New ArrayList
    Dim m_FirstLevelName As String = "xAttachmentType"
    Dim m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Parent key values kept from Initialize, so SaveAndNew can copy them into each fresh row.
    ''' </summary>
    Dim m_ForeignKeys As DataRow

    '------------------------------------------------------------------------------------------------------------
    Sub New()
        MyBase.New()
        InitializeComponent()
        ' Replaces the designer label captions with resource strings; SetSize is empty, so
        ' construction only builds and localizes.
        Localize()
        SetSize()
    End Sub
    '------------------------------------------------------------------------------------------------------------
    Private Sub Localize()

        label1AttachmentTypeDescription.Text = StringResources.xAttachmentTypeAttachmentTypeDescriptionDescription
        label1AttachmentTypeIsActive.Text = StringResources.xAttachmentTypeAttachmentTypeIsActiveDescription
    End Sub

    Private Sub SetSize()

    End Sub
    '------------------------------------------------------------------------------------------------------------
    <Browsable(False), CreateNew()> Public Property xAttachmentTypeController() As NetAdvantage.Controllers.xAttachmentTypeController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xAttachmentTypeController)
            ' The CreateNew attribute lets the builder create and inject the controller;
            ' Initialize and every command dereference it, so it must be set first.
            m_Controller = Value
        End Set
    End Property

    '------------------------------------------------------------------------------------------------------------
    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property
    '------------------------------------------------------------------------------------------------------------


    ''' ///////////////////////////////////////////////////////////////////////////////////////////////
    ''' End Of Creation
    ''' ///////////////////////////////////////////////////////////////////////////////////////////////
    ''' 
    <OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub

    Private Sub xAttachmentTypeFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.xAttachmentTypeDescription
        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' ChangeBinding must run first because it sets dsxAttachmentTypeDataSet1, which the
        ' GenericFormClass constructor below receives together with its column collection.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xAttachmentType", m_Mode, dsxAttachmentTypeDataSet1, dsxAttachmentTypeDataSet1.xAttachmentType.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' Update, delete, select and copy all work on the row already loaded at index 0, so a copy
        ' in insert mode edits that loaded row instead of adding a blank one.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsxAttachmentTypeDataSet1.xAttachmentType(0)
        End If
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew on the binding source appends a blank row to the bound table and returns its
            ' DataRowView; the Row behind that view is the typed row being inserted.
            m_CurrentRow = CType(CType(bindingSourcexAttachmentType.AddNew(), DataRowView).Row, xAttachmentTypeDataSet.xAttachmentTypeRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(columnName, True)
                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textAttachmentTypeDescription.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The binding source is added under this key only once per work item; if the key is
        ' already present, the entry already there is kept.
        If Not m_Controller.WorkItem.Items.Contains("xAttachmentType|xAttachmentType") Then
            m_Controller.WorkItem.Items.Add(bindingSourcexAttachmentType, "xAttachmentType|xAttachmentType")
        End If
    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        bindingSourcexAttachmentType.DataSource = m_Controller.DataSet
        dsxAttachmentTypeDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' must validate the current entity instance
        If InValidState() Then
            ' Setting DialogResult on the modal parent form closes it; Close saves nothing.
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        ' must validate the current entity instance
        If InValidState() Then
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        ' must validate the current entity instance
        If InValidState() Then
            ' The form closes only when Update reports success; on failure it stays open with the
            ' data unchanged.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
                Return
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        ' must validate the current entity instance
        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' After a successful save, a new data set with one empty row replaces the old one,
                ' gets rebound and receives the parent keys again, and the form is restyled as an
                ' insert.
                m_Controller.DataSet = New xAttachmentTypeDataSet
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.xAttachmentType(0)
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
                SetFocusInFirstField()
            End If

        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        ' must validate the current entity instance
        If InValidState() Then

            ' Every row in the table is marked deleted, so the following Update sends a delete for
            ' each row the control holds.
            For Each r As DataRow In dsxAttachmentTypeDataSet1.xAttachmentType.Rows
                r.Delete()
            Next

            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
                Return
            End If
        End If

    End Sub


    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' Runs after an update. It switches to update mode only when the base methods report an
        ' insert.
        If dsxAttachmentTypeDataSet1.xAttachmentType.Rows(0) IsNot Nothing Then
            ' After an insert is saved, later saves of the same record are handled as updates.
            If m_BaseMethods.IsInsert Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()

            End If
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' must validate the current entity instance
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then

            ' Commits any pending edit in the binding source; if that commit fails, the command
            ' stops.
            If Not (GenericFormClass.EndEditBindingSource(Me.bindingSourcexAttachmentType, _
                                                    m_Controller.WorkItem, Me)) Then
                Return False
            End If

            ' In delete mode, validator errors are ignored, so a record with invalid fields can
            ' still be deleted.
            If Not m_BaseMethods.IsDelete AndAlso (Me.errorProviderValidator1.HasErrors) Then
                Return False
            End If

            Return True
        Else
            ' Commands do nothing while the work item is not active.
            Return False
        End If

    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' Shows an information box titled with the entity description.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' ///////////////////////////////////////////////////////////////////////////////////////////////
    '''  Commands to be run in this control
    ''' ///////////////////////////////////////////////////////////////////////////////////////////////
    ''' 


    <LocalCommandHandler("NewxAttachment")> Public Sub NewxAttachmentHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The current row is validated and committed before the controller opens a new child
        ' record for it.
        If Not InValidState() Then Return

        m_Controller.NewxAttachment(m_CurrentRow)

    End Sub

    <LocalCommandHandler("ViewxAttachment")> Public Sub ViewxAttachmentHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return

        m_Controller.ViewxAttachment(m_CurrentRow)

    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The context menu, null-item and tooltip handlers all delegate to GenericFormClass with
        ' the current row.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim UCM As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' Selecting all text on entry lets typing replace the whole number.
        UCM.SelectAll()
    End Sub

End Class
End Namespace
