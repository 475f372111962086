' A Composite UI smart part that edits aWeldEmployeeLink rows held in its controller's dataset,
' through a binding source registered in the controller's WorkItem. Initialize must run after the
' controller is injected: it binds the dataset, builds the GenericFormClass helper, and picks the
' row to edit from the mode. Each local command (Close, Save, SaveAndClose, SaveAndNew,
' DeleteInstance) first passes InValidState, then calls the controller's Update, and most set the
' parent form's DialogResult to OK on success. The Weld ID field can be filled from a controller
' prompt or view, which writes WeldID into the current row.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies

Namespace SmartParts
<SmartPart()> _
Public Class aWeldEmployeeLinkFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

    ''' <summary>
    ''' Injected through the aWeldEmployeeLinkController property; ChangeBinding,
    ''' RegisterBindingSources and InValidState dereference it, so it must be set before Initialize
    ''' or any command runs.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aWeldEmployeeLinkController
    ''' <summary>
    ''' Local reference to the controller's dataset, refreshed by ChangeBinding; SaveAndNew swaps
    ''' the controller's dataset, so this must be reassigned after that.
    ''' </summary>
    Private dsaWeldEmployeeLinkDataSet1 As ValtatiaGeneric.aWeldEmployeeLinkDataSet
    ''' <summary>
    ''' Created only in Initialize; the context menu, tooltip, null-item and validity handlers all
    ''' rely on it existing.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aWeldEmployeeLinkDescription
    ''' <summary>
    ''' The row being edited: the table's first row when updating, deleting, selecting or copying,
    ''' or the row added by the binding source when inserting.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aWeldEmployeeLinkDataSet.aWeldEmployeeLinkRow
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
    ''' <summary>
    ''' Handed to GenericFormClass as this form's list of grids.
    ''' </summary>
    Private m_DataGrids As ArrayList = New ArrayList()
    Private m_FirstLevelName As String = "aWeldEmployeeLink"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept so SaveAndNew can copy the same caller-fixed key values into each fresh row.
    ''' </summary>
    Private m_ForeignKeys As DataRow
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Runs after InitializeComponent because the labels it sets must already exist.
        Localize()
        SetSize()
    End Sub

    Private Sub Localize()
        Me.label1WeldID.Text = StringResources.aWeldEmployeeLinkWeldIDDescription
        Me.label1WeldEmployeeLinkEmployeeID.Text = StringResources.aWeldEmployeeLinkWeldEmployeeLinkEmployeeIDDescription
        Me.label1WeldEmployeeLinkProcessID.Text = StringResources.aWeldEmployeeLinkWeldEmployeeLinkProcessIDDescription
        Me.label1WeldEmployeeLinkPassID.Text = StringResources.aWeldEmployeeLinkWeldEmployeeLinkPassIDDescription

    End Sub


    'SetSize Sets size of all the objects in the form
    'It should be used only when a change in localization has
    'generated labes that does not show properly in the labels
    'replace the call SetSize in New by the call in the designer
    'once generated the labels with the correct size, replace
    'it by a comment to avoid manual set of label size when
    'adding new localization cultures
    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' CreateNew lets the ObjectBuilder supply a new controller when the control is built up;
    ''' Browsable(False) hides it from the designer's property grid.
    ''' </summary>
    <CreateNew()> _
    <Browsable(False)> _
    Public Property aWeldEmployeeLinkController() As NetAdvantage.Controllers.aWeldEmployeeLinkController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As NetAdvantage.Controllers.aWeldEmployeeLinkController)
            m_Controller = value
        End Set
    End Property

    Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    ' This Method is invoked by OnUserControlBuildUp event
    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub aWeldEmployeeLinkFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aWeldEmployeeLinkDescription
        Me.errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' ChangeBinding comes first so the dataset field is set before GenericFormClass receives it
    ''' and before row 0 is read; for update, delete, select or copy, the table must already hold at
    ''' least one row.
    ''' </summary>
    Public Sub Initialize(ByVal mode As Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As System.Data.DataRow, ByVal isCopy As Boolean) Implements Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aWeldEmployeeLink", m_Mode, _
            dsaWeldEmployeeLinkDataSet1, _
            dsaWeldEmployeeLinkDataSet1.aWeldEmployeeLink.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' Insert with isCopy True falls here too, so a copy edits the row already loaded rather
        ' than adding a blank one.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsaWeldEmployeeLinkDataSet1.aWeldEmployeeLink(0)
        End If
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then
            ' AddNew on the binding source adds the row to the bound table and returns its
            ' DataRowView, whose Row is the typed row.
            m_CurrentRow = CType(DirectCast(Me.bindingSourceaWeldEmployeeLink.AddNew, DataRowView).Row, ValtatiaGeneric.aWeldEmployeeLinkDataSet.aWeldEmployeeLinkRow)
            Dim colName As String
            ' CopyForeignKeyValues returns the names of the columns it filled; each is made
            ' read-only and hidden with its label so the user cannot change keys fixed by the
            ' caller.
            For Each colName In (Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys))
                m_BaseMethods.SetReadOnly(colName, True)
                m_BaseMethods.GetLabelControl(colName).Visible = False
                m_BaseMethods.GetControl(colName).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textWeldID.Focus()
    End Sub
    Private Sub RegisterBindingSources()
        ' The guard stops a duplicate registration under the same key when Initialize runs again
        ' within one WorkItem.
        If Not m_Controller.WorkItem.Items.Contains("aWeldEmployeeLink|aWeldEmployeeLink") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaWeldEmployeeLink, "aWeldEmployeeLink|aWeldEmployeeLink")
        End If
    End Sub

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' The binding source is pointed at the controller's dataset first, then the local field
        ' follows, keeping both on the same instance.
        Me.bindingSourceaWeldEmployeeLink.DataSource = m_Controller.DataSet
        dsaWeldEmployeeLinkDataSet1 = m_Controller.DataSet
    End Sub
    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close does not save; it only closes with OK when pending edits commit and validate.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub
    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Update's result is ignored here, so the form stays open whether or not the save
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
                ' After a successful save, a fresh dataset with one empty row replaces the old
                ' one, is rebound, and gets the stored foreign keys, so the next entry starts
                ' under the same parent.
                m_Controller.DataSet = New ValtatiaGeneric.aWeldEmployeeLinkDataSet
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aWeldEmployeeLink(0)
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Dim deleteRow As DataRow
            ' Every row in the table is marked deleted; Update then persists the deletions and, on
            ' success, closes the form.
            For Each deleteRow In Me.dsaWeldEmployeeLinkDataSet1.aWeldEmployeeLink.Rows
                deleteRow.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After an update, a form still in insert mode has its mode reapplied and its style
        ' reloaded through FormLoadStyle.
        If Me.dsaWeldEmployeeLinkDataSet1.aWeldEmployeeLink.Rows(0) IsNot Nothing Then
            If m_BaseMethods.IsInsert Then
                m_Mode = Practices.CompositeUI.DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub
    Private Function InValidState() As Boolean
        Dim bSuccess As Boolean = False
        ' True only when the WorkItem is active, the binding source's pending edit commits, and
        ' the validator has no errors; in delete mode the validator check is skipped.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(bindingSourceaWeldEmployeeLink, m_Controller.WorkItem, Me) Then
                If m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors Then
                    bSuccess = True
                End If
            End If
        End If
        Return bSuccess
    End Function
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return
    End Sub
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Selecting all on entry lets typing replace the whole number instead of inserting into
        ' it.
        Dim numEdit As Infragistics.Win.UltraWinEditors.UltraNumericEditor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numEdit.SelectAll()
    End Sub
    Private Sub CallPromptaWeldsWeldID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim result As System.Data.DataRow = Nothing
        Dim filter As String = ""
        ' Called with an empty filter and a Nothing starting row; UpdateValuesaWeldsWeldID ignores
        ' a Nothing result, leaving the field unchanged.
        result = aWeldEmployeeLinkController.SelectaWeldsWeldID(filter, result)
        UpdateValuesaWeldsWeldID(result)
    End Sub
    Private Sub CallViewaWeldsWeldID(ByVal sender As Object, ByVal e As EventArgs)
        Dim result As System.Data.DataRow
        ' The controller is given the current row and may return a row whose WeldID is then copied
        ' in.
        result = m_Controller.ShowaWeldsWeldID(m_CurrentRow)
        UpdateValuesaWeldsWeldID(result)
    End Sub

    Private Sub UpdateValuesaWeldsWeldID(ByVal result As System.Data.DataRow)
        If result IsNot Nothing Then
            ' The value is written through the binding source's current row, then ResetCurrentItem
            ' makes the bound controls reread it.
            CType(Me.bindingSourceaWeldEmployeeLink.Current, DataRowView).Row.Item("WeldID") = result("WeldID")
            Me.bindingSourceaWeldEmployeeLink.ResetCurrentItem()
        End If
    End Sub

End Class
End Namespace
