' Provides a Windows Forms smart part that edits one row of a quote templates dataset owned by its
' controller. Initialize binds the binding source to the controller's dataset, registers that
' binding source in the work item, and builds a GenericFormClass helper that styles controls by
' mode. It then picks the current row: the first existing row for update, delete, select or copy,
' or a newly added row whose foreign key columns are filled, locked and hidden. Each command
' handler must pass InValidState before it calls the controller's Update or sets the parent form's
' dialog result. The controller must be assigned before Initialize, because ChangeBinding and
' RegisterBindingSources read it straight away.
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Components
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports System.ComponentModel
Imports System.Collections
Imports System.Windows.Forms
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Deklarit.Win
Imports Deklarit.Resources
Imports Infragistics.Win.UltraWinEditors
Imports NetAdvantage.Entities
Imports Infragistics.Win.Misc


Namespace SmartParts

<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aQuoteTemplatesFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

#Region " Construction and Finalization "

    ''' <summary>
    ''' Localize must run after InitializeComponent, because the labels it captions are created
    ''' there.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        Me.Localize()
        Me.SetSize()
    End Sub

    ''' <summary>
    ''' Each field label takes its caption from the string resources rather than from designer text.
    ''' </summary>
    Private Sub Localize()
        Me.label1QuoteTemplateDescription.Text = StringResources.aQuoteTemplatesQuoteTemplateDescriptionDescription
        Me.label1QuoteTemplateOperation.Text = StringResources.aQuoteTemplatesQuoteTemplateOperationDescription
        Me.label1QuoteTemplateRate.Text = StringResources.aQuoteTemplatesQuoteTemplateRateDescription
        Me.label1QuoteTemplateUnit.Text = StringResources.aQuoteTemplatesQuoteTemplateUnitDescription
        Me.label1QuoteTemplateExt.Text = StringResources.aQuoteTemplatesQuoteTemplateExtDescription
        Me.label1QuoteTemplateExtValue.Text = StringResources.aQuoteTemplatesQuoteTemplateExtValueDescription
        Me.label1QuoteTemplateSubbie.Text = StringResources.aQuoteTemplatesQuoteTemplateSubbieDescription
        Me.label1QuoteTemplateERW.Text = StringResources.aQuoteTemplatesQuoteTemplateERWDescription
        Me.label1QuoteTemplateLabour.Text = StringResources.aQuoteTemplatesQuoteTemplateLabourDescription
        Me.label1QuoteTemplateGroup.Text = StringResources.aQuoteTemplatesQuoteTemplateGroupDescription
        Me.label1QuoteTemplateOrder.Text = StringResources.aQuoteTemplatesQuoteTemplateOrderDescription
        Me.label1QuoteTemplateSectionID.Text = StringResources.aQuoteTemplatesQuoteTemplateSectionIDDescription
    End Sub

    Private Sub SetSize()
    End Sub

#End Region

    ''' <summary>
    ''' The ObjectBuilder CreateNew attribute makes the builder create a fresh controller and inject
    ''' it through this setter when the part is built up.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew(), Browsable(False)> _
    Public Property aQuoteTemplatesController() As aQuoteTemplatesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aQuoteTemplatesController)
            m_Controller = Value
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

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private m_Controller As aQuoteTemplatesController
    ''' <summary>
    ''' A typed reference to the controller's DataSet, reassigned only by ChangeBinding. It is stale
    ''' whenever the controller's dataset is replaced without a following ChangeBinding call.
    ''' </summary>
    Private dsaQuoteTemplatesDataSet1 As ValtatiaGeneric.aQuoteTemplatesDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aQuoteTemplatesDescription
    Private m_CurrentRow As ValtatiaGeneric.aQuoteTemplatesDataSet.aQuoteTemplatesRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aQuoteTemplates"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept so that SaveAndNew can copy the same parent key values into each fresh row.
    ''' </summary>
    Private m_ForeignKeys As DataRow


    ''' <summary>
    ''' Making this control the error provider's container lets the provider place its error icons
    ''' beside this control's editors.
    ''' </summary>
    Private Sub aQuoteTemplatesFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Active title
        Me.Text = StringResources.aQuoteTemplatesDescription
        Me.errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' The order matters here: ChangeBinding sets dsaQuoteTemplatesDataSet1, which GenericFormClass
    ''' needs for its columns. Mode must be stored before the helper is created, because the helper
    ''' reads it.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize


        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()

        m_Mode = mode

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aQuoteTemplates", m_Mode, dsaQuoteTemplatesDataSet1, dsaQuoteTemplatesDataSet1.aQuoteTemplates.Columns, Controls, m_DataGrids, m_AutoNumber)

        m_BaseMethods.FormLoadStyle()

        ' These modes, and copies, expect the controller's dataset to already hold a row; with an
        ' empty table, index 0 throws.
        If m_BaseMethods.IsUpdate OrElse m_BaseMethods.IsDelete OrElse m_BaseMethods.IsSelect OrElse isCopy Then
            m_CurrentRow = dsaQuoteTemplatesDataSet1.aQuoteTemplates(0)
        End If
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then
            ' AddNew appends a row to the bound table and returns its DataRowView, which is
            ' unwrapped here to the typed row.
            m_CurrentRow = CType(CType(bindingSourceaQuoteTemplates.AddNew(), DataRowView).Row, ValtatiaGeneric.aQuoteTemplatesDataSet.aQuoteTemplatesRow)


            ' CopyForeignKeyValues yields the names of the columns it filled from the parent row.
            ' Each such column is made read-only and both its label and editor are hidden, so the
            ' parent link cannot be edited. A copy skips this block, so its keys stay visible.
            For Each columnName As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                'Set Properties Read Only and set invisibles for base class
                m_BaseMethods.SetReadOnly(columnName, True)

                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False
            Next

        End If

        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textQuoteTemplateDescription.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The key check stops a second Initialize on the same work item from adding the binding
        ' source twice.
        If Not m_Controller.WorkItem.Items.Contains("aQuoteTemplates|aQuoteTemplates") Then m_Controller.WorkItem.Items.Add(bindingSourceaQuoteTemplates, "aQuoteTemplates|aQuoteTemplates")
    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' The typed cast throws if the controller holds a dataset of another type.
        Me.bindingSourceaQuoteTemplates.DataSource = m_Controller.DataSet
        dsaQuoteTemplatesDataSet1 = CType(m_Controller.DataSet, ValtatiaGeneric.aQuoteTemplatesDataSet)
    End Sub

#Region " Commands "

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' An OK dialog result closes the modal parent form without saving.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Save leaves the form open whatever Update returns.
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
                ' After a successful save, the controller gets a new dataset holding one blank
                ' row. The control is rebound to it, and the stored foreign keys are copied in, so
                ' the next record keeps the same parent.
                m_Controller.DataSet = New ValtatiaGeneric.aQuoteTemplatesDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aQuoteTemplates(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)

                SetFocusInFirstField()

            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Each row is marked for deletion, and the controller's Update then persists the
            ' removals. The form closes only if that update succeeds.
            For Each row As DataRow In dsaQuoteTemplatesDataSet1.aQuoteTemplates.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

#Region "Level FIgaro Only"
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After an insert has been saved, the mode is switched to Update and the form is restyled,
        ' so that later saves update the stored row instead of inserting it again.
        If Me.dsaQuoteTemplatesDataSet1.aQuoteTemplates.Rows(0) IsNot Nothing Then

            If m_BaseMethods.IsInsert Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If

        End If

    End Sub
#End Region

#End Region

    Private Function InValidState() As Boolean
        ' This returns True only when the work item is active and pending edits commit. A delete
        ' ignores validation errors, so a record with bad values can still be removed.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' EndEditBindingSource commits the binding source's pending edit; a false result
            ' leaves the state invalid.
            If GenericFormClass.EndEditBindingSource(bindingSourceaQuoteTemplates, m_Controller.WorkItem, Me) Then

                Return m_BaseMethods.IsDelete OrElse Not errorProviderValidator1.HasErrors

            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' The message box uses the component's description as its caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region "ContextMenu"
    ''' <summary>
    ''' The context menu handlers hand the sender and the current row to the shared helper. That
    ''' helper nulls a field, builds the popup menu and sets tooltips.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub


    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    ''' <summary>
    ''' Selecting all on entry means typing replaces the whole number instead of inserting into it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim neditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        neditor.SelectAll()
    End Sub

#End Region

End Class

End Namespace
