' A data-entry smart part for one aWorkSummary record, whose editors are bound through
' bindingSourceaWorkSummary to the controller's typed dataset. Initialize must run after the
' controller is injected: it rebinds to the controller's dataset, publishes the binding source
' into the work item, builds the GenericFormClass helper that styles the form by mode, and picks
' or creates the current row. The Save, SaveAndClose, SaveAndNew and DeleteInstance handlers pass
' InValidState before calling the controller's Update, and Close is gated the same way. Lookup
' buttons for JobID and ChargeTypeID write the chosen key back into the current bound row.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Win
Imports Deklarit.Practices.CompositeUI.Utility



Namespace SmartParts


<SmartPart()> _
Partial Public Class aWorkSummaryFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

#Region " Private members "
    ''' <summary>
    ''' Supplies the dataset, the work item, Update and the lookup calls; nearly every method
    ''' dereferences it, so it must be set before Initialize runs.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aWorkSummaryController
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aWorkSummaryDescription
    ''' <summary>
    ''' The record that the context menu, tooltips, the null-item action and the view lookups work
    ''' on; it is assigned in Initialize and again in SaveAndNew.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aWorkSummaryDataSet.aWorkSummaryRow
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
    Private m_DataGrids As New System.Collections.ArrayList
    Private m_FirstLevelName As String = "aWorkSummary"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so that SaveAndNew can copy the same parent key values into each fresh
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow
#End Region

#Region " Constructors "
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

        'Localization method call
        Localize()

        'Set control size
        SetSize()

    End Sub
#End Region

#Region " Localize "
    Private Sub Localize()
        label1JobID.Text = StringResources.aWorkSummaryJobIDDescription
        label1ChargeTypeID.Text = StringResources.aWorkSummaryChargeTypeIDDescription
        label1WorkSummaryCharge.Text = StringResources.aWorkSummaryWorkSummaryChargeDescription
        label1WorkSummaryQuantity.Text = StringResources.aWorkSummaryWorkSummaryQuantityDescription
        label1WorkSummaryQuotedUnit.Text = StringResources.aWorkSummaryWorkSummaryQuotedUnitDescription
        label1WorkSummaryVariance.Text = StringResources.aWorkSummaryWorkSummaryVarianceDescription
        label1WorkSummaryTotal.Text = StringResources.aWorkSummaryWorkSummaryTotalDescription
        label1WorkSummaryVarianceTotal.Text = StringResources.aWorkSummaryWorkSummaryVarianceTotalDescription
    End Sub
#End Region
#Region "Set Size"
    Private Sub SetSize()

      
    End Sub
#End Region

#Region " IBusinessComponentUserControl Members "

    ''' <summary>
    ''' CreateNew makes ObjectBuilder create and inject a new controller when this part is built up.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    <System.ComponentModel.Browsable(False)> _
    Public Property aWorkSummaryController() As NetAdvantage.Controllers.aWorkSummaryController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aWorkSummaryController)
            m_Controller = Value
        End Set
    End Property

    Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    <OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub
#End Region

    Private Sub aWorkSummaryFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Text = StringResources.aWorkSummaryDescription
        errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' Order matters: ChangeBinding must come first so that the binding source and
    ''' dsaWorkSummaryDataSet1 point at the controller's dataset before that binding source is
    ''' registered and before the dataset is handed to GenericFormClass.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode

        m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aWorkSummary", Me.m_Mode, Me.dsaWorkSummaryDataSet1, Me.dsaWorkSummaryDataSet1.aWorkSummary.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()

        ' In update, delete, select or copy mode the controller's dataset is expected to already
        ' hold the record at index 0.
        If (m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect()) OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaWorkSummaryDataSet1.aWorkSummary.Item(0)
        End If
        ' For a fresh insert, AddNew creates the row. CopyForeignKeyValues fills it from the
        ' parent row and yields names that are used as column identifiers, and each such field is
        ' made read-only and hidden along with its label. For example, if foreignKeys carries
        ' JobID, the JobID editor and its label disappear.
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then
            Me.m_CurrentRow = CType(Me.bindingSourceaWorkSummary.AddNew, DataRowView).Row
            Dim i As String
            For Each i In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                Me.m_BaseMethods.SetReadOnly(i, True)
                Me.m_BaseMethods.GetLabelControl(i).Visible = False
                Me.m_BaseMethods.GetControl(i).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        textJobID.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The key check stops a duplicate add when Initialize runs again in the same work item;
        ' the key lets other parts in the work item find this binding source.
        If Not Me.m_Controller.WorkItem.Items.Contains("aWorkSummary|aWorkSummary") Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaWorkSummary, "aWorkSummary|aWorkSummary")
        End If
    End Sub

    ''' <summary>
    ''' The binding source and the typed dataset field must refer to the same dataset; SaveAndNew
    ''' calls this after it replaces the controller's dataset.
    ''' </summary>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourceaWorkSummary.DataSource = Me.m_Controller.DataSet
        Me.dsaWorkSummaryDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Close saves nothing; it only sets the OK dialog result once pending edits commit and
        ' validation passes.
        If Me.InValidState Then
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            Me.m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            ' The dialog closes only when Update reports success, so a failed save leaves the form
            ' open with its edits.
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            ' After a successful save, a new dataset holding one empty row replaces the old one,
            ' and rebinding points the editors at that row before the parent keys are copied in
            ' again.
            If Me.m_Controller.Update(Me) Then
                Me.m_Controller.DataSet = New ValtatiaGeneric.aWorkSummaryDataSet
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                Me.ChangeBinding()
                Me.m_CurrentRow = Me.m_Controller.DataSet.aWorkSummary.Item(0)
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                Me.SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            Dim modifiedRow As DataRow
            ' Every row in the table is marked deleted before Update; InValidState lets delete
            ' mode through even when validation errors are shown.
            For Each modifiedRow In Me.dsaWorkSummaryDataSet1.aWorkSummary.Rows
                modifiedRow.Delete()
            Next
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After an insert has been saved, the mode switches to Update and the form is restyled, so
        ' later saves change the same record instead of inserting another.
        If Me.dsaWorkSummaryDataSet1.aWorkSummary.Rows.Item(0) Is Nothing = False Then
            'This code is to implement the behaviour detailed in FORM LOAD STYLE: second bullet when mode is insert
            If m_BaseMethods.IsInsert Then
                Me.m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False if the work item is not active or the pending edit cannot be ended. Otherwise
    ''' it returns True in delete mode, or True when the validator reports no errors. For example,
    ''' an active item in insert mode with one field error gives False.
    ''' </summary>
    Private Function InValidState() As Boolean
        If (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) Then
            If (GenericFormClass.EndEditBindingSource(bindingSourceaWorkSummary, m_Controller.WorkItem, Me)) Then
                Return (Me.m_BaseMethods.IsDelete OrElse (Not (Me.errorProviderValidator1.HasErrors)))
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub

    ''' <summary>
    ''' Selecting all the text on entry lets typing replace the whole number rather than insert into
    ''' it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim editor As UltraNumericEditor
        editor = CType(sender, UltraNumericEditor)
        editor.SelectAll()
    End Sub


    ''' <summary>
    ''' The prompt is called with an empty where clause and no extra parameters, so no filter is
    ''' passed from here.
    ''' </summary>
    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        Dim whereClause As String
        Dim extraParams As System.Data.DataRow = Nothing

        whereClause = ""
        Dim result As DataRow = Me.aWorkSummaryController.SelectaJobsJobID(whereClause, extraParams)
        Me.UpdateValuesaJobsJobID(result)
    End Sub
    ''' <summary>
    ''' The current row is handed to the controller for display, and any row it returns replaces the
    ''' JobID.
    ''' </summary>
    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As DataRow = Me.m_Controller.ShowaJobsJobID(Me.m_CurrentRow)
        Me.UpdateValuesaJobsJobID(result)
    End Sub
    ''' <summary>
    ''' Writes through the binding source's current row, then ResetCurrentItem makes the bound
    ''' editors show the new value; a Nothing result leaves the field unchanged.
    ''' </summary>
    Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
        If Not result Is Nothing Then
            CType(Me.bindingSourceaWorkSummary.Current, DataRowView).Row.Item("JobID") = result.Item("JobID")
            bindingSourceaWorkSummary.ResetCurrentItem()
        End If
    End Sub

    Private Sub CallPromptaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        Dim whereClause As String
        Dim extraParams As System.Data.DataRow = Nothing

        whereClause = ""
        Dim result As DataRow = Me.aWorkSummaryController.SelectaChargeTypeChargeTypeID(whereClause, extraParams)
        Me.UpdateValuesaChargeTypeChargeTypeID(result)
    End Sub
    ''' <summary>
    ''' Works the same way as the JobID view: the current row goes to the controller, and a returned
    ''' row supplies the new ChargeTypeID.
    ''' </summary>
    Private Sub CallViewaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As DataRow = Me.m_Controller.ShowaChargeTypeChargeTypeID(Me.m_CurrentRow)
        Me.UpdateValuesaChargeTypeChargeTypeID(result)
    End Sub
    ''' <summary>
    ''' Copies only the ChargeTypeID column from the chosen row and refreshes the bound editors; a
    ''' Nothing result changes nothing.
    ''' </summary>
    Private Sub UpdateValuesaChargeTypeChargeTypeID(ByVal result As DataRow)
        If Not result Is Nothing Then
            CType(Me.bindingSourceaWorkSummary.Current, DataRowView).Row.Item("ChargeTypeID") = result.Item("ChargeTypeID")
            bindingSourceaWorkSummary.ResetCurrentItem()
        End If
    End Sub


End Class
End Namespace
