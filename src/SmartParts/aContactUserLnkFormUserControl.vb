' Edits a single link row that pairs a ContactID with a UserID, through a BindingSource bound to
' the dataset held by the injected controller. The object builder must supply the controller
' before Initialize runs. Initialize rebinds to the controller's dataset, registers the binding
' source in the work item, builds the GenericFormClass helper for the requested mode, and then
' picks or creates the current row. The Save, Close, SaveAndNew and delete commands each pass
' through InValidState before the controller's Update is called. The lookup buttons copy a chosen
' ContactID or UserID into the current row.
Option Explicit On 
Imports Deklarit.Practices.CompositeUI.DataSetUtil
Imports ValtatiaGeneric
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports System.Data
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers

Namespace SmartParts

#Region "aContactUserLnkFormUserControl Class"
<SmartPart()> _
Partial Public Class aContactUserLnkFormUserControl
	Inherits System.Windows.Forms.UserControl
	Implements IBusinessComponentUserControl

#Region "Fields and Properties"
	Private m_Controller As aContactUserLnkController
    Private dsaContactUserLnkDataSet1 As aContactUserLnkDataSet
    Private m_BaseMethods As GenericFormClass
	''' <summary>
	''' Serves as the caption for message boxes and is passed to the GenericFormClass helper.
	''' </summary>
	Private m_FrameworkDescription As String = StringResources.aContactUserLnkDescription

	''' <summary>
	''' The row being edited, set by Initialize and SaveAndNew; the context menu, tooltips and view
	''' lookups all read it.
	''' </summary>
	Private m_CurrentRow As aContactUserLnkDataSet.aContactUserLnkRow

	Private m_Mode As DeklaritMode
	''' <summary>
	''' Passed to the helper as its grid list; nothing in this control ever adds to it.
	''' </summary>
	Private m_DataGrids As ArrayList = New ArrayList

	Private m_FirstLevelName As String = "aContactUserLnk"
	Private m_AutoNumber As Boolean = True

	''' <summary>
	''' Kept from Initialize so that SaveAndNew can copy the same key values onto each fresh row.
	''' </summary>
	Dim m_ForeignKeys As DataRow

#End Region

#Region "Constructors"
	''' <summary>
	''' Localize and SetSize run after InitializeComponent because they touch the designer-created
	''' labels.
	''' </summary>
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		Localize()
		SetSize()
	End Sub
#End Region

#Region "Localize"
	Private Sub Localize()
        label1ContactID.Text = StringResources.aContactUserLnkContactIDDescription
        label1UserID.Text = StringResources.aContactUserLnkUserIDDescription
	End Sub
#End Region

#Region " Set Size "

	Private Sub SetSize()
	End Sub
#End Region

#Region "Controller Injection, Build Up and Tear Down"

	''' <summary>
	''' CreateNew makes the object builder create and inject a controller; Initialize, ChangeBinding
	''' and RegisterBindingSources all dereference it, so it must be set before they run.
	''' </summary>
	<CreateNew(), Browsable(False)> Public Property aContactUserLnkController() As aContactUserLnkController
		Get
			Return m_Controller
		End Get
		Set(ByVal Value As aContactUserLnkController)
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
#End Region

#Region "LOAD"
	Private Sub aContactUserLnkFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.Text = StringResources.aContactUserLnkDescription
		' Makes errorProvider1 place its error icons relative to this control.
		errorProvider1.ContainerControl = Me
	End Sub
#End Region
#Region "Initialize"
    Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, _
                          ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' This must come before the helper is built, because it assigns dsaContactUserLnkDataSet1,
        ' and the helper receives both that dataset and its column collection.
        ChangeBinding()
        m_ForeignKeys = foreignKeys

        RegisterBindingSources()

        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, _
                                             m_FirstLevelName, _
                                             "aContactUserLnk", _
                                             m_Mode, _
                                             dsaContactUserLnkDataSet1, _
                                             dsaContactUserLnkDataSet1.aContactUserLnk.Columns, _
                                             Me.Controls, m_DataGrids, m_AutoNumber)

        m_BaseMethods.FormLoadStyle()
        ' For update, delete, select or copy, the controller's dataset must already hold at least
        ' one row, and the first row becomes current.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsaContactUserLnkDataSet1.aContactUserLnk(0)
        End If

        ' For a plain insert, a new row is added through the binding source. Each role name that
        ' CopyForeignKeyValues reports is then made read-only, and both its label and its editor
        ' are hidden.
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            m_CurrentRow = DirectCast(bindingSourceaContactUserLnk.AddNew, DataRowView).Row
            For Each rolename As String _
                 In CopyForeignKeyValues(m_CurrentRow, foreignKeys)

                m_BaseMethods.SetReadOnly(rolename, True)
                m_BaseMethods.GetLabelControl(rolename).Visible = False
                m_BaseMethods.GetControl(rolename).Visible = False

            Next
        End If

        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        textContactID.Focus()
    End Sub

	Private Sub RegisterBindingSources()
        ' Checking the key first keeps a repeated Initialize from adding the binding source to the
        ' work item twice.
        If Not m_Controller.WorkItem.Items.Contains("aContactUserLnk|aContactUserLnk") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaContactUserLnk, "aContactUserLnk|aContactUserLnk")
        End If
    End Sub

#End Region
#Region "Set BindingSource to DataSet from Controller"
    ''' <summary>
    ''' Called again by SaveAndNew after the controller's dataset is replaced, so that the binding
    ''' source and the local field both follow the new dataset.
    ''' </summary>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        bindingSourceaContactUserLnk.DataSource = m_Controller.DataSet
        dsaContactUserLnkDataSet1 = m_Controller.DataSet
    End Sub
#End Region

#Region "Default Button Actions"
	<LocalCommandHandler("Close")> _
		Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
		' Close only accepts the dialog when validation passes; it does not save anything.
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
			' The dialog closes only when Update reports success.
			If m_Controller.Update(Me) Then
				Me.ParentForm.DialogResult = DialogResult.OK
			End If
		End If
	End Sub

	<LocalCommandHandler("SaveAndNew")> _
		Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
		If InValidState() Then
			If m_Controller.Update(Me) Then

                ' After a successful save, a new dataset replaces the saved one and AddEmptyRow
                ' gives it one row. Rebinding then makes that row index 0, and the stored foreign
                ' keys are copied onto it.
                m_Controller.DataSet = New aContactUserLnkDataSet()
                AddEmptyRow(m_Controller.DataSet)

				ChangeBinding()

                m_CurrentRow = m_Controller.DataSet.aContactUserLnk(0)

				CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
				SetFocusInFirstField()
			End If
		End If
	End Sub

	<LocalCommandHandler("DeleteInstance")> _
	Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
		If InValidState() Then
			Dim row As DataRow
            ' Every row in the table is marked deleted first, so the following Update sends those
            ' deletions; the dialog closes only on success.
            For Each row In dsaContactUserLnkDataSet1.aContactUserLnk.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
			End If
		End If
	End Sub

	''' <summary>
	''' After an insert has been saved, this switches the control and the helper to Update mode and
	''' reapplies the form styling, so later saves update the same row instead of inserting again.
	''' </summary>
	Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
		If Not dsaContactUserLnkDataSet1.aContactUserLnk.Rows(0) Is Nothing AndAlso m_BaseMethods.IsInsert() Then
			m_Mode = DeklaritMode.Update
			m_BaseMethods.Mode = m_Mode
			m_BaseMethods.FormLoadStyle()
		End If
	End Sub

    ''' <summary>
    ''' Returns True only when the work item is Active, the pending edit ends successfully, and
    ''' either the mode is delete or the validator has no errors. Example: delete mode with errors
    ''' gives result = False, so it returns True; insert mode with errors gives result = True, so it
    ''' returns False.
    ''' </summary>
    Private Function InValidState() As Boolean
        Dim result As Boolean
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(bindingSourceaContactUserLnk, m_Controller.WorkItem, Me) Then
                result = Not m_BaseMethods.IsDelete AndAlso errorProviderValidator1.HasErrors
                Return Not result
            End If
        End If
        Return False
    End Function

#End Region

#Region "Shared Methods"
	Private Sub ShowMessage(ByVal msg As String)
		MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub
#End Region

#Region "Context Menu"

	Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
		' Clearing a field to null is delegated to the helper, which acts on the current row.
		m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
	End Sub
	Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
		m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
	End Sub
#End Region

#Region "MouseEnter"

	Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
		m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
	End Sub
#End Region

#Region "Editors"
	Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
		Dim numericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
		' Selecting the whole value on entry means typing replaces the number instead of inserting
		' into it.
		numericEditor1.SelectAll()
	End Sub

#End Region

#Region "SelectItem"

    Private Sub CallPromptxContactsContactID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim row1 As DataRow = Nothing
        Dim wcp As String = ""
        ' Calls the lookup with an empty string and a Nothing row, so no filter or context row is
        ' passed.
        Dim result As DataRow = aContactUserLnkController.SelectxContactsContactID(wcp, row1)
        UpdateValuesxContactsContactID(result)
    End Sub

    Private Sub CallViewxContactsContactID(ByVal sender As Object, ByVal e As EventArgs)
        Dim result As DataRow = m_Controller.ShowxContactsContactID(m_CurrentRow)
        UpdateValuesxContactsContactID(result)
    End Sub

    Private Sub UpdateValuesxContactsContactID(ByVal result As DataRow)
        ' A Nothing result leaves the row unchanged. Otherwise ContactID is copied into the
        ' binding source's current row, and ResetCurrentItem makes the bound editors show the new
        ' value.
        If Not result Is Nothing Then
            DirectCast(Me.bindingSourceaContactUserLnk.Current, DataRowView).Row("ContactID") = result("ContactID")
            Me.bindingSourceaContactUserLnk.ResetCurrentItem()
        End If
    End Sub

    Private Sub CallPromptxUsersUserID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim row1 As DataRow = Nothing
        Dim wcp As String = ""
        Dim result As DataRow = aContactUserLnkController.SelectxUsersUserID(wcp, row1)
        UpdateValuesxUsersUserID(result)
    End Sub

    Private Sub CallViewxUsersUserID(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens the view for the current row's user, and any returned row is applied the same way
        ' as a prompt result.
        Dim result As DataRow = m_Controller.ShowxUsersUserID(m_CurrentRow)
        UpdateValuesxUsersUserID(result)
    End Sub

    Private Sub UpdateValuesxUsersUserID(ByVal result As DataRow)
        ' Same rule as for ContactID: a Nothing result is ignored; otherwise UserID is copied and
        ' the bound controls refresh.
        If Not result Is Nothing Then
            DirectCast(Me.bindingSourceaContactUserLnk.Current, DataRowView).Row("UserID") = result("UserID")
            Me.bindingSourceaContactUserLnk.ResetCurrentItem()
        End If
    End Sub

#End Region

End Class
#End Region

End Namespace
