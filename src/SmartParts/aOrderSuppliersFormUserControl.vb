' A Windows Forms user control that edits one aOrderSuppliers row, bound through
' bindingSourceaOrderSuppliers to the controller's dataset. Initialize must run after the
' controller has been injected. It rebinds to the controller's dataset, registers the binding
' source in the work item, builds the GenericFormClass helper, and then picks or creates the
' current row according to the mode. The Close, Save, SaveAndClose, SaveAndNew and DeleteInstance
' handlers each check InValidState first. The save and delete handlers then call the controller's
' Update. Menu, tooltip and null-setting events are forwarded to GenericFormClass together with
' m_CurrentRow.
Imports DeKlarit.Win.Helper
Imports NetAdvantage.Controllers
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.ItemBuilders
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Common
Imports Microsoft.Practices.CompositeUI.Collections
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.ComponentModel
Imports Microsoft.Practices.ObjectBuilder
Imports ValtatiaGeneric

Namespace SmartParts
<SmartPart()> Public Class aOrderSuppliersFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Localize must follow InitializeComponent, because it writes to label controls that the
        ' designer code creates.
        Me.Localize()
        Me.SetSize()
    End Sub
    ''' <summary>
    ''' Each caption label gets the resource text for the column it sits beside.
    ''' </summary>
    Private Sub Localize()
        label1OrderID.Text() = StringResources.aOrderSuppliersOrderIDDescription
        label1OrderSuppliersSupplierID.Text() = StringResources.aOrderSuppliersOrderSuppliersSupplierIDDescription
        label1OrderSuppliersPrimary.Text() = StringResources.aOrderSuppliersOrderSuppliersPrimaryDescription
        label1OrderSuppliersNote.Text() = StringResources.aOrderSuppliersOrderSuppliersNoteDescription
        label1OrderSuppliersIsEmailed.Text() = StringResources.aOrderSuppliersOrderSuppliersIsEmailedDescription
        label1OrderSuppliersEmailedDate.Text() = StringResources.aOrderSuppliersOrderSuppliersEmailedDateDescription
        label1OrderSuppliersIsFollowup.Text() = StringResources.aOrderSuppliersOrderSuppliersIsFollowupDescription
        label1OrderSuppliersFollowupDate.Text() = StringResources.aOrderSuppliersOrderSuppliersFollowupDateDescription
    End Sub
    Private Sub SetSize()

    End Sub
    Private m_Controller As aOrderSuppliersController
    ''' <summary>
    ''' CreateNew asks the builder to create a fresh controller for this control. Nearly every
    ''' method dereferences m_Controller, so it must be set before Initialize runs.
    ''' </summary>
    <Browsable(False), CreateNew()> _
    Public Property aOrderSuppliersController() As aOrderSuppliersController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As aOrderSuppliersController)
            m_Controller = value
        End Set
    End Property
    ''' <summary>
    ''' ChangeBinding reassigns this field to the controller's DataSet, so it keeps tracking the
    ''' controller when SaveAndNew swaps in a new dataset.
    ''' </summary>
    Private dsaOrderSuppliersDataSet1 As aOrderSuppliersDataSet 'dataset 1
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aOrderSuppliersDescription 'caption
    ''' <summary>
    ''' The row being edited, set by Initialize and SaveAndNew and handed to the GenericFormClass
    ''' helpers.
    ''' </summary>
    Private m_CurrentRow As aOrderSuppliersDataSet.aOrderSuppliersRow
    Public Property Mode() As DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            Me.m_Mode = value
        End Set
    End Property
    Dim m_Mode As DeklaritMode
    Dim m_DataGrids As New ArrayList 'datagrids on the form, required to handle permissions
    Dim m_FirstLevelName As String = "aOrderSuppliers" 'absolute name
    Dim m_AutoNumber As Boolean = True 'for autonumbering
    ''' <summary>
    ''' The parent's key row, kept from Initialize so that SaveAndNew can copy the same keys into
    ''' each fresh row.
    ''' </summary>
    Dim m_ForeignKeys As DataRow

    <OnBuiltUp()> Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls

    End Sub

    Private Sub aOrderSuppliersFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aOrderSuppliersDescription 'localized Title
        ' Pointing the error provider at this control lets it find the bound controls it flags.
        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ' ChangeBinding comes first so that dsaOrderSuppliersDataSet1 is set before
        ' GenericFormClass reads its columns.
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aOrderSuppliers", Me.m_Mode, Me.dsaOrderSuppliersDataSet1, Me.dsaOrderSuppliersDataSet1.aOrderSuppliers.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' Update, delete, select and copy all expect the controller's dataset to already hold the
        ' row at index 0; indexing an empty table throws. Example: Insert mode with isCopy True
        ' takes this branch and skips the next one, so the copied row 0 is edited.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaOrderSuppliersDataSet1.aOrderSuppliers(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew appends a new row through the binding source and returns its DataRowView,
            ' whose Row is the typed row.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaOrderSuppliers.AddNew(), DataRowView).Row, aOrderSuppliersDataSet.aOrderSuppliersRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                ' CopyForeignKeyValues yields the names of the columns it filled, and each of
                ' those is locked and hidden.
                Me.m_BaseMethods.SetReadOnly(columnName, True)
                Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                Me.m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textOrderID.Focus()
    End Sub
    Private Sub RegisterBindingSources()
        ' The Contains check stops the same item id from being added again when Initialize runs
        ' more than once.
        If Not m_Controller.WorkItem.Items.Contains("aOrderSuppliers|aOrderSuppliers") Then _
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaOrderSuppliers, "aOrderSuppliers|aOrderSuppliers")
    End Sub
    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' The binding source and the field both end up on the same dataset instance, so edits made
        ' through the controls land in the dataset that Update sends.
        Me.bindingSourceaOrderSuppliers.DataSource = m_Controller.DataSet
        Me.dsaOrderSuppliersDataSet1 = m_Controller.DataSet
    End Sub
    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close saves nothing, but InValidState still ends any pending edit before the dialog
        ' result is set.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Update returns a Boolean, and the form closes only when it reports success.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' After a successful save, a new dataset with one empty row replaces the old one.
                ' Rebinding and reapplying the stored parent keys give the next record the same
                ' parent.
                m_Controller.DataSet = New aOrderSuppliersDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = CType(m_Controller.DataSet.aOrderSuppliers(0), aOrderSuppliersDataSet.aOrderSuppliersRow)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Dim r As DataRow
            ' Every row in the table is marked deleted, so the following Update sends the
            ' deletions.
            For Each r In dsaOrderSuppliersDataSet1.aOrderSuppliers.Rows
                r.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub
    ''' <summary>
    ''' After an update, while the helper still reports insert mode, the mode is reset and
    ''' FormLoadStyle is reapplied so the form keeps its insert layout.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        If dsaOrderSuppliersDataSet1.aOrderSuppliers.Rows.Item(0) IsNot Nothing Then
            If m_BaseMethods.IsInsert() Then
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the work item is active and pending edits were ended; then it
    ''' passes when deleting, or when the validator reports no errors.
    ''' </summary>
    Private Function InValidState() As Boolean
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(bindingSourceaOrderSuppliers, m_Controller.WorkItem, Me) Then
                ' Worked cases: deleting with errors gives (False AndAlso True) = False, which is
                ' True, so the check passes. Saving with errors gives (True AndAlso True) = False,
                ' which is False, so the check fails.
                Return (Not m_BaseMethods.IsDelete() AndAlso errorProviderValidator1.HasErrors) = False
            End If
        End If

        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'set null value to databinding and datarow
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Selecting all on entry means typing replaces the whole number instead of inserting into
        ' it.
        Dim currEditor As UltraNumericEditor = DirectCast(sender, UltraNumericEditor)
        currEditor.SelectAll()

    End Sub
    Private Sub CallPromptaOrdersOrderID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        Dim newRow As DataRow = Nothing

        Dim cs As String = ""


        ' The selection prompt's chosen order row is applied by UpdateValuesaOrdersOrderID, and a
        ' Nothing result leaves the record unchanged.
        Dim result As DataRow = aOrderSuppliersController.SelectaOrdersOrderID(cs, newRow)
        UpdateValuesaOrdersOrderID(result)

    End Sub

    Private Sub CallViewaOrdersOrderID(ByVal sender As Object, ByVal e As EventArgs)
        ' The controller shows the order linked to the current row; any row it returns is applied
        ' the same way as a prompt result.
        Dim result As DataRow = m_Controller.ShowaOrdersOrderID(m_CurrentRow)
        UpdateValuesaOrdersOrderID(result)
    End Sub

    Private Sub UpdateValuesaOrdersOrderID(ByVal result As DataRow)
        If Not result Is Nothing Then

            ' Only OrderID is copied from the chosen row into the binding source's current row.
            CType(bindingSourceaOrderSuppliers.Current, DataRowView).Row("OrderID") = result("OrderID")

            ' ResetCurrentItem makes the bound controls reread the current item, so the value
            ' written directly to the row appears on screen.
            bindingSourceaOrderSuppliers.ResetCurrentItem()
        End If
    End Sub

End Class
End Namespace
