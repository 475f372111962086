' A Windows Forms user control edits one xErrorLogging record (log description, log date and user
' ID) through a binding source bound to the controller's data set. The controller is injected
' first. Initialize then rebinds to the controller's data set, registers the binding source in the
' work item, builds the GenericFormClass helper and picks or creates the current row according to
' the mode. Each toolbar command first passes InValidState, which ends pending edits and checks
' for validation errors, before asking the controller to update. Most handlers rely on
' m_BaseMethods, m_CurrentRow and dsxErrorLoggingDataSet1, which Initialize sets, so Initialize
' must run before them.
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Resources
Imports deklarit.Practices.composite.win
Imports Deklarit.Win
Imports Deklarit.Practices.composite.net
Imports ValtatiaGeneric

Namespace SmartParts
    <SmartPart()> _
    Public Class xErrorLoggingFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements IBusinessComponentUserControl

#Region " Private Variables  "
        Private m_Controller As NetAdvantage.Controllers.xErrorLoggingController

        Dim m_BaseMethods As GenericFormClass
        Dim m_FrameworkDescription As String = StringResources.xErrorLoggingDescription
        ''' <summary>
        ''' Row being edited, set in Initialize and again in SaveAndNew; the null-item, context-menu
        ''' and tooltip handlers hand it to the helper.
        ''' </summary>
        Dim m_CurrentRow As ValtatiaGeneric.xErrorLoggingDataSet.xErrorLoggingRow
        Private m_Mode As DeklaritMode
        ''' <summary>
        ''' Passed to GenericFormClass as its grid list; nothing in this control adds to it.
        ''' </summary>
        Dim m_DataGrids As New ArrayList
        Dim m_FirstLevelName As String = "xErrorLogging"
        Dim m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept from Initialize so SaveAndNew can copy the same parent key values onto each fresh
        ''' row.
        ''' </summary>
        Dim m_ForeignKeys As DataRow
        ''' <summary>
        ''' Not created here: ChangeBinding points it at the controller's data set, and it is
        ''' replaced whenever that data set is swapped.
        ''' </summary>
        Dim dsxErrorLoggingDataSet1 As ValtatiaGeneric.xErrorLoggingDataSet
#End Region

        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()
            'Add any initialization after the InitializeComponent() call.
            Localize()
            SetSize()
        End Sub

        Private Sub Localize()
            Me.label1LogDescription.Text = StringResources.xErrorLoggingLogDescriptionDescription
            Me.label1LogDate.Text = StringResources.xErrorLoggingLogDateDescription
            Me.label1UserID.Text = StringResources.xErrorLoggingUserIDDescription
        End Sub

        Private Sub SetSize()
        End Sub

        ''' <summary>
        ''' CreateNew makes ObjectBuilder inject a new controller when the control is built;
        ''' Initialize, ChangeBinding and every command dereference it.
        ''' </summary>
        <Browsable(False), CreateNew()> _
        Public Property xErrorLoggingController() As NetAdvantage.Controllers.xErrorLoggingController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xErrorLoggingController)
                Me.m_Controller = Value
            End Set
        End Property


        Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
            Get
                Return Me.m_Mode
            End Get
            Set(ByVal Value As DeklaritMode)
                Me.m_Mode = Value
            End Set
        End Property

#Region " Event Handlers  "
        ' Called by form during OnBuiltup event, to insure self registration is complete before these calls.
        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls


        End Sub


        Private Sub xErrorLoggingFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            Me.Text = StringResources.xErrorLoggingDescription
            ' assign errorProvider ContainerControl
            Me.errorProvider1.ContainerControl = Me

        End Sub

        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ' Rebinding comes first so dsxErrorLoggingDataSet1 refers to the controller's data set
            ' before it and its columns are handed to the helper below.
            ChangeBinding()
            Me.m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            ' Stored before the helper is built, since the helper receives the mode.
            Me.m_Mode = mode
            Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "xErrorLogging", Me.m_Mode, Me.dsxErrorLoggingDataSet1, Me.dsxErrorLoggingDataSet1.xErrorLogging.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
            Me.m_BaseMethods.FormLoadStyle()
            ' Update, delete, select or copy expect the data set to already hold the record at
            ' index 0; when copying in insert mode, that row is used and no parent keys are
            ' applied.
            If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
                Me.m_CurrentRow = Me.dsxErrorLoggingDataSet1.xErrorLogging(0)
            End If
            If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' AddNew appends a row through the binding source, making it Current, and its
                ' DataRowView is unwrapped to the typed row.
                Me.m_CurrentRow = CType(CType(Me.bindingSourcexErrorLogging.AddNew(), DataRowView).Row, ValtatiaGeneric.xErrorLoggingDataSet.xErrorLoggingRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                    Me.m_BaseMethods.SetReadOnly(columnName, True)
                    Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                    Me.m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            ' Move the focus from current field to the first field of your form.
            Me.textLogDescription.Focus()
        End Sub
#End Region

#Region " State Management "


        Private Sub RegisterBindingSources()

            ' The composite key xErrorLogging|xErrorLogging identifies the binding source in the
            ' work item; the check keeps a repeated Initialize from adding it twice.
            If Not Me.m_Controller.WorkItem.Items.Contains("xErrorLogging" & "|" & "xErrorLogging") Then
                Me.m_Controller.WorkItem.Items.Add(Me.bindingSourcexErrorLogging, "xErrorLogging" & "|" & "xErrorLogging")
            End If

        End Sub


        ''' <summary>
        ''' Points both the binding source and the local data set field at whatever data set the
        ''' controller currently holds; SaveAndNew calls it again after replacing that data set.
        ''' </summary>
        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding

            Me.bindingSourcexErrorLogging.DataSource = m_Controller.DataSet
            Me.dsxErrorLoggingDataSet1 = m_Controller.DataSet
        End Sub


#End Region '------------------------------------------------------------------

#Region " Tool Bar Commands  "

        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            ' Closes without saving, and only when edits end cleanly; setting the parent form's
            ' DialogResult ends a modal dialog.
            If Me.InValidState Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                Me.m_Controller.Update(Me)
            End If

        End Sub


        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

            If Me.InValidState Then
                ' Update returns False on failure, which leaves the form open with the user's
                ' edits intact.
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If

        End Sub


        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

            If Me.InValidState Then
                If Me.m_Controller.Update(Me) Then
                    ' After a successful save, the next record starts from a new data set holding
                    ' one empty row, which is rebound and then given the original parent keys.
                    Me.m_Controller.DataSet = New ValtatiaGeneric.xErrorLoggingDataSet
                    DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                    Me.ChangeBinding()
                    Me.m_CurrentRow = Me.m_Controller.DataSet.xErrorLogging(0)
                    DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                    Me.SetFocusInFirstField()
                End If
            End If

        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Sub [Delete](ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                Dim row As DataRow
                ' Every row is marked deleted so that Update sends the deletions; if Update fails,
                ' the form stays open with the rows still marked.
                For Each row In Me.dsxErrorLoggingDataSet1.xErrorLogging.Rows
                    row.Delete()
                Next
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If

            End If

        End Sub
#End Region

#Region " Rules Engine stuff"

        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            ' After an update in insert mode, the mode is reset to Insert and the helper reapplies
            ' the form's load style.
            If Me.dsxErrorLoggingDataSet1.xErrorLogging.Rows(0) Is Nothing Then
            ElseIf Me.m_BaseMethods.IsInsert Then
                Me.m_Mode = DeklaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If


        End Sub

#End Region

#Region " Form Specific Processing  "

        Private Function InValidState() As Boolean

            ' Returns True only when the work item is active, pending edits commit, and validation
            ' passes; in delete mode, validator errors are ignored, e.g. delete with errors gives
            ' Not(False AndAlso True) = True, while update with errors gives Not(True AndAlso
            ' True) = False.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(Me.bindingSourcexErrorLogging, Me.m_Controller.WorkItem, Me) Then
                    Return Not (Not (Me.m_BaseMethods.IsDelete) AndAlso Me.errorProviderValidator1.HasErrors = True)

                End If
            End If

            Return False
        End Function
        Private Sub ShowMessage(ByVal msg As String)
            ' The caption is the entity description, the same text the helper receives.
            MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Null-item clicks, context-menu popups and tooltips all delegate to the helper,
            ' acting on the current row.
            Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
            Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
        End Sub

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
            Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
        End Sub


        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            ' DirectCast assumes the handler is wired only to UltraNumericEditor controls; any
            ' other sender throws InvalidCastException.
            Dim ue As Infragistics.Win.UltraWinEditors.UltraNumericEditor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ue.SelectAll()
        End Sub


        Private Sub CallPromptxUsersUserID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim criteria As String
            Dim varrow As DataRow = Nothing
            Dim result As DataRow

            ' The prompt is opened with empty criteria and no row, so the selection is unfiltered
            ' by this form.
            criteria = ""


            result = xErrorLoggingController.SelectxUsersUserID(criteria, varrow)
            UpdateValuesxUsersUserID(result)

        End Sub

        Private Sub CallViewxUsersUserID(ByVal sender As Object, ByVal e As EventArgs)
            Dim result As DataRow

            ' Unlike the prompt, the view is given the current row.
            result = Me.m_Controller.ShowxUsersUserID(Me.m_CurrentRow)
            UpdateValuesxUsersUserID(result)

        End Sub
        Private Sub UpdateValuesxUsersUserID(ByVal result As DataRow)

            ' A Nothing result leaves the row unchanged; otherwise UserID is written into the
            ' binding source's current row, and ResetCurrentItem refreshes the bound controls to
            ' show it.
            If Not result Is Nothing Then
                DirectCast(Me.bindingSourcexErrorLogging.Current, DataRowView).Row("UserID") = result("UserID")
                Me.bindingSourcexErrorLogging.ResetCurrentItem()
            End If


        End Sub
#End Region

    End Class


End Namespace
