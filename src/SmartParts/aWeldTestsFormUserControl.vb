' Provides a WinForms smart part for editing aWeldTests records held in a dataset that its
' controller owns. The form is bound to that dataset through bindingSourceaWeldTests. The
' controller must be set before Initialize runs, because ChangeBinding and RegisterBindingSources
' both read it first. Initialize then builds a GenericFormClass helper, which handles mode checks,
' styling, read-only state, context menus and tooltips. The Close, Save, SaveAndClose, SaveAndNew
' and DeleteInstance handlers each pass through InValidState before acting, and a successful
' insert is later switched to Update mode by ResumeBindingPostUpdate.
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc

Imports DeKlarit.Win.Helper
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.DataSetUtil

Imports NetAdvantage.Controllers

Namespace SmartParts
<SmartPart()> _
Public Class aWeldTestsFormUserControl
    Implements IBusinessComponentUserControl

#Region "Variables of the class"

    ''' <summary>
    ''' Supplies the dataset, the work item and the WeldID lookups, and every save and delete goes
    ''' through its Update.
    ''' </summary>
    Private m_Controller As aWeldTestsController

    ''' <summary>
    ''' Not created here; ChangeBinding points it at the controller's dataset, so both always refer
    ''' to the same instance.
    ''' </summary>
    Private dsaWeldTestsDataSet1 As ValtatiaGeneric.aWeldTestsDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aWeldTestsDescription
    ''' <summary>
    ''' Row currently being edited, set by Initialize and SaveAndNew and handed to the helper for
    ''' the context menu, the tooltips and set-null.
    ''' </summary>
    Dim m_CurrentRow As ValtatiaGeneric.aWeldTestsDataSet.aWeldTestsRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aWeldTests"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept after Initialize so that SaveAndNew can copy the same parent key values into each fresh
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

#End Region

#Region "Constructor"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Localize()
        SetSize()
    End Sub

#End Region

#Region "Localize"

    Private Sub Localize()
        Me.label1WeldTestTestID.Text = StringResources.aWeldTestsWeldTestTestIDDescription
        Me.label1WeldID.Text = StringResources.aWeldTestsWeldIDDescription
    End Sub

#End Region

#Region "Size Form"

    Private Sub SetSize()

    End Sub

#End Region

#Region "Inherited properties and methods of the form"

#Region "Properties of the form"

    ''' <summary>
    ''' CreateNew lets ObjectBuilder create and inject a new controller when the smart part is
    ''' built, which is what makes m_Controller non-null in Initialize.
    ''' </summary>
    <Browsable(False), CreateNew()> _
    Public Property aWeldTestsController() As aWeldTestsController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As aWeldTestsController)
            m_Controller = value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            Me.m_Mode = value
        End Set
    End Property

#End Region

#Region "RegisterUserControls"

    <BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

#End Region

#Region "Form Load"

    Private Sub aWeldTestsFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
        Me.Text = StringResources.aWeldTestsDescription
        errorProvider1.ContainerControl = Me
    End Sub
#End Region

#Region "Form Initialize"

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As System.Data.DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' Must run first so that the dataset passed to GenericFormClass below is the controller's
        ' one and not the designer's.
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        Me.RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aWeldTests", m_Mode, _
                                              Me.dsaWeldTestsDataSet1, Me.dsaWeldTestsDataSet1.aWeldTests.Columns, _
                                              Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' In these modes the record is expected at index 0 of the already loaded table, so an
        ' empty table would throw here.
        If m_BaseMethods.IsUpdate OrElse m_BaseMethods.IsDelete OrElse m_BaseMethods.IsSelect OrElse isCopy Then
            m_CurrentRow = Me.dsaWeldTestsDataSet1.aWeldTests(0)
        End If
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then
            ' AddNew creates the blank row through the binding source, so the bound controls show
            ' it straight away.
            m_CurrentRow = CType(Me.bindingSourceaWeldTests.AddNew, System.Data.DataRowView).Row
            Dim FV As String
            ' Each name returned is a field filled from the parent keys; hiding it and making it
            ' read-only stops the user changing the parent link.
            For Each FV In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                Me.m_BaseMethods.SetReadOnly(FV, True)
                Me.m_BaseMethods.GetLabelControl(FV).Visible = False
                Me.m_BaseMethods.GetControl(FV).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textWeldTestTestID.Focus()
    End Sub

#End Region

#Region "RegisterBindingSource"

    Private Sub RegisterBindingSources()
        ' The key check stops a second Initialize from adding a duplicate work item entry under
        ' the same "aWeldTests|aWeldTests" key.
        If Not m_Controller.WorkItem.Items.Contains("aWeldTests|aWeldTests") Then m_Controller.WorkItem.Items.Add(bindingSourceaWeldTests, "aWeldTests|aWeldTests")
    End Sub

#End Region

#Region "ChangeBinding"

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' Called again by SaveAndNew after the controller's dataset is replaced, so the form edits
        ' the new instance.
        Me.bindingSourceaWeldTests.DataSource = m_Controller.DataSet
        Me.dsaWeldTestsDataSet1 = m_Controller.DataSet
    End Sub

#End Region

#End Region

#Region "Action: Save, SaveandClose, SaveandNew, Delete"

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only sets an OK result when pending edits commit and validate; otherwise the dialog
        ' stays open.
        If Me.InValidState Then Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then m_Controller.Update(Me)
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            If m_Controller.Update(Me) Then Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            If m_Controller.Update(Me) Then
                ' The order matters: the empty row must exist before rebinding, and only then can
                ' index 0 be taken and given the stored foreign keys.
                m_Controller.DataSet = New ValtatiaGeneric.aWeldTestsDataSet
                AddEmptyRow(m_Controller.DataSet)
                Me.ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aWeldTests(0)
                CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            Dim row As DataRow
            ' Every row is marked deleted and not removed, so the controller's Update can send the
            ' deletions.
            For Each row In dsaWeldTestsDataSet1.aWeldTests.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Not Me.dsaWeldTestsDataSet1.aWeldTests.Rows(0) Is Nothing Then
            ' After the first successful insert the form switches to Update mode and restyles, so
            ' later saves update that record and do not insert again.
            If m_BaseMethods.IsInsert Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

#End Region

#Region "InvalidState"
    ''' <summary>
    ''' Returns True only if the work item is active, the binding source's edit commits, and either
    ''' the form is deleting or the validator shows no errors, so a record with errors can still be
    ''' deleted.
    ''' </summary>
    Private Function InValidState() As Boolean

        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaWeldTests, _
                                    m_Controller.WorkItem, Me) Then
                Return (m_BaseMethods.IsDelete OrElse Not errorProviderValidator1.HasErrors)
            Else
                Return False
            End If
        Else

            Return False
        End If

    End Function
#End Region

#Region "Show A Simple Message"
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#Region "Set Null Command from context Menu"

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Passes the current row so that the helper can null the field behind the clicked menu
        ' item.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

#End Region

#Region "Context Menu popup"

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The helper uses the current row to decide which menu entries apply.
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

#End Region

#Region "Mouse enter. Show Tool Tip of the control"

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Tooltip content comes from the helper, based on the control under the mouse and the
        ' current row.
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

#End Region

#Region "Enter. Select the contents of numeric editor"

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Only wired to UltraNumericEditor controls, which the cast relies on; selecting all lets
        ' typing replace the value.
        Dim numericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub

#End Region

#Region "Call Prompt"

    Private Sub CallPromptaWeldsWeldID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim row As DataRow = Nothing
        Dim whereClause As String = ""
        ' Calls the lookup with an empty where clause and no context row, reaching the controller
        ' through the property and not the field.
        Dim result As DataRow = aWeldTestsController.SelectaWeldsWeldID(whereClause, row)
        UpdateValuesaWeldsWeldID(result)
    End Sub

#End Region

#Region "ViewTab"

    Private Sub CallViewaWeldsWeldID(ByVal sender As Object, ByVal e As EventArgs)
        ' Unlike the prompt, the view is given the current row so it can open on the weld already
        ' referenced.
        Dim result As DataRow = m_Controller.ShowaWeldsWeldID(m_CurrentRow)
        UpdateValuesaWeldsWeldID(result)
    End Sub

#End Region

#Region "UpdateValues"

    Private Sub UpdateValuesaWeldsWeldID(ByVal result As DataRow)
        If Not result Is Nothing Then
            ' Writes to the binding source's current row, then ResetCurrentItem refreshes the
            ' bound controls; a Nothing result leaves the row untouched.
            CType(Me.bindingSourceaWeldTests.Current, System.Data.DataRowView).Row("WeldID") = result("WeldID")
            Me.bindingSourceaWeldTests.ResetCurrentItem()
        End If
    End Sub

#End Region


End Class
End Namespace
