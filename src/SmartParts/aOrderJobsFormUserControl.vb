' A Windows Forms smart part that edits one aOrderJobs record held in its controller's dataset.
' The controller is injected first, then Initialize binds the form to the controller's dataset,
' registers the binding source in the work item and builds a GenericFormClass helper for the
' current mode. For an existing record or a copy, it edits the first row; for a plain insert, it
' adds a new row, fills in the foreign keys it was given and hides those fields. The command
' handlers check InValidState before calling the controller's Update. The OrderID and JobID lookup
' buttons write the chosen key into the bound row.
Imports System.Windows.Forms
Imports Deklarit.Win
Imports DeKlarit.Utils
Imports DeKlarit.Win.Resources
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports System.Resources

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aOrderJobsFormUserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Localize()
        SetSize()

    End Sub

    Private Sub Localize()
        label1OrderID.Text = StringResources.aOrderJobsOrderIDDescription
        label1JobID.Text = StringResources.aOrderJobsJobIDDescription
        label1OrderJobsNote.Text = StringResources.aOrderJobsOrderJobsNoteDescription
    End Sub

    Private Sub SetSize()
    End Sub

#End Region

    Private m_Controller As Controllers.aOrderJobsController
    Private m_BaseMethods As GenericFormClass
    ''' <summary>
    ''' This caption is shown on message boxes and passed to the helper.
    ''' </summary>
    Private m_FrameworkDescription As String = StringResources.aOrderJobsDescription
    ''' <summary>
    ''' This is the row being edited, set in Initialize and SaveAndNew. The context menu, tooltip,
    ''' null-item and view-lookup handlers all read it.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aOrderJobsDataSet.aOrderJobsRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aOrderJobs"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' The foreign keys are kept so that SaveAndNew can copy the same parent keys into each
    ''' following new row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    ''' <summary>
    ''' ObjectBuilder creates a fresh controller when the control is built. Initialize and
    ''' ChangeBinding use it without a null check, so it must be set before either runs.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew(), BrowsableAttribute(False)> _
    Public Property aOrderJobsController() As Controllers.aOrderJobsController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As Controllers.aOrderJobsController)
            m_Controller = value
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

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub aOrderJobsFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aOrderJobsDescription
        Me.errorProvider1.ContainerControl = Me

    End Sub

    ''' <summary>
    ''' ChangeBinding must run first so that dsaOrderJobsDataSet1 points at the controller's dataset
    ''' before the helper is built from it. The mode is stored before the helper is created because
    ''' the helper is given m_Mode.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As System.Data.DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aOrderJobs", m_Mode, Me.dsaOrderJobsDataSet1, Me.dsaOrderJobsDataSet1.aOrderJobs.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' When updating, deleting, viewing or copying, the controller's dataset must already hold
        ' a row, because index 0 is read directly.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = Me.dsaOrderJobsDataSet1.aOrderJobs(0)
        End If
        ' For example, when the form is opened from an order, CopyForeignKeyValues fills OrderID
        ' from foreignKeys and returns "OrderID". That field is then made read-only and its label
        ' and editor are hidden, so the parent key can't be changed.
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            m_CurrentRow = CType(Me.bindingSourceaOrderJobs.AddNew(), DataRowView).Row
            Dim aux As List(Of String) = DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
            Dim column As String
            For Each column In aux
                m_BaseMethods.SetReadOnly(column, True)
                m_BaseMethods.GetLabelControl(column).Visible = False
                m_BaseMethods.GetControl(column).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textOrderID.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The check on the id stops the same binding source from being added to the work item
        ' twice when the form is initialized again.
        If Not Me.m_Controller.WorkItem.Items.Contains("aOrderJobs|aOrderJobs") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaOrderJobs, "aOrderJobs|aOrderJobs")
        End If
    End Sub

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' Both the binding source and the dataset field must follow the controller's dataset.
        ' SaveAndNew calls this method again after it replaces that dataset.
        bindingSourceaOrderJobs.DataSource = m_Controller.DataSet
        dsaOrderJobsDataSet1 = m_Controller.DataSet
    End Sub


    ' Commands

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Close saves nothing; it only closes with OK when the pending edit ends cleanly.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' The result of Update is ignored here, so the form stays open whether or not the save
            ' succeeded.
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' Add an aOrderJobs object to the controller
                m_Controller.DataSet = New ValtatiaGeneric.aOrderJobsDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aOrderJobs(0)
                ' The same parent keys as in Initialize are copied into the new row. The fields
                ' hidden there stay hidden.
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                ' The new record is an insert, editable again (a saved insert goes to View in ResumeBindingPostUpdate).
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
                Me.SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' Each row is only marked deleted here; the controller's Update is what applies the
            ' deletes.
            For Each row As System.Data.DataRow In Me.dsaOrderJobsDataSet1.aOrderJobs.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' Si la operacion es DELETE, no hay fila corriente   
        If Me.dsaOrderJobsDataSet1.aOrderJobs.Rows(0) Is Nothing Then
            Exit Sub
        End If
        ' Si luego del update, la operacion resulto en una fila nueva, 
        ' se cambia el estado a view
        If Me.m_BaseMethods.IsInsert() Then
            m_Mode = DeklaritMode.View
            m_BaseMethods.Mode = Me.m_Mode
            m_BaseMethods.FormLoadStyle()
        End If
    End Sub

    ''' <summary>
    ''' This returns False unless the work item is Active and the binding source's edit ends
    ''' successfully. Outside Delete mode, any validator error also makes it False. For example, an
    ''' update with one invalid field returns False, so Save and Close do nothing.
    ''' </summary>
    Private Function InValidState() As Boolean
        Dim valid As Boolean
        valid = False
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            valid = GenericFormClass.EndEditBindingSource(Me.bindingSourceaOrderJobs, Me.m_Controller.WorkItem, Me)
            Return (valid AndAlso (Me.m_BaseMethods.IsDelete() OrElse Not Me.errorProviderValidator1.HasErrors))
        End If
        Return valid
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, _
        System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' These handlers pass the current row to the matching helper routine.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, m_CurrentRow, sender)
    End Sub
    ''' <summary>
    ''' Selecting all the text lets typing replace the whole number instead of inserting digits into
    ''' it.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim textEditor As UltraNumericEditor
        textEditor = CType(sender, UltraNumericEditor)
        textEditor.SelectAll()
    End Sub

    'FK aOrders-OrderIDFK
    Private Sub CallPromptaOrdersOrderID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        ' The lookup is called with an empty query and no row. A result of Nothing leaves the
        ' record unchanged.
        Dim currentRow As Data.DataRow = Nothing
        Dim query As String = ""
        Dim result As Data.DataRow = Me.aOrderJobsController.SelectaOrdersOrderID(query, currentRow)
        UpdateValuesaOrdersOrderID(result)

    End Sub

    Private Sub CallViewaOrdersOrderID(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The view lookup is given the row being edited; its result goes through the same update
        ' path as the prompt.
        Dim result As Data.DataRow = m_Controller.ShowaOrdersOrderID(m_CurrentRow)
        UpdateValuesaOrdersOrderID(result)
    End Sub

    Private Sub UpdateValuesaOrdersOrderID(ByVal result As Data.DataRow)
        If result IsNot Nothing Then
            ' The value is written to the binding source's current row, not to m_CurrentRow.
            ' ResetCurrentItem then refreshes the bound editors so the new key appears.
            CType(bindingSourceaOrderJobs.Current, Data.DataRowView).Row.Item("OrderID") = _
              result.Item("OrderID")

            bindingSourceaOrderJobs.ResetCurrentItem()
        End If
    End Sub

    'FK aJobs-JobIDFK
    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        Dim currentRow As Data.DataRow = Nothing
        Dim query As String = ""
        Dim result As Data.DataRow = Me.aOrderJobsController.SelectaJobsJobID(query, currentRow)
        UpdateValuesaJobsJobID(result)

    End Sub

    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As Data.DataRow = m_Controller.ShowaJobsJobID(m_CurrentRow)
        UpdateValuesaJobsJobID(result)
    End Sub

    Private Sub UpdateValuesaJobsJobID(ByVal result As Data.DataRow)
        If result IsNot Nothing Then
            ' This works the same way as the OrderID update: the chosen JobID is written and the
            ' bound controls are refreshed.
            CType(bindingSourceaOrderJobs.Current, Data.DataRowView).Row.Item("JobID") = _
              result.Item("JobID")

            bindingSourceaOrderJobs.ResetCurrentItem()
        End If
    End Sub

End Class
End Namespace
