' Edits one aVariationsSummary record through controls bound to a dataset owned by an injected
' controller. The controller must be set before Initialize is called, because Initialize rebinds
' to the controller's dataset and registers the binding source in its work item. Initialize also
' builds a GenericFormClass helper that styles the form for the mode and picks or creates the row
' being edited. The Close, Save, SaveAndClose, SaveAndNew and DeleteInstance command handlers each
' check InValidState first, and all but Close then hand the form to the controller's Update.
' ResumeBindingPostUpdate moves an inserted record into update mode, and the lookup buttons copy a
' chosen JobID or ChargeTypeID into the current row.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports NetAdvantage.Controllers
Imports DeKlarit.Win.Helper
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Collections

Namespace SmartParts
<SmartPart()> _
Public Class aVariationsSummaryFormUserControl
	Inherits UserControl
	Implements IBusinessComponentUserControl

#Region "Properties"


	''' <summary>
	''' Supplies the dataset, work item, Update and lookup dialogs; ChangeBinding and
	''' RegisterBindingSources dereference it, so it must be assigned before Initialize.
	''' </summary>
	Private m_Controller As aVariationsSummaryController

	''' <summary>
	''' ChangeBinding replaces this with the controller's dataset, so after Initialize the
	''' designer-created instance is no longer the one being edited.
	''' </summary>
	Private dsaVariationsSummaryDataSet1 As ValtatiaGeneric.aVariationsSummaryDataSet

	''' <summary>
	''' Created only in Initialize; InValidState, ResumeBindingPostUpdate and the context menu and
	''' tooltip handlers all use it, so they need Initialize to have run.
	''' </summary>
	Private m_BaseMethods As GenericFormClass

	Private m_FrameworkDescription As String = StringResources.aVariationsSummaryDescription

	''' <summary>
	''' The row being edited, passed to the helper's null-item, context menu and tooltip routines
	''' and to the view dialogs; Initialize sets it and SaveAndNew replaces it.
	''' </summary>
	Private m_CurrentRow As ValtatiaGeneric.aVariationsSummaryDataSet.aVariationsSummaryRow

	Private m_Mode As DeklaritMode

	''' <summary>
	''' Handed to GenericFormClass as its grid list; nothing in this form adds to it, so it stays
	''' empty.
	''' </summary>
	Private m_DataGrids As ArrayList = New System.Collections.ArrayList()

	Private m_FirstLevelName As String = "aVariationsSummary"

	Private m_AutoNumber As Boolean = True

	''' <summary>
	''' Kept from Initialize so SaveAndNew can stamp the same foreign key values onto each fresh
	''' row.
	''' </summary>
	Private m_ForeignKeys As DataRow



#End Region


#Region "Constructors"

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''     Constructor de la Forma para la entidad aVariationsSummary
	''' </summary>
	''' -----------------------------------------------------------------------------
	Public Sub New()

		MyBase.New()

		'''''''''''''''''''' This call is required by the Windows Form Designer. ''''''''''''''''''''
		InitializeComponent()

		' Runs after InitializeComponent because it writes to labels the designer creates; SetSize
		' is currently empty.
		Localize()
		SetSize()

	End Sub
#End Region

#Region "Localization"

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''     Setea el idioma de la Forma para la entidad aVariationsSummary
	''' </summary>
	''' -----------------------------------------------------------------------------
	Private Sub Localize()

		'Localize
		label1JobID.Text = StringResources.aVariationsSummaryJobIDDescription
		label1ChargeTypeID.Text = StringResources.aVariationsSummaryChargeTypeIDDescription
		label1VariationSummaryCharge.Text = StringResources.aVariationsSummaryVariationSummaryChargeDescription
		label1VariationSummaryQuantity.Text = StringResources.aVariationsSummaryVariationSummaryQuantityDescription
		label1VariationSummaryQuoted.Text = StringResources.aVariationsSummaryVariationSummaryQuotedDescription
		label1VariationSummaryVariance.Text = StringResources.aVariationsSummaryVariationSummaryVarianceDescription
		label1VariationSummaryTotal.Text = StringResources.aVariationsSummaryVariationSummaryTotalDescription
		label1VariationSummaryVarianceTotal.Text = StringResources.aVariationsSummaryVariationSummaryVarianceTotalDescription
		label1VariationSummaryNumber.Text = StringResources.aVariationsSummaryVariationSummaryNumberDescription
	End Sub
#End Region

#Region "Size Adjustment"

    ''' <summary>
    '''     Ajusta el tamaño de la Forma para la entidad aVariationsSummary
    ''' </summary>
    Private Sub SetSize()

    End Sub

#End Region

#Region "Operations"

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''     Controlador de la Forma para la entidad aVariationsSummary
	''' </summary>
	''' -----------------------------------------------------------------------------
	<CreateNew()> _
	<Browsable(False)> _
	Public Property aVariationsSummaryController() As aVariationsSummaryController
		Get
			Return m_Controller
		End Get
		Set(ByVal Value As aVariationsSummaryController)
			m_Controller = Value
		End Set
	End Property

	''' -----------------------------------------------------------------------------
	''' <summary>
	'''      Inicializas los CommandHandler de la Forma para la entidad aVariationsSummary
	''' </summary>
	''' -----------------------------------------------------------------------------
	<OnBuiltUp()> _
	Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
        
	End Sub

    ''' <summary>
    ''' Setting this changes only the local field; the helper's mode changes only in Initialize or
    ''' ResumeBindingPostUpdate.
    ''' </summary>
    Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal value As Deklarit.Practices.CompositeUI.DeklaritMode)
            m_Mode = value
        End Set
    End Property

    ''' <summary>
    ''' Gives the error provider this control as its container so it can find the bound controls it
    ''' marks.
    ''' </summary>
    Private Sub aVariationsSummaryFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aVariationsSummaryDescription
        errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As System.Data.DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ' Must run first so the helper built below and the row lookups see the controller's
        ' dataset, and so the binding source is bound before RegisterBindingSources shares it.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()

        m_Mode = mode
        m_BaseMethods = New GenericFormClass _
        (m_FrameworkDescription, m_FirstLevelName, "aVariationsSummary", _
        m_Mode, Me.dsaVariationsSummaryDataSet1, _
        Me.dsaVariationsSummaryDataSet1.aVariationsSummary.Columns, _
        Me.Controls, m_DataGrids, m_AutoNumber)

        m_BaseMethods.FormLoadStyle()

        ' For update, delete, select or copy, the controller's dataset is expected to already hold
        ' the record at index 0; an empty table would throw here.
        If m_BaseMethods.IsUpdate _
            OrElse m_BaseMethods.IsDelete _
            OrElse m_BaseMethods.IsSelect _
            OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaVariationsSummaryDataSet1.aVariationsSummary(0)
        End If

        ' A plain insert appends a row through the binding source and copies the caller's foreign
        ' key values into it; each column name returned is made read-only and its label and editor
        ' hidden, so a JobID supplied by the caller is not shown.
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then
            m_CurrentRow = CType(CType(Me.bindingSourceaVariationsSummary.AddNew, System.Data.DataRowView).Row, ValtatiaGeneric.aVariationsSummaryDataSet.aVariationsSummaryRow)
            For Each foreignKey As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(foreignKey, True)
                m_BaseMethods.GetLabelControl(foreignKey).Visible = False
                m_BaseMethods.GetControl(foreignKey).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub


    Private Sub SetFocusInFirstField()
        'Set focus in first focusable field from the form
        Me.textJobID.Focus()
    End Sub

	''' <summary>
	'''     Registra los BindingSource para compartirlos en el WorkItem
	''' </summary>
	Private Sub RegisterBindingSources()
		' The Contains check keeps a repeated Initialize from adding a second item under the same
		' key; the binding source registered first stays shared.
		If Not Me.m_Controller.WorkItem.Items.Contains("aVariationsSummary|aVariationsSummary") Then
			Me.m_Controller.WorkItem.Items.Add(bindingSourceaVariationsSummary, "aVariationsSummary|aVariationsSummary")
		End If

	End Sub

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' The binding source and the field must point at the same dataset, or the rows read
        ' through the field would differ from what the controls show.
        Me.bindingSourceaVariationsSummary.DataSource = Me.m_Controller.DataSet
        Me.dsaVariationsSummaryDataSet1 = Me.m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Closes only with a valid state and never saves; it just sets the parent form's
        ' DialogResult.
        If Me.InValidState Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            ' The Boolean from Update is ignored here, so the form stays open whether or not the
            ' save succeeded.
            Me.m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
   Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            ' Update returns True on success; only then is the parent form given DialogResult OK.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            If m_Controller.Update(Me) Then
                ' After a successful save, a new dataset with one empty row replaces the
                ' controller's, ChangeBinding rebinds the controls, and row 0 gets the stored
                ' foreign keys again.
                m_Controller.DataSet = New ValtatiaGeneric.aVariationsSummaryDataSet
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                Me.m_CurrentRow = Me.m_Controller.DataSet.aVariationsSummary(0)
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            Dim row As DataRow

            ' Every row is marked deleted before Update sends the changes; InValidState ignores
            ' validator errors in delete mode so this can proceed.
            For Each row In Me.dsaVariationsSummaryDataSet1.aVariationsSummary.Rows
                row.Delete()
            Next

            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If

        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After a save of an inserted record, the local and helper modes switch to UPDATE and the
        ' styling is reapplied, so later saves update that record instead of inserting again;
        ' other modes are left alone.
        If Not Me.dsaVariationsSummaryDataSet1.aVariationsSummary.Rows(0) Is Nothing Then
            If m_BaseMethods.IsInsert() Then
                m_Mode = DeklaritMode.UPDATE
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If

    End Sub

    Private Function InValidState() As Boolean
        ' Returns False when the work item is not active, and also when ending the pending edit on
        ' the binding source fails.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaVariationsSummary, Me.m_Controller.WorkItem, Me) Then
                ' In delete mode this is always True; otherwise it is True only when the validator
                ' has no errors, so an insert with one flagged field returns False.
                Return Not (Not m_BaseMethods.IsDelete AndAlso Me.errorProviderValidator1.HasErrors)
            Else
                'Quedan errores pendientes
                Return False
            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' The message box caption is the entity description from the string resources.
        System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Control Provider default methods"

    ''' <summary>
    ''' Each of these handlers passes the current row to the shared helper, which needs Initialize
    ''' to have set both.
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
    ''' Selecting the whole value on entry lets typing replace the number instead of inserting into
    ''' it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numericEditor As UltraNumericEditor
        numericEditor = CType(sender, UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub
#End Region

#Region "Control Provider methods (only if necessary, customization should be done in OnAfterBuildup instead)"

	Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
		Dim searchTextaJobsJobID As String
		searchTextaJobsJobID = ""
        Dim result As DataRow = Nothing
        ' The search text is always empty, and the result passed in is Nothing; the property
        ' returns the same controller held in m_Controller.
        result = aVariationsSummaryController.SelectaJobsJobID(searchTextaJobsJobID, result)

        UpdateValuesaJobsJobID(result)
	End Sub

    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As DataRow = Me.m_Controller.ShowaJobsJobID(m_CurrentRow)
        UpdateValuesaJobsJobID(result)
    End Sub

	''' <summary>
	''' Writes to the binding source's current row, not m_CurrentRow directly; ResetCurrentItem
	''' refreshes the bound editors, and a Nothing result (no selection) leaves JobID unchanged.
	''' </summary>
	Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
		If result IsNot Nothing Then
			CType(bindingSourceaVariationsSummary.Current, DataRowView).Row("JobID") = result("JobID")
			bindingSourceaVariationsSummary.ResetCurrentItem()
		End If
	End Sub


	Private Sub CallPromptaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
		Dim searchTextaChargeTypeChargeTypeID As String
		searchTextaChargeTypeChargeTypeID = ""
        Dim result As DataRow = Nothing
        ' Same flow as the job lookup: an empty search text, and the returned row feeds
        ' UpdateValuesaChargeTypeChargeTypeID.
        result = aVariationsSummaryController.SelectaChargeTypeChargeTypeID(searchTextaChargeTypeChargeTypeID, result)

        UpdateValuesaChargeTypeChargeTypeID(result)
	End Sub

    Private Sub CallViewaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As DataRow = Me.m_Controller.ShowaChargeTypeChargeTypeID(m_CurrentRow)
        UpdateValuesaChargeTypeChargeTypeID(result)
    End Sub

	''' <summary>
	''' Copies ChargeTypeID into the current binding source row and refreshes the editors; Nothing
	''' leaves the value as it was.
	''' </summary>
	Private Sub UpdateValuesaChargeTypeChargeTypeID(ByVal result As DataRow)
		If result IsNot Nothing Then
			CType(bindingSourceaVariationsSummary.Current, DataRowView).Row("ChargeTypeID") = result("ChargeTypeID")
			bindingSourceaVariationsSummary.ResetCurrentItem()
		End If
	End Sub


#End Region
End Class
End Namespace
