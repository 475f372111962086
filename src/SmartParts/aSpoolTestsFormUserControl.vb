' A form control for editing rows of the aSpoolTests table, bound to the data set held by an
' injected controller. Initialize must run after the controller is set. It binds the binding
' source, registers that source with the work item, builds a GenericFormClass helper for the given
' mode, and then picks or creates the current row. The Close, Save, SaveAndClose, SaveAndNew and
' DeleteInstance handlers each pass through InValidState before any close or Update. The SpoolID
' and TestID prompt and view buttons get a row from the controller and copy its key into the
' current row.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Deklarit.Win
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports MfgSystem.BusinessFramework
Imports ValtatiaGeneric
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports DeklaritLibrary
Imports DeKlarit.Resources
Namespace SmartParts
<SmartPart()> _
Public Partial Class aSpoolTestsFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl
#Region "Private member declaration"


    ''' <summary>
    ''' Injected controller that supplies the data set and work item used by Initialize,
    ''' RegisterBindingSources and every command handler, so it must be set before Initialize runs.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aSpoolTestsController
    ''' <summary>
    ''' Local alias of the controller's data set, set by ChangeBinding; SaveAndNew replaces the
    ''' controller's data set and then calls ChangeBinding to refresh this field.
    ''' </summary>
    Private dsaSpoolTestsDataSet1 As aSpoolTestsDataSet
    ''' <summary>
    ''' Created in Initialize and Nothing before it, so InValidState and the mouse, context menu and
    ''' null-item handlers all depend on Initialize having run.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass

    Private m_FrameworkDescription As String = StringResources.aSpoolTestsDescription
    ''' <summary>
    ''' Row being edited, chosen in Initialize or SaveAndNew and passed to the helper and to the
    ''' view calls.
    ''' </summary>
    Private m_CurrentRow As aSpoolTestsDataSet.aSpoolTestsRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aSpoolTests"
    Private m_AutoNumber As Boolean = True

    ''' <summary>
    ''' Parent key values kept from Initialize so SaveAndNew can copy them into each new row.
    ''' </summary>
    Private m_ForeignKeys As DataRow
#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()

        Me.components = Nothing
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Resource strings overwrite the label texts that InitializeComponent set.
        Localize()
        SetSize()
    End Sub

#End Region
#Region "Localization"
    Private Sub Localize()
        Me.label1SpoolID.Text = StringResources.aSpoolTestsSpoolIDDescription
        Me.label1TestID.Text = StringResources.aSpoolTestsTestIDDescription
    End Sub
#End Region
#Region "Size UI"

    Private Sub SetSize()
    End Sub
#End Region
#Region "IBusinessComponentUserControl Members"

    ''' <summary>
    ''' CreateNew asks the Composite UI builder to create a new controller and inject it through
    ''' this property when the control is built.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <CreateNew()> _
    Public Property aSpoolTestsController() As NetAdvantage.Controllers.aSpoolTestsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aSpoolTestsController)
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

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub aSpoolTestsFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aSpoolTestsDescription
        errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' Must come first, because GenericFormClass is built from dsaSpoolTestsDataSet1, which is
        ' still Nothing until ChangeBinding assigns it.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aSpoolTests", m_Mode, dsaSpoolTestsDataSet1, dsaSpoolTestsDataSet1.aSpoolTests.Columns, Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()

        ' For update, delete, select or a copy, the table is expected to already hold the row at
        ' index 0, and an empty table makes this indexer throw.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsaSpoolTestsDataSet1.aSpoolTests(0)
        End If
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' For a fresh insert, AddNew appends a row to the bound table, and the typed row
            ' behind the returned DataRowView becomes the current row.
            m_CurrentRow = DirectCast(DirectCast(bindingSourceaSpoolTests.AddNew(), DataRowView).Row, aSpoolTestsDataSet.aSpoolTestsRow)
            ' The helper returns the names of the columns it filled from the parent keys. Each of
            ' these columns is made read-only and has its label and editor hidden, so for example
            ' a supplied SpoolID cannot be edited or seen.
            For Each column As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(column, True)
                m_BaseMethods.GetLabelControl(column).Visible = False
                m_BaseMethods.GetControl(column).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textSpoolID.Focus()
    End Sub
    Private Sub RegisterBindingSources()
        ' The key is checked first so the binding source is added to the work item only once, even
        ' if Initialize runs again on the same work item.
        If Not m_Controller.WorkItem.Items.Contains("aSpoolTests|aSpoolTests") Then
            m_Controller.WorkItem.Items.Add(bindingSourceaSpoolTests, "aSpoolTests|aSpoolTests")
        End If
    End Sub
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        bindingSourceaSpoolTests.DataSource = m_Controller.DataSet
        dsaSpoolTestsDataSet1 = m_Controller.DataSet
    End Sub
#End Region
#Region "Action Command/Event Handlers"
    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close only sets the dialog result once validation passes; it never calls Update.
        If InValidState() Then Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then m_Controller.Update(Me)
    End Sub
    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' The dialog closes only when Update reports success, so a failed save leaves the form
            ' open.
            If m_Controller.Update(Me) Then Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' After a successful save, a new data set with one empty row replaces the old one.
                ' It is rebound, and the parent keys are copied into its first row, so the next
                ' record starts with the same parent.
                m_Controller.DataSet = New ValtatiaGeneric.aSpoolTestsDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                Me.ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aSpoolTests(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Every row is marked for deletion, and the following Update sends those deletions.
            For Each row As DataRow In Me.dsaSpoolTestsDataSet1.aSpoolTests.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After an inserted row is saved, the form switches to Update mode so later saves change
        ' that row instead of inserting it again, and FormLoadStyle reapplies the styling for the
        ' new mode.
        If (Me.dsaSpoolTestsDataSet1.aSpoolTests.Rows(0) IsNot Nothing) Then
            If m_BaseMethods.IsInsert() Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub
    Private Function InValidState() As Boolean
        ' Returns True only when the work item is active and the binding source's pending edit
        ' commits. Delete mode then ignores validator errors, and any other mode is blocked by
        ' them. Otherwise the result is False.
        If (m_Controller.WorkItem.Status = WorkItemStatus.Active) AndAlso _
                GenericFormClass.EndEditBindingSource(bindingSourceaSpoolTests, m_Controller.WorkItem, Me) Then
            Return m_BaseMethods.IsDelete() OrElse Not errorProviderValidator1.HasErrors
        End If
        Return False
    End Function
#End Region
#Region "Private Methods"
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Selecting all on entry lets typing replace the whole number.
        Dim txtBox As UltraNumericEditor = DirectCast(sender, UltraNumericEditor)
        txtBox.SelectAll()
    End Sub

#Region "editorButtonaSpoolsSpoolID"

    Private Sub CallPromptaSpoolsSpoolID(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim whereClause As String
        Dim foreignKeys As DataRow = Nothing
        ' An empty where clause and no foreign keys leave the selection list unfiltered.
        whereClause = ""
        Dim result As DataRow = Me.aSpoolTestsController.SelectaSpoolsSpoolID(whereClause, foreignKeys)
        UpdateValuesaSpoolsSpoolID(result)
    End Sub

    Private Sub CallViewaSpoolsSpoolID(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the spool referenced by the current row, and any row that comes back is copied in
        ' the same way as a prompt result.
        Dim result As DataRow = m_Controller.ShowaSpoolsSpoolID(m_CurrentRow)
        UpdateValuesaSpoolsSpoolID(result)
    End Sub

    ''' <summary>
    ''' A Nothing result, as from a cancelled prompt, leaves the row unchanged. Otherwise SpoolID is
    ''' copied, and ResetCurrentItem refreshes the bound editors.
    ''' </summary>
    Private Sub UpdateValuesaSpoolsSpoolID(ByVal result As DataRow)
        If Not result Is Nothing Then
            ' BEGIN NOTICE: Local columns and linked columns should be updated here
            DirectCast(bindingSourceaSpoolTests.Current, DataRowView).Row.Item("SpoolID") = result.Item("SpoolID")
            ' END NOTICE

            bindingSourceaSpoolTests.ResetCurrentItem()
        End If
    End Sub
#End Region
#Region "editorButtonaTestsTestID"

    Private Sub CallPromptaTestsTestID(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim whereClause As String
        Dim foreignKeys As DataRow = Nothing
        ' As with the spool prompt, the test list is unfiltered.
        whereClause = ""
        Dim result As DataRow = Me.aSpoolTestsController.SelectaTestsTestID(whereClause, foreignKeys)
        UpdateValuesaTestsTestID(result)
    End Sub

    Private Sub CallViewaTestsTestID(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As DataRow = m_Controller.ShowaTestsTestID(m_CurrentRow)
        UpdateValuesaTestsTestID(result)
    End Sub

    ''' <summary>
    ''' Same pattern as UpdateValuesaSpoolsSpoolID, copying TestID instead of SpoolID.
    ''' </summary>
    Private Sub UpdateValuesaTestsTestID(ByVal result As DataRow)
        If Not result Is Nothing Then
            ' BEGIN NOTICE: Local columns and linked columns should be updated here
            DirectCast(bindingSourceaSpoolTests.Current, DataRowView).Row.Item("TestID") = result.Item("TestID")
            ' END NOTICE

            bindingSourceaSpoolTests.ResetCurrentItem()
        End If
    End Sub
#End Region

End Class
End Namespace
