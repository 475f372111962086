' Hosts the editing form for a single aHydroSummary record as a composite UI smart part, bound to
' the dataset held by the injected controller. Initialize must run after the controller is
' injected and before any command handler, because it rebinds to the controller's dataset,
' registers the binding source in the work item, builds the GenericFormClass helper and picks the
' current row from the mode. Every command handler first checks InValidState and then hands
' persistence to the controller's Update. The JobID and ChargeTypeID lookup buttons get a row from
' the controller and copy its key into the current bound row.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.BuilderStrategies

Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Data
Imports Deklarit.Win
Imports System.Collections
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win


Namespace SmartParts
<SmartPartAttribute()> _
Public Class aHydroSummaryFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl


    ''' <summary>
    ''' Injected through the CreateNew property below, and supplies the dataset, the work item and
    ''' the Update call that the rest of the control relies on.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aHydroSummaryController

    ''' <summary>
    ''' Initially the designer's dataset, then replaced by the controller's dataset in
    ''' ChangeBinding, so it always points at whatever the binding source shows.
    ''' </summary>
    Private dsaHydroSummaryDataSet1 As ValtatiaGeneric.aHydroSummaryDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aHydroSummaryDescription
    ''' <summary>
    ''' The record being edited, which the context menu, tooltip and lookup helpers act on; it is
    ''' set in Initialize and again in SaveAndNew.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aHydroSummaryDataSet.aHydroSummaryRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aHydroSummary"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can stamp the same parent key values onto each fresh
    ''' record.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    Public Sub New()

        ' Localize must follow InitializeComponent, because the labels it retitles are created
        ' there.
        Me.InitializeComponent()
        Me.Localize()
        Me.SetSize()

    End Sub

    Private Sub Localize()

        Me.label1JobID.Text = StringResources.aHydroSummaryJobIDDescription
        Me.label1ChargeTypeID.Text = StringResources.aHydroSummaryChargeTypeIDDescription
        Me.label1HydroSummaryCharge.Text = StringResources.aHydroSummaryHydroSummaryChargeDescription
        Me.label1HydroSummaryQuantity.Text = StringResources.aHydroSummaryHydroSummaryQuantityDescription
        Me.label1HydroSummaryQuoteUnit.Text = StringResources.aHydroSummaryHydroSummaryQuoteUnitDescription
        Me.label1HydroSummaryVariance.Text = StringResources.aHydroSummaryHydroSummaryVarianceDescription
        Me.label1HydroSummaryTotal.Text = StringResources.aHydroSummaryHydroSummaryTotalDescription
        Me.label1HydroSummaryVarianceTotal.Text = StringResources.aHydroSummaryHydroSummaryVarianceTotalDescription

    End Sub


    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' CreateNew tells the ObjectBuilder to construct a controller and assign it here when the
    ''' control is built up.
    ''' </summary>
    <CreateNew(), Browsable(False)> _
    Public Property aHydroSummaryController() As NetAdvantage.Controllers.aHydroSummaryController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aHydroSummaryController)
            m_Controller = Value

        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    <OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub
    Private Sub aHydroSummaryFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aHydroSummaryDescription
        ' Lets the error provider find the bound controls on this control for showing validation
        ' errors.
        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize

        ' Rebinding comes first so that the work item registration, the helper and the row
        ' selection below all see the controller's dataset, not the designer's.
        Me.ChangeBinding()

        m_ForeignKeys = foreignKeys
        Me.RegisterBindingSources()

        m_Mode = mode

        Me.m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aHydroSummary", Me.m_Mode, Me.dsaHydroSummaryDataSet1, Me.dsaHydroSummaryDataSet1.aHydroSummary.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()

        ' Update, delete, select and copy edit an existing record, taken as the first row of the
        ' table, so the controller's dataset must already hold at least one row.
        If Me.m_BaseMethods.IsUpdate OrElse Me.m_BaseMethods.IsDelete OrElse Me.m_BaseMethods.IsSelect OrElse isCopy Then
            Me.m_CurrentRow = dsaHydroSummaryDataSet1.aHydroSummary.Item(0)
        End If

        If Me.m_BaseMethods.IsInsert AndAlso Not isCopy Then
            ' AddNew both creates the row and makes it current in the binding source.
            Me.m_CurrentRow = DirectCast(bindingSourceaHydroSummary.AddNew, DataRowView).Row

            ' Each column filled from the parent's foreign key row is locked and hidden with its
            ' label, since its value is fixed by the parent rather than typed in.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(columnName, True)
                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If

        Me.SetFocusInFirstField()

    End Sub

    Private Sub SetFocusInFirstField()

        Me.textJobID.Focus()

    End Sub

    Private Sub RegisterBindingSources()
        ' Registers the binding source under a fixed key only once per work item, so a repeated
        ' Initialize does not add a duplicate.
        If Not Me.m_Controller.WorkItem.Items.Contains("aHydroSummary|aHydroSummary") Then
            Me.m_Controller.WorkItem.Items.Add(bindingSourceaHydroSummary, "aHydroSummary|aHydroSummary")
        End If

    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding

        Me.bindingSourceaHydroSummary.DataSource = m_Controller.DataSet
        Me.dsaHydroSummaryDataSet1 = m_Controller.DataSet

    End Sub

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

        ' When validation fails the dialog result stays unset, so the form stays open.
        If Me.InValidState Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)

        If Me.InValidState Then
            ' Save keeps the form open whatever Update returns.
            m_Controller.Update(Me)
        End If

    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

        If Me.InValidState Then
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

        If Me.InValidState Then
            If m_Controller.Update(Me) Then
                ' After a successful save, a fresh dataset with one empty row replaces the saved
                ' one; the form is rebound to it, gets the parent keys again and returns to insert
                ' mode.
                m_Controller.DataSet = New ValtatiaGeneric.aHydroSummaryDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                Me.ChangeBinding()
                Me.m_CurrentRow = m_Controller.DataSet.aHydroSummary.Item(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                ' The new record is an insert, editable again (a saved insert goes to View in ResumeBindingPostUpdate).
                Me.m_Mode = DeklaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()

                Me.SetFocusInFirstField()

            End If
        End If

    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        Dim row As DataRow

        If InValidState() Then
            ' Marks every row for deletion, and the controller's Update then sends those deletions
            ' to storage.
            For Each row In Me.dsaHydroSummaryDataSet1.aHydroSummary.Rows
                row.Delete()
            Next

            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        ' After an update, a form still in insert mode switches to View, so a record that has
        ' already been saved is not inserted again.
        If Not Me.dsaHydroSummaryDataSet1.aHydroSummary.Rows.Item(0) Is Nothing Then
            If Me.m_BaseMethods.IsInsert Then
                Me.m_Mode = DeklaritMode.View
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If

    End Sub

    Private Function InValidState() As Boolean

        ' Valid only when the work item is active and any pending edit in the binding source has
        ' been committed.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(bindingSourceaHydroSummary, Me.m_Controller.WorkItem, Me) Then
                ' In delete mode validator errors are ignored, so a record that fails validation
                ' can still be deleted.
                Return (Me.m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors)
            End If
        End If

        Return False

    End Function

    Private Sub ShowMessage(ByVal msg As String)

        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

    End Sub


    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' The context menu's clear item sets the chosen field of the current row to null through
        ' the helper.
        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)

    End Sub


    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)

        Me.m_BaseMethods.ContextMenu1PopupBase(contextMenu1, Me.m_CurrentRow)

    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        ' Shows a tooltip for the hovered control, using values from the current row.
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, m_CurrentRow, sender)

    End Sub


    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)

        Dim textBox As UltraNumericEditor = DirectCast(sender, UltraNumericEditor)
        ' Selects the whole number on entry, so typing replaces it rather than adding to it.
        textBox.SelectAll()

    End Sub

    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As UltraWinEditors.EditorButtonEventArgs)
        Dim row As DataRow = Nothing
        Dim strItemPassed As String = ""

        ' Opens the JobID selection with an empty search text and no starting row; a returned row
        ' of Nothing means nothing was chosen.
        row = aHydroSummaryController.SelectaJobsJobID(strItemPassed, row)
        UpdateValuesaJobsJobID(row)
    End Sub
    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As EventArgs)

        ' Shows the job referenced by the current row and may return a row whose JobID replaces
        ' the current value.
        Dim row As DataRow = Me.m_Controller.ShowaJobsJobID(Me.m_CurrentRow)
        UpdateValuesaJobsJobID(row)

    End Sub

    Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)

        If result IsNot Nothing Then
            ' Writes through the binding source's current row, so the bound editors follow the
            ' change after ResetCurrentItem; a Nothing result leaves the record unchanged.
            DirectCast(bindingSourceaHydroSummary.Current, DataRowView).Row.Item("JobID") = result.Item("JobID")
            bindingSourceaHydroSummary.ResetCurrentItem()
        End If

    End Sub

    Private Sub CallPromptaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As UltraWinEditors.EditorButtonEventArgs)
        Dim row As DataRow = Nothing
        Dim strItemPassed As String = ""

        ' Works like the JobID prompt but selects a ChargeTypeID, starting from an empty search
        ' text.
        row = aHydroSummaryController.SelectaChargeTypeChargeTypeID(strItemPassed, row)
        UpdateValuesaChargeTypeChargeTypeID(row)
    End Sub
    Private Sub CallViewaChargeTypeChargeTypeID(ByVal sender As Object, ByVal e As EventArgs)

        Dim row As DataRow = Me.m_Controller.ShowaChargeTypeChargeTypeID(Me.m_CurrentRow)
        UpdateValuesaChargeTypeChargeTypeID(row)

    End Sub

    Private Sub UpdateValuesaChargeTypeChargeTypeID(ByVal result As DataRow)

        If result IsNot Nothing Then
            ' Copies only the ChargeTypeID column from the chosen row; the other columns of the
            ' current record keep their values.
            DirectCast(bindingSourceaHydroSummary.Current, DataRowView).Row.Item("ChargeTypeID") = result.Item("ChargeTypeID")
            bindingSourceaHydroSummary.ResetCurrentItem()
        End If

    End Sub

End Class
End Namespace
