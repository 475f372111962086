' A WinForms user control that edits one aOrders record through bindingSourceaOrders, which is
' bound to the controller's DataSet. Initialize must run after the controller has been injected.
' It rebinds to that DataSet, registers the binding source in the work item, builds a
' GenericFormClass helper for the requested mode, and then picks or creates m_CurrentRow. Every
' LocalCommandHandler first passes InValidState, which commits pending edits and checks for
' validation errors, and then delegates to the controller. After an insert has been saved,
' ResumeBindingPostUpdate moves the form into update mode.
Imports System.ComponentModel
Imports Deklarit.Win
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class aOrdersFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

    ''' <summary>
    ''' Set through the aOrdersController property. ChangeBinding, RegisterBindingSources,
    ''' InValidState and every command handler dereference it, so it must be assigned before
    ''' Initialize runs.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aOrdersController

#Region "Label Localization"
    ''' <summary>
    ''' Labels take their captions from StringResources rather than from designer text.
    ''' </summary>
    Private Sub Localize()
        Me.label1OrderDescription.Text = StringResources.aOrdersOrderDescriptionDescription
        Me.label1OrderNumber.Text = StringResources.aOrdersOrderNumberDescription
        Me.label1OrderDate.Text = StringResources.aOrdersOrderDateDescription
        Me.label1OrderSupplierID.Text = StringResources.aOrdersOrderSupplierIDDescription
        Me.label1OrderComplete.Text = StringResources.aOrdersOrderCompleteDescription
    End Sub
#End Region

#Region "Set component Size"
    Private Sub SetSize()
    End Sub
#End Region

#Region " Windows Form Designer generated code "

    ' Constructor

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Localize must follow InitializeComponent, because the label controls it writes to are
        ' created there.
        Localize()
        SetSize()

    End Sub

#End Region

    ''' <summary>
    ''' CreateNew makes ObjectBuilder create a fresh controller and inject it when the control is
    ''' built. Browsable(False) keeps the property out of the designer's property grid.
    ''' </summary>
    <CreateNew()><Browsable(False)> _
    Public Property aOrdersController() As NetAdvantage.Controllers.aOrdersController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As NetAdvantage.Controllers.aOrdersController)
            m_Controller = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the mode passed to Initialize. ResumeBindingPostUpdate changes it from Insert to
    ''' Update.
    ''' </summary>
    Private m_Mode As DeklaritMode
    Public Property Mode() As DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            m_Mode = value
        End Set
    End Property

#Region "Shared Event Handling"
    <OnBuiltUp()> _
   Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
    End Sub
#End Region

#Region "Load Event"
    ''' <summary>
    ''' Points errorProvider1 at this control so its errors appear beside the child controls.
    ''' </summary>
    Private Sub aOrdersFormUserControl_Load(ByVal sender As Object, _
                                                      ByVal e As EventArgs)

        Me.Text = StringResources.aOrdersDescription

        Me.errorProvider1.ContainerControl = Me

    End Sub
#End Region

    ''' <summary>
    ''' The order of steps matters. ChangeBinding runs first so dsaOrdersDataSet1 is the
    ''' controller's DataSet before GenericFormClass captures it. The foreign keys are stored so
    ''' SaveAndNew can copy them into the next new row. The mode is set before the helper reads it.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aOrders", Me.m_Mode, Me.dsaOrdersDataSet1, Me.dsaOrdersDataSet1.aOrders.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' In update, delete, select or copy mode, the record is expected to be row 0 of the
        ' already-filled table. If the table is empty, the row indexer throws.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaOrdersDataSet1.aOrders(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew appends a row to the bound aOrders table and returns its DataRowView. The
            ' typed row underneath becomes m_CurrentRow, which the related-record commands pass to
            ' the controller.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaOrders.AddNew(), DataRowView).Row, ValtatiaGeneric.aOrdersDataSet.aOrdersRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                ' Marking the column read-only as well as hiding its label and editor means
                ' GenericFormClass also treats the copied parent key as not editable.
                Me.m_BaseMethods.SetReadOnly(columnName, True)
                Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                Me.m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

#Region "keyboard navigation"
    ' Default focus when form opens
    Private Sub SetFocusInFirstField()
        Me.textOrderDescription.Focus()
    End Sub
#End Region

#Region "Databinding Edit/New Mode"
    ''' <summary>
    ''' The binding source is stored under the id "aOrders|aOrders". If that id is already present
    ''' in the work item, the existing item is kept and this instance's binding source is not added.
    ''' </summary>
    Private Sub RegisterBindingSources()
        If Not Me.m_Controller.WorkItem.Items.Contains("aOrders|aOrders") Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaOrders, "aOrders|aOrders")
        End If
    End Sub
#End Region

#Region "Changes Databinding whenever the DataSet instance changes"
    ''' <summary>
    ''' Must be called whenever the controller's DataSet is replaced, as SaveAndNew does. Otherwise
    ''' the binding source and dsaOrdersDataSet1 would keep pointing at the old instance.
    ''' </summary>
    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourceaOrders.DataSource = Me.m_Controller.DataSet
        Me.dsaOrdersDataSet1 = Me.m_Controller.DataSet
    End Sub
#End Region

#Region "Close Form Button Handling"
    <LocalCommandHandler("Close")> _
    Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' DialogResult is set only when the state is valid. Setting it closes the parent form when
        ' that form is shown as a dialog; otherwise the form stays open with the user's edits.
        If Me.InValidState Then
            MyBase.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
#End Region

#Region "Save Button Handling"
    <LocalCommandHandler("Save")> _
Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' The Boolean returned by Update is ignored here, so the form stays open whether or
            ' not the save succeeds.
            Me.m_Controller.Update(Me)
        End If
    End Sub
#End Region

#Region "Save And Close Button Handling"
    <LocalCommandHandler("SaveAndClose")> _
    Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' The dialog is closed only when Update returns True, so a failed save leaves the form
            ' open for correction.
            If Me.m_Controller.Update(Me) Then
                MyBase.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub
#End Region

#Region "Save and New Button Handling"
    <LocalCommandHandler("SaveAndNew")> _
Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            If Me.m_Controller.Update(Me) Then
                ' Create the DataSet and DataTable               
                Me.m_Controller.DataSet = New ValtatiaGeneric.aOrdersDataSet
                DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                ' Bind them
                ChangeBinding()
                m_CurrentRow = Me.m_Controller.DataSet.aOrders(0)

                ' The parent key values stored by Initialize are copied into the new row, so the
                ' next order keeps the same parent link.
                DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub
#End Region

#Region "Delete Button Handling"
    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then

            ' Every row in the table is deleted, and the controller's Update receives the form.
            ' The dialog closes only if Update reports success.
            For Each row As DataRow In Me.dsaOrdersDataSet1.aOrders.Rows
                row.Delete()
            Next

            If Me.m_Controller.Update(Me) Then
                MyBase.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
End Sub
#End Region

    'Si es tracta una inserció, convertim la forma en edició.
    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Me.dsaOrdersDataSet1.aOrders.Rows(0) IsNot Nothing Then
            ' Both m_Mode and the helper's Mode are changed, so GenericFormClass's IsInsert and
            ' IsUpdate agree with the form. FormLoadStyle then reapplies the styling for update
            ' mode.
            If Me.m_BaseMethods.IsInsert Then
                Me.m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the work item is Active, EndEditBindingSource succeeds, and either
    ''' the mode is delete or the validator reports no errors. For example, in update mode a field
    ''' error gives False, while in delete mode the same error gives True, so an invalid record can
    ''' still be removed.
    ''' </summary>
    Private Function InValidState() As Boolean
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaOrders, Me.m_Controller.WorkItem, Me) Then
                If Not Me.m_BaseMethods.IsDelete AndAlso Me.errorProviderValidator1.HasErrors Then
                    Return False
                End If
                Return True
            End If
            Return False
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' The caption is m_FrameworkDescription, the same text that is passed to GenericFormClass.
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ' Widow level variables for relations
    ' Declared to ArrayList for the case of child relations to several datagrids of the same
    ' datatable. If there is only one relation, it would be also one element.
    Private m_DataGrids As New ArrayList
    ' If the form must auto-number (Valtatia rule) this variable is the name of the
    ' outermost table.
    Private m_FirstLevelName As String = "aOrders"
    ' It is consider that the key for outermost table is an autonumeric field not
    ' given by the final user. This variable enables this assumption.
    Private m_AutoNumber As Boolean = True
    ' Obtained the columns of the external key with the outermost table is related.
    Private m_ForeignKeys As DataRow
    ' Row of aOrders external table.
    Private m_CurrentRow As ValtatiaGeneric.aOrdersDataSet.aOrdersRow
    ' Object with base methods for the forms (I consider handy to put here methods
    ' that will be common for almost all forms and have the same behaviour, such as RowEnter,
    ' RowExit... so if one of this method need to be changed it will be changed in
    ' GenericFormClass).
    Private m_BaseMethods As GenericFormClass
    ' The behaviour of this client can be determined by Client Business options. One
    ' of them should be the description of the client (company or the office of the
    ' company).
    Private m_FrameworkDescription As String = StringResources.aOrdersDescription

    ''' <summary>
    ''' Each related-record command commits the pending edits first and then passes the current
    ''' order row to the matching controller method. A new order that has been inserted but not yet
    ''' saved is passed as it stands in the DataSet.
    ''' </summary>
    <LocalCommandHandler("NewaOrderJobs")> _
 Sub NewaOrderJobsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.NewaOrderJobs(Me.m_CurrentRow)
        End If
    End Sub
    <LocalCommandHandler("ViewaOrderJobs")> _
    Sub ViewaOrderJobsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.ViewaOrderJobs(Me.m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("NewaOrderParts")> _
 Sub NewaOrderPartsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.NewaOrderParts(Me.m_CurrentRow)
        End If
    End Sub
    <LocalCommandHandler("ViewaOrderParts")> _
    Sub ViewaOrderPartsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.ViewaOrderParts(Me.m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("NewaOrderSuppliers")> _
 Sub NewaOrderSuppliersHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.NewaOrderSuppliers(Me.m_CurrentRow)
        End If
    End Sub
    <LocalCommandHandler("ViewaOrderSuppliers")> _
    Sub ViewaOrderSuppliersHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.ViewaOrderSuppliers(Me.m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("NewaReceivedOrder")> _
 Sub NewaReceivedOrderHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.NewaReceivedOrder(Me.m_CurrentRow)
        End If
    End Sub
    <LocalCommandHandler("ViewaReceivedOrder")> _
    Sub ViewaReceivedOrderHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            m_Controller.ViewaReceivedOrder(Me.m_CurrentRow)
        End If
    End Sub

#Region "Set Null functionality handled by GenericFormsClass"
    ''' <summary>
    ''' Setting a field to null is delegated to GenericFormClass, which works on the current row.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub
    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The popup is handled by GenericFormClass, which prepares contextMenu1 from the current
        ' row.
        Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
    End Sub
#End Region

#Region "Tooltip Handling "
    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' GenericFormClass chooses the tooltip text from the hovered control and the current row.
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub
#End Region

#Region "Other common methods "
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim _numEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        ' The cast throws InvalidCastException if this handler is attached to any control that is
        ' not an UltraNumericEditor. SelectAll makes the first keystroke replace the whole value.
        _numEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        _numEditor.SelectAll()
    End Sub
#End Region


End Class
End Namespace
