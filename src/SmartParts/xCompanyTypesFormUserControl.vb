' A smart-part user control that edits one company-type row held in its controller's data set.
' Initialize binds the binding source to that data set and registers the source in the work item.
' It then builds a GenericFormClass helper for the requested mode and picks the current row: the
' first table row for update, delete, select or copy, or a row added through the binding source
' for a plain insert. Every command handler except the context-menu, tooltip and editor helpers
' first passes InValidState before calling the controller. Initialize must run before any handler,
' because m_CurrentRow, m_BaseMethods and dsxCompanyTypesDataSet1 are set there.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Win
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win

Namespace SmartParts
<SmartPart()> _
Public Class xCompanyTypesFormUserControl
    Inherits UserControl
    Implements IBusinessComponentUserControl

    ''' <summary>
    ''' Filled through the CreateNew property below; ChangeBinding and RegisterBindingSources
    ''' dereference it, so it must be set before Initialize.
    ''' </summary>
    Dim m_Controller As xCompanyTypesController
    Dim dsxCompanyTypesDataSet1 As xCompanyTypesDataSet
    Dim m_BaseMethods As GenericFormClass
    Dim m_FrameworkDescription As String = StringResources.xCompanyTypesDescription
    ''' <summary>
    ''' Row handed to the set-null, context-menu, tooltip and related-company handlers.
    ''' </summary>
    Dim m_CurrentRow As xCompanyTypesDataSet.xCompanyTypesRow
    Dim m_Mode As DeklaritMode
    ''' <summary>
    ''' Passed to the helper as its grid list; nothing in this control adds to it.
    ''' </summary>
    Dim m_DataGrids As New ArrayList
    Dim m_FirstLevelName As String = "xCompanyTypes"
    Dim m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept so SaveAndNew can copy the parent's key values into each fresh row.
    ''' </summary>
    Dim m_ForeignKeys As DataRow

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Localize()
        SetSize()
    End Sub

    Private Sub Localize()
        Me.label1CompanyTypeName.Text = StringResources.xCompanyTypesCompanyTypeNameDescription
        Me.label1CompanyTypeShow.Text = StringResources.xCompanyTypesCompanyTypeShowDescription
    End Sub

    Private Sub SetSize()
    End Sub

    <Browsable(False), _
    CreateNew()> _
    Public Property xCompanyTypesController() As xCompanyTypesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As xCompanyTypesController)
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

    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub

    Private Sub xCompanyTypesFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.xCompanyTypesDescription
        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' Runs first so dsxCompanyTypesDataSet1 is assigned before it is handed to
        ' GenericFormClass below.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xCompanyTypes", m_Mode, dsxCompanyTypesDataSet1, dsxCompanyTypesDataSet1.xCompanyTypes.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' These modes and copies take row 0, so the controller's data set must already hold at
        ' least one row.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsxCompanyTypesDataSet1.xCompanyTypes(0)
        End If
        ' A copy keeps the row already loaded instead of adding an empty one.
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            m_CurrentRow = CType(CType(bindingSourcexCompanyTypes.AddNew(), DataRowView).Row, xCompanyTypesDataSet.xCompanyTypesRow)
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
        textCompanyTypeName.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The key is checked first so a repeated Initialize does not register the same binding
        ' source twice.
        If (Not m_Controller.WorkItem.Items.Contains("xCompanyTypes|xCompanyTypes")) Then
            m_Controller.WorkItem.Items.Add(bindingSourcexCompanyTypes, "xCompanyTypes|xCompanyTypes")
        End If
    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        bindingSourcexCompanyTypes.DataSource = m_Controller.DataSet
        dsxCompanyTypesDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandlerAttribute("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Closes with OK without saving; the dialog stays open when the state check fails.
        If InValidState() Then
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    <LocalCommandHandlerAttribute("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandlerAttribute("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' The dialog closes only when the controller reports the update succeeded.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandlerAttribute("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' After a successful save, a new data set with one empty row replaces the old one.
                ' The control rebinds to it, takes that row as current and re-applies the parent
                ' keys, so the next record stays linked to the same parent.
                m_Controller.DataSet = New xCompanyTypesDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                Me.ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.xCompanyTypes.Item(0)
                DataSetUtil.CopyForeignKeyValues(m_currentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandlerAttribute("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Every row in the table is marked deleted, not only the current one; the controller's
            ' Update then sends the deletions.
            For Each row As DataRow In dsxCompanyTypesDataSet1.xCompanyTypes.Rows
                row.Delete()
            Next

            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After an insert has been saved, the form switches to Update mode and restyles itself, so
        ' further saves update that row rather than insert it again.
        If (Not dsxCompanyTypesDataSet1.xCompanyTypes.Rows(0) Is Nothing) AndAlso _
        m_BaseMethods.IsInsert() Then
            m_Mode = DeklaritMode.Update
            m_BaseMethods.Mode = m_Mode
            m_BaseMethods.FormLoadStyle()
        End If
    End Sub

    ''' <summary>
    ''' True only when the work item is active, the pending edit on the binding source could be
    ''' ended, and either the form is deleting or the validator reports no errors. A delete is
    ''' therefore not blocked by field errors.
    ''' </summary>
    Private Function InValidState() As Boolean
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' If the pending edit on the binding source cannot be committed, the whole check fails
            ' and no command proceeds.
            If GenericFormClass.EndEditBindingSource(bindingSourcexCompanyTypes, m_Controller.WorkItem, Me) Then
                If m_BaseMethods.IsDelete OrElse _
                Not errorProviderValidator1.HasErrors Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' Uses the framework description as the message box caption.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    <LocalCommandHandlerAttribute("NewxCompanies")> _
    Public Sub NewxCompaniesHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' The current row is passed so the controller can link the new company to this type.
            m_Controller.NewxCompanies(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandlerAttribute("ViewxCompanies")> _
    Public Sub ViewxCompaniesHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Opens the related companies for the current row once the form state is valid.
            m_Controller.ViewxCompanies(m_CurrentRow)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The helper receives the current row so it can act on the field tied to the clicked menu
        ' item.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
        ' Rebuilds the context menu for the current row each time it opens.
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The helper receives the hovered control and the current row to fill the tooltip.
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myNumericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' Selecting all on entry lets typed digits replace the whole value instead of inserting
        ' into it.
        myNumericEditor.SelectAll()
    End Sub
End Class
End Namespace
