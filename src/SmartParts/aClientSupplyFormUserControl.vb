' A Windows Forms smart part that edits one client-supply record held in its controller's typed
' DataSet. The controller must be injected before Initialize runs. Initialize rebinds to the
' controller's DataSet, registers the binding source in the work item, and builds a
' GenericFormClass helper that styles the controls for the mode. It then picks the current row:
' the first existing row, or a new one added for an insert. Every command handler first passes
' InValidState and then saves through the controller's Update. The Job ID field is filled from a
' prompt or view lookup by writing straight into the bound row.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms

Imports Deklarit.Practices.CompositeUI

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports Deklarit.Presenters
Imports NetAdvantage.Controllers
Imports DeKlarit.Common

Namespace SmartParts
<SmartPart()> _
Partial Public Class aClientSupplyFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl
#Region " IBusinessComponentUserControl Implementation "
    ''' <summary>
    ''' Injected through the aClientSupplyController property; Initialize, ChangeBinding,
    ''' RegisterBindingSources and the command handlers all dereference it.
    ''' </summary>
    Private m_Controller As aClientSupplyController
    ''' <summary>
    ''' Stays Nothing until ChangeBinding points it at the controller's DataSet.
    ''' </summary>
    Private dsaClientSupplyDataSet1 As ValtatiaGeneric.aClientSupplyDataSet
    ''' <summary>
    ''' Created in Initialize; the command, menu and tooltip handlers rely on it and fail if they
    ''' run before Initialize.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aClientSupplyDescription
    ''' <summary>
    ''' The row being edited: table row 0 for update, delete, select or copy, or the row added by
    ''' AddNew for a plain insert.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aClientSupplyDataSet.aClientSupplyRow
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
    ''' <summary>
    ''' Handed to GenericFormClass as the list of grids; nothing in this form adds to it.
    ''' </summary>
    Private m_DataGrids As New System.Collections.ArrayList
    Private m_FirstLevelName As String = "aClientSupply"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can copy the same parent key values into the next blank
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    ''' <summary>
    ''' CreateNew makes ObjectBuilder build a fresh controller for this control when it is built up.
    ''' </summary>
    <Browsable(False)> _
    <CreateNew()> _
    Public Property aClientSupplyController() As aClientSupplyController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aClientSupplyController)
            m_Controller = Value
        End Set
    End Property

    Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode _
        Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' Marked to run once build-up completes; the body is empty.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
     
    End Sub
#End Region

#Region " Component Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because it writes to labels that InitializeComponent
        ' creates.
        Localize()
        SetSize()

    End Sub
#End Region

#Region " Localize Form "
    Private Sub Localize()
        label1ClientSupplySupplier.Text = StringResources.aClientSupplyClientSupplySupplierDescription
        label1ClientSupplyDate.Text = StringResources.aClientSupplyClientSupplyDateDescription
        label1ClientSupplyDeliveryDocket.Text = StringResources.aClientSupplyClientSupplyDeliveryDocketDescription
        label1ClientSupplyInvoiceNo.Text = StringResources.aClientSupplyClientSupplyInvoiceNoDescription
        label1ClientSupplyPartNumber.Text = StringResources.aClientSupplyClientSupplyPartNumberDescription
        label1ClientSupplyPartDescription.Text = StringResources.aClientSupplyClientSupplyPartDescriptionDescription
        label1ClientSupplyHeatNumber.Text = StringResources.aClientSupplyClientSupplyHeatNumberDescription
        label1ClientSupplyQuantity.Text = StringResources.aClientSupplyClientSupplyQuantityDescription
        label1ClientSupplyQuantityUsed.Text = StringResources.aClientSupplyClientSupplyQuantityUsedDescription
        label1ClientSupplyIsReturn.Text = StringResources.aClientSupplyClientSupplyIsReturnDescription
        label1ClientSupplyReturnDate.Text = StringResources.aClientSupplyClientSupplyReturnDateDescription
        label1JobID.Text = StringResources.aClientSupplyJobIDDescription
    End Sub

    Private Sub SetSize()
    End Sub

#End Region

    ''' <summary>
    ''' Sets the caption and makes this control the container the error provider uses to place its
    ''' icons.
    ''' </summary>
    Private Sub aClientSupplyFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aClientSupplyDescription
        errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ' Must come first: the DataSet field is Nothing until ChangeBinding sets it, and
        ' GenericFormClass below receives that field and its columns.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aClientSupply", m_Mode, dsaClientSupplyDataSet1, dsaClientSupplyDataSet1.aClientSupply.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' These modes assume the table already holds at least one row, since row 0 is read without
        ' a check.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsaClientSupplyDataSet1.aClientSupply(0)
        End If
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew appends a new row to the bound table; its DataRowView is unwrapped to reach
            ' the typed row.
            m_CurrentRow = CType(CType(bindingSourceaClientSupply.AddNew(), DataRowView).Row, ValtatiaGeneric.aClientSupplyDataSet.aClientSupplyRow)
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
        textClientSupplySupplier.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The check stops a duplicate-key Add when Initialize runs again in the same work item.
        If Not m_Controller.WorkItem.Items.Contains("aClientSupply|aClientSupply") Then
            m_Controller.WorkItem.Items.Add(bindingSourceaClientSupply, "aClientSupply|aClientSupply")
        End If
    End Sub

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' Both the binding source and the local field must follow the controller's DataSet, or the
        ' controls and the saving code would use different data.
        bindingSourceaClientSupply.DataSource = m_Controller.DataSet
        dsaClientSupplyDataSet1 = m_Controller.DataSet

    End Sub

#Region " Command Handlers "

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close saves nothing; it only ends the dialog with OK when the pending edit is valid.
        If InValidState() Then
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub


    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' The result of Update is ignored, so the form stays open whatever the outcome.
            m_Controller.Update(Me)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' After a successful save, a new empty DataSet replaces the old one and is
                ' rebound. The parent keys are then copied again into the blank row. The columns
                ' hidden in Initialize stay hidden.
                m_Controller.DataSet = New ValtatiaGeneric.aClientSupplyDataSet()
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aClientSupply(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub


    <Deklarit.Practices.CompositeUI.LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Dim row As DataRow
            ' Every row in the table is marked deleted, and Update then carries out the deletion.
            For Each row In dsaClientSupplyDataSet1.aClientSupply.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
#End Region

#Region " Binding resume "

    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Not dsaClientSupplyDataSet1.aClientSupply.Rows(0) Is Nothing Then
            ' After a save in insert mode, the record exists, so the mode becomes Update. Later
            ' saves then update that same record instead of inserting it again.
            If m_BaseMethods.IsInsert Then
                m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                'Manages what is visible/invisible etc 
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

#End Region

#Region " Utility functions "
    ''' <summary>
    ''' Returns True only if all of these hold: the work item is active, the binding source ends its
    ''' edit, and the validator reports no errors. The validator check is skipped in delete mode.
    ''' For example, a delete on a record with validation errors still returns True, so the delete
    ''' goes ahead.
    ''' </summary>
    Private Function InValidState() As Boolean
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaClientSupply, Me.m_Controller.WorkItem, Me) Then
                '(In case of DELETE)casuistic cases
                If Not m_BaseMethods.IsDelete AndAlso errorProviderValidator1.HasErrors Then
                    Return False
                End If
                Return True
            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' Uses the form's description as the caption of the message box.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#Region " Grid Menu & ToolTips "
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The helper clears the field tied to the sender in the current row.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub


    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
        ' The helper prepares the context menu items for the current row before the menu is shown.
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        ' The helper sets the tooltip of the hovered control from the current row.
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Assigning the untyped sender to a typed variable relies on implicit narrowing
        ' conversion.
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = sender
        ' Selecting all on entry means a typed value replaces the old number instead of being
        ' inserted into it.
        numericEditor.SelectAll()
    End Sub

#End Region

#Region " Prompts & Views "

    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        Dim result As DataRow

        Dim filter As String
        Dim filterData As DataRow = Nothing

        ' An empty filter and a Nothing filter row are passed, so no restriction is applied here.
        filter = ""

        result = aClientSupplyController.SelectaJobsJobID( _
            filter, _
            filterData _
        )

        UpdateValuesaJobsJobID(result)

    End Sub

    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim result As DataRow

        ' The view receives the current row, so it can open the job that the row already refers
        ' to.
        result = m_Controller.ShowaJobsJobID(m_CurrentRow)

        UpdateValuesaJobsJobID(result)

    End Sub


    Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)

        ' A Nothing result, such as a cancelled lookup, leaves the row unchanged.
        If Not result Is Nothing Then
            DirectCast(bindingSourceaClientSupply.Current, DataRowView).Row("JobID") = result("JobID")
            ' The value was written directly to the row, outside the bound controls, so
            ' ResetCurrentItem makes the controls show the new JobID.
            bindingSourceaClientSupply.ResetCurrentItem()
        End If

    End Sub


#End Region
End Class
End Namespace
