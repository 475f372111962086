' Provides an editor panel for one work-hours record, bound through a single binding source to the
' data set held by its controller. Initialize must run after the controller is injected. It
' rebinds to the controller's data set, registers the binding source in the work item, builds the
' shared form helper and picks the current row by mode. The save, close, delete and save-and-new
' commands all pass InValidState first and then hand persistence to the controller's Update. The
' charge-type and job lookup buttons write the key of a chosen row back into the current record.
Imports Deklarit.Practices.CompositeUI


Namespace SmartParts

    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class aWorkHoursFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements IBusinessComponentUserControl
        ''' <summary>
        ''' Set through the aWorkHoursController property; nearly every method dereferences it, so
        ''' it must be set before Initialize runs.
        ''' </summary>
        Private m_Controller As Controllers.aWorkHoursController
        ''' <summary>
        ''' ChangeBinding replaces this with the controller's data set, so it names the same object
        ''' the binding source shows.
        ''' </summary>
        Private dsaWorkHoursDataSet1 As ValtatiaGeneric.aWorkHoursDataSet
        ''' <summary>
        ''' Created in Initialize; the event handlers at the end call into it, so they rely on
        ''' Initialize having run.
        ''' </summary>
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.aWorkHoursDescription
        ''' <summary>
        ''' The row being edited: row 0 of the table for update, delete, select or copy, or a
        ''' freshly added row for a plain insert.
        ''' </summary>
        Private m_CurrentRow As ValtatiaGeneric.aWorkHoursDataSet.aWorkHoursRow
        Private m_Mode As DeklaritMode
        Private m_DataGrids As ArrayList = New ArrayList
        Private m_FirstLevelName As String = "aWorkHours"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept from Initialize so SaveAndNew can stamp the same parent keys onto each new row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

#Region "Constructor"

        Public Sub New()
            MyBase.New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Label texts come from resources at construction, before any data is bound.
            Localize()
            SetSize()

        End Sub

        Private Sub Localize()
            Me.label1WorkHourDate.Text = StringResources.aWorkHoursWorkHourDateDescription
            Me.label1WorkHourTask.Text = StringResources.aWorkHoursWorkHourTaskDescription
            Me.label1WorkHourQuantity.Text = StringResources.aWorkHoursWorkHourQuantityDescription
            Me.label1ChargeTypeID.Text = StringResources.aWorkHoursChargeTypeIDDescription
            Me.label1JobID.Text = StringResources.aWorkHoursJobIDDescription
            Me.label1WorkHourName.Text = StringResources.aWorkHoursWorkHourNameDescription
        End Sub


        Private Sub SetSize()

        End Sub
#End Region

#Region "Load"
        ''' <summary>
        ''' The object builder creates a new controller for each built-up control and assigns it
        ''' through this setter.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
           <System.ComponentModel.Browsable(False)> _
           Public Property aWorkHoursController() As Controllers.aWorkHoursController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.aWorkHoursController)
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

        Private Sub aWorkHoursFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.Text = StringResources.aWorkHoursDescription
            Me.errorProvider1.ContainerControl = Me
        End Sub

        ''' <summary>
        ''' Order matters here. ChangeBinding must run before the helper is built, because the
        ''' helper receives dsaWorkHoursDataSet1 and its columns, which ChangeBinding sets. For
        ''' update, delete, select or a copy, the data set must already hold the record at index 0.
        ''' A plain insert adds a row through the binding source instead.
        ''' </summary>
        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ChangeBinding()
            m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            m_Mode = mode
            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aWorkHours", m_Mode, dsaWorkHoursDataSet1, dsaWorkHoursDataSet1.aWorkHours.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
            m_BaseMethods.FormLoadStyle()
            If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
                m_CurrentRow = dsaWorkHoursDataSet1.aWorkHours(0)
            End If
            ' A copy in insert mode keeps row 0 as loaded, so the parent keys are not re-applied
            ' and no fields are hidden.
            If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                m_CurrentRow = CType(CType(bindingSourceaWorkHours.AddNew(), DataRowView).Row, ValtatiaGeneric.aWorkHoursDataSet.aWorkHoursRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(columnName, True)
                    m_BaseMethods.GetLabelControl(columnName).Visible = False
                    m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            Me.datePickerWorkHourDate.Focus()

        End Sub

        Private Sub RegisterBindingSources()
            ' The check keeps a repeated Initialize on the same work item from adding a second
            ' entry under this key.
            If (Not (Me.m_Controller.WorkItem.Items.Contains("aWorkHours|aWorkHours"))) Then
                Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaWorkHours, "aWorkHours|aWorkHours")
            End If

        End Sub

#End Region


#Region "OnSomethingChangeRegistration"
        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            ' SaveAndNew calls this again after replacing the controller's data set, so both the
            ' binding source and the field follow the new object.
            bindingSourceaWorkHours.DataSource = m_Controller.DataSet
            dsaWorkHoursDataSet1 = m_Controller.DataSet

        End Sub

#End Region


#Region "Service"

#Region "Actions"
        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            ' Close sets OK only when pending edits end validly; it does not save anything itself.
            If Me.InValidState Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                m_Controller.Update(Me)
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                ' The dialog closes only when Update reports success; otherwise the form stays
                ' open with its edits.
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                If (m_Controller.Update(Me)) Then
                    ' After a successful save the form is reused. A new data set with one empty
                    ' row replaces the old one, the control rebinds, and the kept parent keys are
                    ' copied into the new row. The mode and field visibility set earlier are left
                    ' as they were.
                    m_Controller.DataSet = New ValtatiaGeneric.aWorkHoursDataSet()
                    DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                    Me.ChangeBinding()
                    m_CurrentRow = m_Controller.DataSet.aWorkHours(0)
                    DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                    Me.SetFocusInFirstField()
                End If
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                Dim row As DataRow
                ' Every row in the table is marked deleted, and the controller's Update then
                ' persists the deletion. InValidState lets a delete through even when the
                ' validator has errors.
                For Each row In dsaWorkHoursDataSet1.aWorkHours.Rows
                    row.Delete()
                Next
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

#End Region

#Region "Essential Steps to Modify Default Action Behaviors"

        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If dsaWorkHoursDataSet1.aWorkHours.Rows(0) Is Nothing Then
                Return
            End If
            If m_BaseMethods.IsInsert() Then
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
            ' No se setea el mode si el resultado del update es Delete o Update. Debería seguir como está. 
        End Sub

        ''' <summary>
        ''' Returns True only while the work item is Active and the binding source's pending edit
        ''' ends successfully. After that, a delete passes regardless of validator errors, and any
        ''' other mode passes only when the validator has none. For example, an update with one
        ''' field in error returns False, while a delete in the same state returns True.
        ''' </summary>
        Private Function InValidState() As Boolean
            If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(Me.bindingSourceaWorkHours, Me.m_Controller.WorkItem, Me) Then
                    Return (m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors)
                Else
                    Return False
                End If
            End If
            Return False
        End Function

#Region "Error"

        Private Sub ShowMessage(ByVal msg As String)
            ' The caption is the resource description held in m_FrameworkDescription.
            MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

#End Region

#End Region
#End Region


        ''' <summary>
        ''' These handlers pass m_CurrentRow to the shared helper, so they need Initialize to have
        ''' set both.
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
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Selecting all on entry makes typing replace the whole number rather than insert into
            ' it.
            Dim textEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            textEditor.SelectAll()
        End Sub
        Private Sub CallPromptaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim result As DataRow = Nothing

            ' No search text is given; the returned row, or Nothing, goes straight to the update
            ' step.
            Dim searchCriteria As String = ""
            result = aWorkHoursController.SelectaChargeTypeChargeTypeID(searchCriteria, result)
            UpdateValuesaChargeTypeChargeTypeID(result)

        End Sub
        Private Sub CallViewaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The view action passes the current row to the controller and applies whatever row
            ' comes back.
            Dim result As DataRow = m_Controller.ShowaChargeTypeChargeTypeID(m_CurrentRow)
            UpdateValuesaChargeTypeChargeTypeID(result)

        End Sub
        ''' <summary>
        ''' A Nothing result leaves the record untouched. Otherwise only the ChargeTypeID column is
        ''' copied into the binding source's current row, and ResetCurrentItem makes the bound
        ''' controls show the new value.
        ''' </summary>
        Private Sub UpdateValuesaChargeTypeChargeTypeID(ByVal result As DataRow)
            If Not result Is Nothing Then
                CType(bindingSourceaWorkHours.Current, DataRowView).Row("ChargeTypeID") = result("ChargeTypeID")
                bindingSourceaWorkHours.ResetCurrentItem()
            End If
        End Sub
        Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim result As DataRow = Nothing

            Dim searchCriteria As String = ""
            result = aWorkHoursController.SelectaJobsJobID(searchCriteria, result)
            UpdateValuesaJobsJobID(result)

        End Sub
        Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim result As DataRow = m_Controller.ShowaJobsJobID(m_CurrentRow)
            UpdateValuesaJobsJobID(result)

        End Sub
        ''' <summary>
        ''' Same pattern as the charge-type update, but for the JobID column.
        ''' </summary>
        Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
            If Not result Is Nothing Then
                CType(bindingSourceaWorkHours.Current, DataRowView).Row("JobID") = result("JobID")
                bindingSourceaWorkHours.ResetCurrentItem()
            End If
        End Sub

    End Class
End Namespace
