' Edits a single xAttachment record in a control bound through bindingSourcexAttachment to the
' data set of an injected xAttachmentController. Initialize must run after injection: it rebinds
' to the controller's data set, registers the binding source in the WorkItem, builds the
' GenericFormClass helper, and picks the current row, either the existing first row or a newly
' added one. The Close, Save, SaveAndClose, SaveAndNew and DeleteInstance handlers each check
' InValidState before acting and save through m_Controller.Update. After a save,
' ResumeBindingPostUpdate turns an insert form into an update form. The attachment-type lookups
' write the chosen AttachmentTypeID back into the bound row.
Imports Deklarit.Practices.CompositeUI
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Practices.ObjectBuilder
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Win
Imports Microsoft.Practices.CompositeUI

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class xAttachmentFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

#Region "Constructors"
    ' <summary>
    'constructor 
    ' </summary>
    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Localize must follow InitializeComponent because it sets Text on label controls that
        ' InitializeComponent creates.
        Localize()
        SetSize()


        ' Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub Localize()
        Me.label1ForeignID.Text = StringResources.xAttachmentForeignIDDescription
        Me.label1AttachmentFileName.Text = StringResources.xAttachmentAttachmentFileNameDescription
        Me.label1AttachmentTypeID.Text = StringResources.xAttachmentAttachmentTypeIDDescription
    End Sub

#End Region

#Region "Methods"
    Private Sub SetSize()
    End Sub
#End Region


    ''' <summary>
    ''' CreateNew makes ObjectBuilder build a new controller and inject it here when the control is
    ''' built up. Initialize, the command handlers and the lookups all rely on this injection having
    ''' happened.
    ''' </summary>
    <CreateNew()> _
    <Browsable(False)> _
    Public Property xAttachmentController() As NetAdvantage.Controllers.xAttachmentController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As NetAdvantage.Controllers.xAttachmentController)
            m_Controller = value
        End Set
    End Property

    'm_Mode variable es la que se utiliza para manejar el estado del formulario, 
    'es necesario agregar esto para soportar diferentes modes en esta clase.

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            ' Only the field changes here, while m_BaseMethods keeps its own mode.
            ' ResumeBindingPostUpdate sets both to keep them in step.
            m_Mode = value
        End Set
    End Property

    ''' <summary>
    ''' ObjectBuilder calls this after all injection is done. It is the earliest point where
    ''' m_Controller may be used.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
        ' Everything has been built up, so access dependencies here.
    End Sub

    Private Sub xAttachmentFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' agregar una propiedad Text con la descripcion
        'del Business Entity
        Me.Text = StringResources.xAttachmentDescription
        Me.errorProvider1.ContainerControl = Me

    End Sub


    ''' <summary>
    ''' ChangeBinding runs first so dsxAttachmentDataSet1 is the controller's data set before
    ''' GenericFormClass captures it and before row 0 is read. m_ForeignKeys is stored for reuse by
    ''' SaveAndNew.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize

        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xAttachment", m_Mode, dsxAttachmentDataSet1, dsxAttachmentDataSet1.xAttachment.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()

        ' Update, delete, select and copy all edit the first row already loaded. This means the
        ' data set must hold at least one xAttachment row, or indexing row 0 throws.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse (m_BaseMethods.IsSelect()) OrElse isCopy Then
            m_CurrentRow = Me.dsxAttachmentDataSet1.xAttachment(0)

        End If


        ' A fresh insert appends a row through the binding source. Each column name returned by
        ' CopyForeignKeyValues is made read-only, and its editor and label are hidden, so the
        ' parent-supplied key cannot be edited.
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then

            m_CurrentRow = CType(CType(Me.bindingSourcexAttachment.AddNew(), DataRowView).Row, ValtatiaGeneric.xAttachmentDataSet.xAttachmentRow)
            For Each sTmp As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(sTmp, True)
                m_BaseMethods.GetLabelControl(sTmp).Visible = False
                m_BaseMethods.GetControl(sTmp).Visible = False
            Next
        End If

        Me.SetFocusInFirstField()
    End Sub


    Private Sub SetFocusInFirstField()
        Me.textForeignID.Focus()
    End Sub

    ''' <summary>
    ''' The key check adds the binding source to the WorkItem only once. If Initialize runs again,
    ''' the first registered binding source stays in place.
    ''' </summary>
    Private Sub RegisterBindingSources()
        If Not m_Controller.WorkItem.Items.Contains("xAttachment|xAttachment") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourcexAttachment, "xAttachment|xAttachment")
        End If
    End Sub
    ''' <summary>
    ''' Both the binding source and the designer data-set field are pointed at the controller's data
    ''' set. SaveAndNew calls this again after it swaps in a new data set.
    ''' </summary>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourcexAttachment.DataSource = m_Controller.DataSet
        Me.dsxAttachmentDataSet1 = m_Controller.DataSet

    End Sub

#Region "Command Handlers"


    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Setting DialogResult on the modal parent form closes it without saving.
        If (Me.InValidState()) Then
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Saves but leaves the form open, whatever Update returns.
        If (Me.InValidState()) Then
            m_Controller.Update(Me)
        End If

    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (Me.InValidState()) Then
            ' The form closes only when Update reports success, so a failed save keeps the user's
            ' edits on screen.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (Me.InValidState()) Then
            If m_Controller.Update(Me) Then
                ' After a successful save, a fresh data set with one empty row replaces the old
                ' one and is rebound. The stored foreign keys are copied in again so the next
                ' record belongs to the same parent.
                m_Controller.DataSet = New ValtatiaGeneric.xAttachmentDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.xAttachment(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)

                SetFocusInFirstField()
            End If
        End If

    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (Me.InValidState()) Then
            ' Every row is marked deleted, and Update then persists the deletions. InValidState
            ' lets this through even when the validator has errors, because the mode is delete.
            For Each dr As DataRow In Me.dsxAttachmentDataSet1.xAttachment.Rows
                dr.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

#End Region

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Me.dsxAttachmentDataSet1.xAttachment.Rows(0) IsNot Nothing Then

            ' Once an inserted record has been saved, the form switches to Update mode and
            ' restyles, so later saves update that record instead of inserting it again.
            If (m_BaseMethods.IsInsert()) Then
                Me.m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()

            End If
        End If
    End Sub

#Region "Private Methods"
    Private Function InValidState() As Boolean
        ' Commands act only while the WorkItem is active and the pending edit has been ended.
        ' Otherwise they do nothing.
        If (m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourcexAttachment, m_Controller.WorkItem, Me) Then
                ' In delete mode validation errors are ignored; in other modes the command
                ' proceeds only when errorProviderValidator1 reports no errors.
                Return (Me.m_BaseMethods.IsDelete() OrElse (Not Me.errorProviderValidator1.HasErrors))
            End If
        End If
        Return False
    End Function
    Private Sub ShowMessage(ByVal msg As String)
        ' The entity description is used as the message box caption.
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The context menu, tooltip and set-null handlers all pass m_CurrentRow to the shared
        ' GenericFormClass logic, so they act on the row chosen in Initialize or SaveAndNew.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Retrieve the desired row
        Dim fld As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' Select the text in the cell when the cell is activated
        fld.SelectAll()
    End Sub


#End Region
#Region " Callers "
    Private Sub CallPromptxAttachmentTypeAttachmentTypeID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim whereSql As String
        Dim rowForeignKey As DataRow = Nothing
        ' An empty filter and no foreign-key row are passed, so the attachment-type lookup is not
        ' narrowed by any parent.
        whereSql = ""
        'Lookup Anidado que su FK el el primer nivel de Padres de xAttachment
        Dim result As DataRow = Me.xAttachmentController.SelectxAttachmentTypeAttachmentTypeID(whereSql, rowForeignKey)
        Me.UpdateValuesxAttachmentTypeAttachmentTypeID(result)
    End Sub
    Private Sub CallViewxAttachmentTypeAttachmentTypeID(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens the attachment type referenced by the current row. Any row it returns is applied
        ' the same way as a lookup result.
        Dim result As DataRow = m_Controller.ShowxAttachmentTypeAttachmentTypeID(m_CurrentRow)
        Me.UpdateValuesxAttachmentTypeAttachmentTypeID(result)
    End Sub
    Private Sub UpdateValuesxAttachmentTypeAttachmentTypeID(ByVal result As DataRow)
        ' A Nothing result, as from a cancelled lookup, leaves the row unchanged. Otherwise the
        ' value is written to the binding source's current row, and ResetCurrentItem refreshes the
        ' bound editors.
        If Not result Is Nothing Then
            CType(Me.bindingSourcexAttachment.Current, DataRowView).Row.Item("AttachmentTypeID") = result.Item("AttachmentTypeID")
            bindingSourcexAttachment.ResetCurrentItem()

        End If

    End Sub
#End Region

#Region "Member Variables"
    Private m_Controller As NetAdvantage.Controllers.xAttachmentController
    Private m_BaseMethods As GenericFormClass
    ''' <summary>
    ''' This is used both as the form caption and as the message box caption.
    ''' </summary>
    Private m_FrameworkDescription As String = StringResources.xAttachmentDescription
    Private m_CurrentRow As ValtatiaGeneric.xAttachmentDataSet.xAttachmentRow
    Private m_Mode As DeklaritMode
    ''' <summary>
    ''' This empty list and m_AutoNumber are handed to GenericFormClass in Initialize.
    ''' </summary>
    Private m_DataGrids As System.Collections.ArrayList = New System.Collections.ArrayList()
    Private m_FirstLevelName As String = "xAttachment"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' This is the parent key row from Initialize, copied into each new row that SaveAndNew
    ''' creates.
    ''' </summary>
    Private m_ForeignKeys As DataRow
#End Region

End Class
End Namespace
