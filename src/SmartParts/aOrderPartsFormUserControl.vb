' Edits a single order-part record through one binding source bound to the dataset held by its
' controller. The controller must be injected before Initialize runs. Initialize rebinds to the
' controller's dataset, registers the binding source with the work item, builds the helper that
' styles the form for the mode, and then picks or creates the current row. Every command handler
' first calls InValidState, and the save-type handlers then call the controller's Update.
' ResumeBindingPostUpdate switches a saved insert to View, and the part and order lookup buttons
' write the chosen key into the current row.
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aOrderPartsFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

#Region "Members"

    ''' <summary>
    ''' Set by injection through the aOrderPartsController property; Initialize and every command
    ''' handler dereference it, so it must be assigned first.
    ''' </summary>
    Private m_Controller As Controllers.aOrderPartsController

    ''' <summary>
    ''' Not owned here: ChangeBinding points it at whatever dataset the controller currently holds.
    ''' </summary>
    Private dsaOrderPartsDataSet1 As ValtatiaGeneric.aOrderPartsDataSet
    ''' <summary>
    ''' Created in Initialize; the context menu, tooltip and mode-dependent handlers call it, so
    ''' they depend on Initialize having run.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass

    Private m_FrameworkDescription As String = StringResources.aOrderPartsDescription
    ''' <summary>
    ''' The row being edited, set by Initialize and SaveAndNew and passed to the context menu,
    ''' tooltip and view lookups.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aOrderPartsDataSet.aOrderPartsRow
    Private m_Mode As DeklaritMode
    ''' <summary>
    ''' Passed to the helper as is; nothing in this class adds grids to it.
    ''' </summary>
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aOrderParts"

#End Region

    ''' <summary>
    ''' Only labels are set here; binding waits for Initialize because the controller is not yet
    ''' available in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Localize()
        SetSize()
    End Sub

    'When linking a documents the parent relation is set here
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept so SaveAndNew can copy the same parent key values into every later new row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    'Localize the text in the control
    Private Sub Localize()
        Me.label1PartID.Text = StringResources.aOrderPartsPartIDDescription
        Me.label1OrderID.Text = StringResources.aOrderPartsOrderIDDescription
        Me.label1OrderPartIsCommitted.Text = StringResources.aOrderPartsOrderPartIsCommittedDescription
        Me.label1OrderPartQuantity.Text = StringResources.aOrderPartsOrderPartQuantityDescription
        Me.label1OrderPartReceiveQuantity.Text = StringResources.aOrderPartsOrderPartReceiveQuantityDescription
        Me.label1OrderPartBackOrderQuantity.Text = StringResources.aOrderPartsOrderPartBackOrderQuantityDescription
    End Sub

    Private Sub SetSize()
    End Sub

#Region "aOrderPartsController"

    <System.ComponentModel.Browsable(False), Microsoft.Practices.ObjectBuilder.CreateNew()> Public Property aOrderPartsController() As Controllers.aOrderPartsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.aOrderPartsController)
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

    Private Sub aOrderPartsFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Text = StringResources.aOrderPartsDescription
        errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' ChangeBinding comes first so the dataset field refers to the controller's dataset before the
    ''' helper is built over its columns; Update, Delete, Select and copy modes expect at least one
    ''' row already in that dataset.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aOrderParts", m_Mode, dsaOrderPartsDataSet1, dsaOrderPartsDataSet1.aOrderParts.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' With isCopy True in Insert mode this branch takes the copied row and the next branch is
        ' skipped, so the copy is edited instead of a blank row being added.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsaOrderPartsDataSet1.aOrderParts(0)
        End If
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew on the binding source makes the new row its Current item, which is where the
            ' lookup methods later write key values.
            m_CurrentRow = CType(CType(bindingSourceaOrderParts.AddNew(), DataRowView).Row, ValtatiaGeneric.aOrderPartsDataSet.aOrderPartsRow)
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
        'Moves focus to the first control on the form
        Me.textPartID.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        'Associate the binding source used to bind the form with the dataset in the controller 
        If Not m_Controller.WorkItem.Items.Contains("aOrderParts|aOrderParts") Then
            m_Controller.WorkItem.Items.Add(bindingSourceaOrderParts, "aOrderParts|aOrderParts")
        End If
    End Sub

    ''' <summary>
    ''' Must be called whenever the controller's DataSet is replaced, as SaveAndNew does, or the
    ''' form would keep editing the old dataset.
    ''' </summary>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        'The data source of the binding source must be changed 
        'because the controller has been assigned a new dataset
        bindingSourceaOrderParts.DataSource = m_Controller.DataSet
        dsaOrderPartsDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

        ' Close saves nothing; it only closes the dialog with OK once the pending edit commits and
        ' validates.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Update's Boolean result decides whether the dialog closes; on failure the form stays
            ' open with the edits in place.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                'The data set must be empty before entering a new item
                m_Controller.DataSet = New ValtatiaGeneric.aOrderPartsDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aOrderParts(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                ' The new record is an insert, editable again (a saved insert goes to View in ResumeBindingPostUpdate).
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
                'Moves the focus to the first control on the form
                SetFocusInFirstField()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every row is marked deleted and sent in one Update; in Delete mode InValidState ignores
    ''' validator errors, so field validation cannot block the delete.
    ''' </summary>
    <LocalCommandHandler("DeleteInstance")> Public Sub [Delete](ByVal sender As Object, ByVal e As EventArgs)
        Dim row As DataRow
        If InValidState() Then
            'Delete the rows
            For Each row In dsaOrderPartsDataSet1.aOrderParts.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        ' This method contains the actions executed after a successful update. 
        ' The UI is setup from a dataset that contains the updated values 
        ' (e.g new value in an identity difined as a SQL Server Identity)

        If Not dsaOrderPartsDataSet1.aOrderParts.Rows(0) Is Nothing Then
            If m_BaseMethods.IsInsert Then
                m_Mode = DeklaritMode.View
                'Adjust the BaseMethods mode for the right behaviour
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' True only when all three hold: the work item is Active, the binding source commits its edit,
    ''' and either the mode is Delete or the validator reports no errors. For example, Update mode
    ''' with one validator error gives False.
    ''' </summary>
    Private Function InValidState() As Boolean
        Dim Result As Boolean
        'Only if we are on a 'Editing' state
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            'Commits data and finish the edition
            If GenericFormClass.EndEditBindingSource(bindingSourceaOrderParts, m_Controller.WorkItem, Me) Then
                If m_BaseMethods.IsDelete OrElse Not errorProviderValidator1.HasErrors Then
                    Result = True
                Else   'Manual validation fail. The others are handled by ControlWinBindingSource
                    Result = False
                End If
            Else    'Error commiting data
                Result = False
            End If
        Else
            Result = False
        End If
        Return Result
    End Function

#End Region

    Private Sub ShowMessage(ByVal msg As String)
        ' The form's description text serves as the message box caption.
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    'ContextMenu related methods
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Both context-menu handlers pass the current row to the helper, so they need Initialize
        ' to have set m_CurrentRow.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub


    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    'ToolTip methods
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The tooltip text is worked out by the helper from the current row and the control under
        ' the mouse.
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, m_CurrentRow, sender)
    End Sub

    'Select text on entering numeric editor
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor

        ' The cast works only for UltraNumericEditor senders; attached to any other control it
        ' would throw InvalidCastException.
        numericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)

        numericEditor.SelectAll()
    End Sub

    Private Sub CallPromptaPartsPartID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim str As String
        Dim aRow As DataRow = Nothing
        str = ""
        ' The prompt is opened with an empty filter and no starting row; when nothing is chosen
        ' the result is Nothing and the row is left unchanged.
        Dim result As DataRow = aOrderPartsController.SelectaPartsPartID(str, aRow)
        UpdateValuesaPartsPartID(result)
    End Sub

    Private Sub CallViewaPartsPartID(ByVal sender As Object, ByVal e As EventArgs)
        ' The view lookup receives the current row, so it opens from the part already entered.
        Dim result As DataRow = m_Controller.ShowaPartsPartID(Me.m_CurrentRow)
        UpdateValuesaPartsPartID(result)
    End Sub

    Private Sub UpdateValuesaPartsPartID(ByVal result As DataRow)
        If Not result Is Nothing Then
            ' The value is written to the binding source's Current row, and ResetCurrentItem makes
            ' the bound controls re-read it; a Nothing result changes nothing.
            CType(Me.bindingSourceaOrderParts.Current, DataRowView).Row("PartID") = result.Item("PartID")
            Me.bindingSourceaOrderParts.ResetCurrentItem()
        End If
    End Sub

    Private Sub CallPromptaOrdersOrderID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim str As String
        Dim aRow As DataRow = Nothing
        str = ""
        ' Works the same way as the part prompt, but for the order key.
        Dim result As DataRow = aOrderPartsController.SelectaOrdersOrderID(str, aRow)
        UpdateValuesaOrdersOrderID(result)
    End Sub

    Private Sub CallViewaOrdersOrderID(ByVal sender As Object, ByVal e As EventArgs)
        Dim result As DataRow = m_Controller.ShowaOrdersOrderID(Me.m_CurrentRow)
        UpdateValuesaOrdersOrderID(result)
    End Sub

    Private Sub UpdateValuesaOrdersOrderID(ByVal result As DataRow)
        If Not result Is Nothing Then
            ' Same pattern as the part lookup: only OrderID is copied from the chosen row, and the
            ' bound controls are refreshed.
            CType(Me.bindingSourceaOrderParts.Current, DataRowView).Row("OrderID") = result.Item("OrderID")
            Me.bindingSourceaOrderParts.ResetCurrentItem()
        End If
    End Sub

End Class
End Namespace
