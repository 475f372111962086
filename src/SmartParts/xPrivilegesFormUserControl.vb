' Edits one xPrivileges record (a privilege level and its description) bound through a binding
' source to the controller's data set. Initialize must run after the controller is injected. It
' rebinds to the controller's data set, registers the binding source in the work item, and builds
' the GenericFormClass helper that later handlers use for mode checks, styling, menus and
' tooltips. Every command handler first passes InValidState and then hands persistence to the
' controller. m_CurrentRow is the record that the handlers and helper calls act on.
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Win
Imports ValtatiaGeneric

Imports NetAdvantage.Controllers

Imports System.ComponentModel

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class xPrivilegesFormUserControl
    Inherits UserControl
    Implements IBusinessComponentUserControl

    Private m_Controller As xPrivilegesController
    Private dsxPrivilegesDataSet1 As xPrivilegesDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.xPrivilegesDescription
    ''' <summary>
    ''' Points at row 0 for update, delete, select or copy, and at a freshly added row for insert.
    ''' SaveAndNew repoints it at the replacement data set's first row.
    ''' </summary>
    Private m_CurrentRow As xPrivilegesDataSet.xPrivilegesRow
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
    ''' <summary>
    ''' Passed to the helper as the form's grid list. Nothing in this class adds to it.
    ''' </summary>
    Private m_DataGrids As ArrayList = New ArrayList
    Private m_FirstLevelName As String = "xPrivileges"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can copy the same parent key values into each replacement
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Localize()
        SetSize()

    End Sub

    Private Sub Localize()
        Me.label1PrivilegeLevel.Text = StringResources.xPrivilegesPrivilegeLevelDescription
        Me.label1PrivilegeDescription.Text = StringResources.xPrivilegesPrivilegeDescriptionDescription
    End Sub

    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' ObjectBuilder creates and injects the controller here, so ChangeBinding and
    ''' RegisterBindingSources can dereference it. Browsable(False) keeps it out of the designer's
    ''' property grid.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew(), Browsable(False)> _
    Public Property xPrivilegesController() As xPrivilegesController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As xPrivilegesController)
            Me.m_Controller = value
        End Set
    End Property


    Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal value As Deklarit.Practices.CompositeUI.DeklaritMode)
            m_Mode = value
        End Set
    End Property

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub


    Private Sub xPrivilegesFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Uses the framework description as the caption. The error provider also uses this control
        ' as its container, so it can place its icons beside the fields.
        Me.Text = StringResources.xPrivilegesDescription

        Me.errorProvider1.ContainerControl = Me

    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' Must come first because it assigns dsxPrivilegesDataSet1, which the helper constructor
        ' and the row lookup below read.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()

        m_Mode = mode

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, _
            m_FirstLevelName, _
            "xPrivileges", m_Mode, dsxPrivilegesDataSet1, _
                    dsxPrivilegesDataSet1.xPrivileges.Columns, _
                                Me.Controls, m_DataGrids, m_AutoNumber)

        m_BaseMethods.FormLoadStyle()

        ' In these modes the controller's data set already holds the record, so row 0 becomes
        ' current.
        If (m_BaseMethods.IsUpdate OrElse m_BaseMethods.IsDelete OrElse m_BaseMethods.IsSelect) OrElse isCopy Then
            m_CurrentRow = dsxPrivilegesDataSet1.xPrivileges(0)
        End If

        'Open the Add form populating with defaults
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then

            ' AddNew appends a row to the bound table. Its DataRowView is unwrapped to the typed
            ' row so defaults and foreign keys can be written to it.
            m_CurrentRow = CType(CType(bindingSourcexPrivileges.AddNew, DataRowView).Row, xPrivilegesDataSet.xPrivilegesRow)

            ' Each field name returned here was filled from the parent row. Those fields are made
            ' read-only and hidden, so the user cannot change the parent link.
            For Each key As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(key, True)
                m_BaseMethods.GetLabelControl(key).Visible = False
                m_BaseMethods.GetControl(key).Visible = False
            Next

        End If
        SetFocusInFirstField()

    End Sub

    Private Sub SetFocusInFirstField()
        Me.textPrivilegeLevel.Focus()

    End Sub

    Private Sub RegisterBindingSources()
        ' The check avoids a duplicate-key add when Initialize runs again with the same work item.
        If Not m_Controller.WorkItem.Items.Contains("xPrivileges|xPrivileges") Then
            m_Controller.WorkItem.Items.Add(bindingSourcexPrivileges, "xPrivileges|xPrivileges")
        End If
    End Sub

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' Both the binding source and the cached data set field switch together. SaveAndNew relies
        ' on this after it replaces the controller's data set.
        Me.bindingSourcexPrivileges.DataSource = m_Controller.DataSet
        dsxPrivilegesDataSet1 = m_Controller.DataSet

    End Sub


    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then

            ' Setting DialogResult closes the modal parent form without saving.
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

            ' The form closes only when the controller reports a successful update. On failure it
            ' stays open for correction.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If

        End If
    End Sub
    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then

            If m_Controller.Update(Me) Then
                'To refresh the data set it is necessary to clear existing one, otherwise an empty row is appended  
                m_Controller.DataSet = New xPrivilegesDataSet
                ' Gives the new data set a blank row, so index 0 is valid two lines below.
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.xPrivileges(0)
                ' The return value is ignored because Initialize already hid the key fields.
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub
    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then

            ' Marks every row as deleted, so the following Update sends deletions rather than
            ' edits.
            For Each row As DataRow In dsxPrivilegesDataSet1.xPrivileges.Rows

                row.Delete()

            Next

            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        ' After an inserted record is saved, the mode switches to Update and styles are reapplied.
        ' Later saves then update that record instead of inserting it again.
        If Not dsxPrivilegesDataSet1.xPrivileges.Rows(0) Is Nothing Then

            If m_BaseMethods.IsInsert() Then
                m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update

                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the work item is Active and pending edits commit. Validator errors
    ''' must also be clear, except in delete mode, where they are ignored. For example, an insert
    ''' with an invalid field returns False, so Save does nothing.
    ''' </summary>
    Private Function InValidState() As Boolean
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(bindingSourcexPrivileges, Me.m_Controller.WorkItem, Me) Then
                If m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors Then
                    Return True
                End If
            Else
                Return False
            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' Uses the framework description as the message box title.
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub
    <LocalCommandHandler("NewxUsers")> _
    Public Sub NewxUsersHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then

            ' Passes the current privilege row to the controller so the new user can be linked to
            ' it.
            m_Controller.NewxUsers(Me.m_CurrentRow)

        End If
    End Sub
    <LocalCommandHandler("ViewxUsers")> _
    Public Sub ViewxUsersHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then

            m_Controller.ViewxUsers(Me.m_CurrentRow)

        End If
    End Sub


    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
        ' The helper clears the field chosen through the context menu on the current row.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
        ' The helper adjusts the menu items for the current row before the menu is shown.
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs) Handles textPrivilegeLevel.MouseEnter, textPrivilegeDescription.MouseEnter
        ' The tooltip content comes from the helper, based on the hovered field and the current
        ' row.
        Me.m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles textPrivilegeLevel.Enter
        Dim ne As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        ' This cast holds only while textPrivilegeLevel is an UltraNumericEditor. Selecting all
        ' the text on entry means typing replaces the whole value.
        ne = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ne.SelectAll()
    End Sub

End Class
End Namespace
