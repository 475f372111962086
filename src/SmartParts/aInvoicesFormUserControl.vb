' Windows Forms smart part for editing one row of the controller's aInvoices dataset. The
' controller must be injected before Initialize runs. Initialize binds to the controller's
' dataset, registers the binding source with the work item and builds the GenericFormClass helper
' for the current mode. It then either takes the existing first row or adds a new one. The Save,
' SaveAndClose, SaveAndNew, Close and Delete commands first pass InValidState, and most then call
' the controller's Update, closing the parent dialog with OK on success.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports ValtatiaGeneric
Imports StringResources = NetAdvantage.StringResources
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Win
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies

Imports NetAdvantage.Controllers

Namespace SmartParts

<SmartPart()> _
Public Class aInvoicesFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl
    ''' <summary>
    ''' Filled through the CreateNew property below; ChangeBinding and RegisterBindingSources
    ''' dereference it, so it must be set before Initialize runs.
    ''' </summary>
    Private m_Controller As aInvoicesController
    ''' <summary>
    ''' Not created here: ChangeBinding points it at the controller's DataSet, so both refer to the
    ''' same object until SaveAndNew replaces the controller's dataset and rebinds.
    ''' </summary>
    Private dsaInvoicesDataSet1 As aInvoicesDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aInvoicesDescription
    ''' <summary>
    ''' Row being edited, taken either from index 0 of the table or from AddNew; the context menu,
    ''' tooltip and null-item handlers hand it to the helper.
    ''' </summary>
    Private m_CurrentRow As aInvoicesDataSet.aInvoicesRow
    Private m_Mode As DeklaritMode

    ' Atributos de la informacion a mostrar en la grilla
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aInvoices"
    Private m_AutoNumber As Boolean = True

    ''' <summary>
    ''' Kept from Initialize so that SaveAndNew can copy the same parent key values into each fresh
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Localize()
        Me.SetSize()
    End Sub
    Private Sub Localize()
        Me.label1InvoiceDescription.Text = StringResources.aInvoicesInvoiceDescriptionDescription
    End Sub
    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' Browsable(False) keeps the property out of the designer grid, and CreateNew has
    ''' ObjectBuilder supply a new controller when the part is built.
    ''' </summary>
    <Browsable(False), CreateNew()> _
 Public Property aInvoicesController() As aInvoicesController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As aInvoicesController)
            m_Controller = value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            Me.m_Mode = value
        End Set
    End Property

    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub aInvoicesFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aInvoicesDescription
        Me.errorProvider1.ContainerControl = Me

    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As System.Data.DataRow, ByVal isCopy As Boolean) _
            Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize

        Me.ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aInvoices", m_Mode, Me.dsaInvoicesDataSet1, Me.dsaInvoicesDataSet1.aInvoices.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' In update, delete, select or copy mode the dataset is expected to already hold the
        ' record at index 0.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaInvoicesDataSet1.aInvoices.Item(0)
        End If
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            Me.m_CurrentRow = _
                CType(Me.bindingSourceaInvoices.AddNew, DataRowView).Row
            Dim aProperty As String
            ' Each property name returned for a copied foreign key is made read-only, and its
            ' label and control are hidden, because its value comes from the parent row.
            For Each aProperty In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(aProperty, True)

                ' Hides the Label and the Textbox
                m_BaseMethods.GetLabelControl(aProperty).Visible = False
                m_BaseMethods.GetControl(aProperty).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        ' Text control.
        Me.textInvoiceDescription.Focus()
    End Sub
    Private Sub RegisterBindingSources()
        ' The key is checked first so that calling Initialize again on the same work item adds no
        ' duplicate entry.
        If Not m_Controller.WorkItem.Items.Contains("aInvoices|aInvoices") Then
            m_Controller.WorkItem.Items.Add(bindingSourceaInvoices, "aInvoices|aInvoices")
        End If
    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' Call this again whenever the controller's dataset is replaced, so that the binding
        ' source and the field follow the new object.
        bindingSourceaInvoices.DataSource = m_Controller.DataSet
        dsaInvoicesDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> _
 Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub


    <LocalCommandHandler("Save")> _
 Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return
        m_Controller.Update(Me)
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
 Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return
        ' The dialog closes only when Update reports success, so a failed save leaves the form
        ' open for correction.
        If m_Controller.Update(Me) Then
            Me.ParentForm.DialogResult = DialogResult.OK

        End If
    End Sub
    <LocalCommandHandler("SaveAndNew")> _
     Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return
        If m_Controller.Update(Me) Then
            ' After a successful save, a blank one-row dataset replaces the controller's dataset
            ' and the form is rebound to it. Parent keys are copied into the new row, while
            ' controls hidden by Initialize stay as they are.
            Me.m_Controller.DataSet = New aInvoicesDataSet
            DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
            ChangeBinding()
            Me.m_CurrentRow = Me.m_Controller.DataSet.aInvoices.Item(0)
            DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, m_ForeignKeys)
            SetFocusInFirstField()
        End If
    End Sub
    <LocalCommandHandler("DeleteInstance")> _
Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.InValidState() Then Exit Sub
        ' Every row in the table is marked deleted, and Update then submits the deletions.
        ' InValidState ignores validation errors in delete mode.
        For Each row As DataRow In Me.dsaInvoicesDataSet1.aInvoices.Rows
            row.Delete()
        Next
        If m_Controller.Update(Me) Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Not Me.dsaInvoicesDataSet1.aInvoices.Rows.Item(0) Is Nothing Then
            ' Only insert mode is switched, because once the first save has stored the row, later
            ' saves must be updates. FormLoadStyle reapplies the form style for the new mode.
            If m_BaseMethods.IsInsert Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is active, pending edits commit to the binding source, and
    ''' validation allows the command.
    ''' </summary>
    Private Function InValidState() As Boolean
        ' The checks run in this order: EndEdit is attempted only while the work item is active,
        ' and validation errors count only when the form is not in delete mode.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaInvoices, Me.m_Controller.WorkItem, Me) Then

                Return m_BaseMethods.IsDelete OrElse Not errorProviderValidator1.HasErrors
            End If
        End If
        Return False
    End Function


    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' The implicit cast relies on Option Strict Off, so this handler must be attached only to
        ' UltraNumericEditor controls; a sender of any other type makes the assignment fail.
        Dim NumericEdit As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
        NumericEdit.SelectAll()

    End Sub


End Class
End Namespace
