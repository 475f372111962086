' A WinForms user control for editing one aHydroHours record, bound to the controller's dataset
' through bindingSourceaHydroHours. The controller must be injected before Initialize runs:
' Initialize rebinds to the controller's dataset, registers the binding source with the work item,
' builds a GenericFormClass helper that styles the controls for the mode, and then either takes
' the existing first row or adds a new one seeded from the parent's keys. The Save, SaveAndClose,
' SaveAndNew, Close and Delete handlers all go through InValidState before they call the
' controller's Update or close the dialog. The ChargeTypeID and JobID fields are filled from rows
' that the controller's prompt and view lookups return.
Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.ObjectBuilder
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports System.ComponentModel
Imports ValtatiaGeneric
Imports DeKlarit.Win
Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class aHydroHoursFormUserControl
    Inherits System.Windows.Forms.UserControl
#Region "Private and protected properties."

    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl
    ''' <summary>
    ''' Set through the aHydroHoursController property. ChangeBinding, RegisterBindingSources and
    ''' InValidState all dereference it, so it must be assigned before Initialize is called.
    ''' </summary>
    Private m_Controller As aHydroHoursController
    ''' <summary>
    ''' Points at the controller's current dataset. ChangeBinding reassigns it, so it follows
    ''' m_Controller.DataSet after SaveAndNew replaces that dataset.
    ''' </summary>
    Private dsaHydroHoursDataSet1 As aHydroHoursDataSet
    Private m_BaseMethods As GenericFormClass

    Private m_FrameworkDescription As String = StringResources.aHydroHoursDescription
    ''' <summary>
    ''' The row being edited. The context menu, tooltip, null-item and view lookup handlers all use
    ''' it. Initialize and SaveAndNew set it.
    ''' </summary>
    Private m_CurrentRow As aHydroHoursDataSet.aHydroHoursRow
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
    ' datagrid in detail forms and options form
    Private m_DataGrids As ArrayList = New ArrayList
    'First Level Name
    Private m_FirstLevelName As String = "aHydroHours"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so that SaveAndNew can copy the same parent key values into each fresh
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow
#End Region

#Region "Constructor"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Localize()
        SetSize()
    End Sub

#End Region

#Region "Localize"
    Private Sub Localize()
        Me.label1HydroHourDate.Text = StringResources.aHydroHoursHydroHourDateDescription
        Me.label1HydroHourTask.Text = StringResources.aHydroHoursHydroHourTaskDescription
        Me.label1HydroHourQuantity.Text = StringResources.aHydroHoursHydroHourQuantityDescription
        Me.label1ChargeTypeID.Text = StringResources.aHydroHoursChargeTypeIDDescription
        Me.label1JobID.Text = StringResources.aHydroHoursJobIDDescription
        Me.label1HydroName.Text = StringResources.aHydroHoursHydroNameDescription
    End Sub
#End Region

#Region "Size"
    Private Sub SetSize()
    End Sub
#End Region

#Region "Controller Property."
    <Browsable(False), CreateNew()> _
        Public Property aHydroHoursController() As aHydroHoursController
        Get
            Return m_Controller
        End Get

        Set(ByVal Value As aHydroHoursController)
            m_Controller = Value
        End Set
    End Property
#End Region

#Region "Mode Property"
    Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get

        Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
            m_Mode = Value
        End Set
    End Property
#End Region

#Region "Register User Controls for EntityLocator"

    <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls

    End Sub

#End Region

#Region "Load form"

    Private Sub aHydroHoursFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aHydroHoursDescription
        Me.errorProvider1.ContainerControl = Me
    End Sub

#End Region

    ''' <summary>
    ''' The order matters. ChangeBinding runs first so that dsaHydroHoursDataSet1 already refers to
    ''' the controller's dataset when GenericFormClass is built with it and its columns.
    ''' </summary>
    Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aHydroHours", m_Mode, dsaHydroHoursDataSet1, dsaHydroHoursDataSet1.aHydroHours.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' In update, delete or select mode, or when copying, the dataset must already hold the
        ' record at index 0. An empty table would make this indexing fail.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsaHydroHoursDataSet1.aHydroHours(0)
        End If
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew creates the row and makes it the binding source's current item, so the bound
            ' controls show the new record.
            m_CurrentRow = CType(CType(bindingSourceaHydroHours.AddNew(), DataRowView).Row, aHydroHoursDataSet.aHydroHoursRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                ' Each column that CopyForeignKeyValues reports as filled is made read-only, and
                ' both its label and its editor are hidden.
                m_BaseMethods.SetReadOnly(columnName, True)
                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        datePickerHydroHourDate.Focus()
    End Sub

#Region "Register Binding Sources to enable validation conducted by the Workitem"

    Private Sub RegisterBindingSources()
        ' Items are keyed by this string, so the check stops a second Initialize call from adding
        ' the binding source twice under the same key.
        If Not m_Controller.WorkItem.Items.Contains("aHydroHours|aHydroHours") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaHydroHours, "aHydroHours|aHydroHours")
        End If
    End Sub

#End Region

#Region "Change the DataSet as well as the binding source."

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' The binding source and the local field are set from the same controller dataset, so the
        ' controls and GenericFormClass work on one set of rows.
        bindingSourceaHydroHours.DataSource = m_Controller.DataSet
        dsaHydroHoursDataSet1 = m_Controller.DataSet

    End Sub

#End Region

#Region "Local Command Handlers"

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Close reports OK to the hosting form only when the edit can be ended without validation
        ' errors. This handler never saves.
        If Me.InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        'Call the Controller Update method
        If Me.InValidState Then
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)

        'Call the Controller Update method
        If Me.InValidState Then
            ' The dialog stays open when Update returns False, so the user can correct the record
            ' and try again.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)

        'Call the Controller Update method
        If Me.InValidState Then
            If m_Controller.Update(Me) Then
                'Clean Up the Dataset and prepare a new record.
                m_Controller.DataSet = New aHydroHoursDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                Me.ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aHydroHours(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            'mark the selected rows as deleted
            For Each dr As DataRow In dsaHydroHoursDataSet1.aHydroHours.Rows
                dr.Delete()
            Next

            'Call the Controller Update method
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

#End Region

#Region "ResumeBindingPostUpdate Method"

    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After Update succeeds on an inserted record, the mode switches to Update and the form is
        ' restyled. A further save then updates the stored row instead of inserting it again.
        If Not dsaHydroHoursDataSet1.aHydroHours(0) Is Nothing Then
            If m_BaseMethods.IsInsert Then
                m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

#End Region

#Region "InvalidState Method"

    Private Function InValidState() As Boolean
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' End the Edition
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaHydroHours, m_Controller.WorkItem, Me) Then
                ' The result is True in delete mode even when the validator has errors. Otherwise
                ' it is True only when there are no errors. For example, in insert mode with one
                ' errored field it returns False, and in delete mode with that same error it
                ' returns True.
                Return Not (Not m_BaseMethods.IsDelete AndAlso errorProviderValidator1.HasErrors)
            End If
            ' Ending the edit failed, so the handlers do nothing.
            Return False
        End If

        ' A work item that is not active blocks every save, delete and close.
        Return False
    End Function

#End Region

#Region "Generic Command Handlers"

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "FocusLeave"
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The helper receives the current row, so the cleared value goes into the record being
        ' edited.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    'Manage Context Menu 1 Popup
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

#End Region

#Region "ReadOnly Manipulation"
#End Region

#Region "SelectAll for numeric textboxes"

    ''' <summary>
    ''' Entering a numeric editor selects its whole text, so typing replaces the value instead of
    ''' inserting into it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numericTextBox As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numericTextBox.SelectAll()
    End Sub

#End Region

#Region "Delete All DataGrid Rows"
#End Region

#Region "Dynamically Generate Code"

#Region "Prompt Button and Callers for Reference DataFields"

#Region "Prompt Button Caller for aHydroHoursChargeTypeChargeTypeID"
    Private Sub CallPromptaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim dr As System.Data.DataRow = Nothing
        Dim c As String = ""
        ' The prompt starts with an empty filter and no row. UpdateValuesaChargeTypeChargeTypeID
        ' ignores a Nothing result, which leaves the field unchanged.
        dr = aHydroHoursController.SelectaChargeTypeChargeTypeID(c, dr)
        UpdateValuesaChargeTypeChargeTypeID(dr)
    End Sub
#End Region

#Region "View Button Caller for aHydroHoursChargeTypeChargeTypeID"
    Private Sub CallViewaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dr As System.Data.DataRow
        ' The view lookup receives the current row, and any row it returns is applied in the same
        ' way as a prompt result.
        dr = m_Controller.ShowaChargeTypeChargeTypeID(m_CurrentRow)
        UpdateValuesaChargeTypeChargeTypeID(dr)
    End Sub
#End Region

#Region "UpdateValuesaChargeTypeChargeTypeID contains all the requested fields after a new value is needed"
    Private Sub UpdateValuesaChargeTypeChargeTypeID(ByVal result As System.Data.DataRow)
        If Not result Is Nothing Then
            ' Only ChargeTypeID is taken from the returned row. ResetCurrentItem then refreshes
            ' the bound controls so the new value shows at once.
            CType(bindingSourceaHydroHours.Current, DataRowView).Row("ChargeTypeID") = result("ChargeTypeID")
            bindingSourceaHydroHours.ResetCurrentItem()
        End If
    End Sub
#End Region

#Region "Prompt Button Caller for aHydroHoursJobsJobID"
    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim dr As System.Data.DataRow = Nothing
        Dim c As String = ""
        ' This works the same way as the ChargeType prompt: an empty filter, and a Nothing result
        ' leaves JobID unchanged.
        dr = aHydroHoursController.SelectaJobsJobID(c, dr)
        UpdateValuesaJobsJobID(dr)
    End Sub
#End Region

#Region "View Button Caller for aHydroHoursJobsJobID"
    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dr As System.Data.DataRow
        dr = m_Controller.ShowaJobsJobID(m_CurrentRow)
        UpdateValuesaJobsJobID(dr)
    End Sub
#End Region

#Region "UpdateValuesaJobsJobID contains all the requested fields after a new value is needed"
    Private Sub UpdateValuesaJobsJobID(ByVal result As System.Data.DataRow)
        If Not result Is Nothing Then
            ' Copies only JobID into the current binding item and then refreshes the bound
            ' controls.
            CType(bindingSourceaHydroHours.Current, DataRowView).Row("JobID") = result("JobID")
            bindingSourceaHydroHours.ResetCurrentItem()
        End If
    End Sub
#End Region

#End Region

#End Region

End Class
End Namespace
