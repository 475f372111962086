' Hosts a form for editing one aJobTests row from its controller's dataset, with controls bound
' through bindingSourceaJobTests. Once the controller is injected, the host calls Initialize.
' Initialize rebinds to the controller's dataset, registers the binding source in the work item,
' and builds a GenericFormClass helper that styles the form for the mode. It then either takes the
' existing first row or adds a new one. The Save, Close, SaveAndNew and Delete commands each check
' InValidState before the controller's Update. Prompt and view buttons copy a chosen JobID or
' TestID into the current row.
Imports Infragistics.Win.UltraWinEditors
Imports StringTexts.Resources
Imports DeKlarit.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Events
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports System.ComponentModel

Namespace SmartParts
<SmartPart()> _
Partial Public Class aJobTestsFormUserControl
    Implements IBusinessComponentUserControl

    ''' <summary>
    ''' Only label texts and sizing are set here; the controller is not injected yet, so anything
    ''' that touches m_Controller waits until Initialize.
    ''' </summary>
    Sub New()
        MyBase.New()

        'This call is required by Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Localize()
        SetSize()

    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, because that is where the labels are created.
    ''' </summary>
    Private Sub Localize()

        'Labels
        label1JobID.Text = StringResources.aJobTestsJobIDDescription
        label1TestID.Text = StringResources.aJobTestsTestIDDescription
        label1JobTestPercentage.Text = StringResources.aJobTestsJobTestPercentageDescription


    End Sub

    Private Sub SetSize()

    End Sub

    ''' <summary>
    ''' CreateNew makes ObjectBuilder build and inject a new controller when this smart part is
    ''' built. ChangeBinding and RegisterBindingSources dereference it, so it must be set before
    ''' Initialize.
    ''' </summary>
    <CreateNew(), Browsable(False)> _
    Public Property aJobTestsController() As Controllers.aJobTestsController
        Get
            Return CType(m_Controller, Controllers.aJobTestsController)
        End Get
        Set(ByVal Value As Controllers.aJobTestsController)
            m_Controller = Value
        End Set
    End Property
    Private m_Controller As Controllers.aJobTestsController
    Private dsaJobTestsDataSet1 As ValtatiaGeneric.aJobTestsDataSet
    Private m_BaseMethods As GenericFormClass
    ''' <summary>
    ''' Used both as the message box caption and as the description handed to GenericFormClass.
    ''' </summary>
    Private m_FrameworkDescription As String = StringResources.aJobTestsDescription
    Private m_CurrentRow As ValtatiaGeneric.aJobTestsDataSet.aJobTestsRow
    Private m_Mode As DeklaritMode
    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aJobTests"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can copy the same parent key values into its replacement
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow


#Region " User defined Commands "


    ''' <summary>
    ''' Called by ObjectBuilder once the object is built up; it currently does nothing.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls


    End Sub    


    Private Sub aJobTestsFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
        Me.Text = StringResources.aJobTestsDescription

        'Set the container for the ErrorProvider
        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize

        ' Runs first so that dsaJobTestsDataSet1 already points at the controller's dataset when
        ' it and its columns are passed to GenericFormClass below.
        ChangeBinding()

        m_ForeignKeys = foreignKeys

        RegisterBindingSources()

        m_Mode = mode
        'initialize base methods class
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aJobTests", m_Mode, Me.dsaJobTestsDataSet1, Me.dsaJobTestsDataSet1.aJobTests.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)

        'Define presentation mode
        m_BaseMethods.FormLoadStyle()


        'Adds a row, copies form parameter eventually
        If m_BaseMethods.IsUpdate OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            ' In these modes the controller's table must already hold the record at index 0; an
            ' empty table makes this indexer throw.
            Me.m_CurrentRow = Me.dsaJobTestsDataSet1.aJobTests(0)
        End If
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' The row is added through the binding source so that it becomes the binding's current
            ' item; the DataRowView is then unwrapped to the typed row.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaJobTests.AddNew(), DataRowView).Row, ValtatiaGeneric.aJobTestsDataSet.aJobTestsRow)
            'Need to get Foreign Keys for inserts

            For Each fkField As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                ' Each foreign-key column filled from foreignKeys is made read-only and has its
                ' label and editor hidden, so the parent link cannot be edited. Copies skip this
                ' step.
                m_BaseMethods.SetReadOnly(fkField, True)
                m_BaseMethods.GetLabelControl(fkField).Visible = False
                m_BaseMethods.GetControl(fkField).Visible = False
            Next

        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textJobID.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        'Add the binding source as an item to the current WorkItem
        If Not m_Controller.WorkItem.Items.Contains("aJobTests|aJobTests") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaJobTests, "aJobTests|aJobTests")
        End If

    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' Both the binding source and the local field are repointed. SaveAndNew calls this again
        ' after replacing the controller's dataset.
        bindingSourceaJobTests.DataSource = m_Controller.DataSet
        Me.dsaJobTestsDataSet1 = m_Controller.DataSet
    End Sub
#End Region

    <LocalCommandHandlerAttribute("Close")> _
         Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close saves nothing; it only dismisses the parent form with OK when the pending edit is
        ' valid.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub


    <LocalCommandHandlerAttribute("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' The result of Update is ignored here, so the form stays open whether or not the save
            ' succeeded.
            m_Controller.Update(Me)
        End If

    End Sub

    <LocalCommandHandlerAttribute("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' The form closes only when Update reports success.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    <LocalCommandHandlerAttribute("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            If m_Controller.Update(Me) Then
                'replace dataset in controller with a new one
                m_Controller.DataSet = New ValtatiaGeneric.aJobTestsDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                'change binding for dataset
                ChangeBinding()

                Me.m_CurrentRow = m_Controller.DataSet.aJobTests(0)
                'Need to get Foreign Keys for inserts
                DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                SetFocusInFirstField()

            End If
        End If

    End Sub

    <LocalCommandHandlerAttribute("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            'Deletes all DataRows in selected DataTable
            For Each dr As DataRow In Me.dsaJobTestsDataSet1.aJobTests.Rows
                dr.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After an insert has been saved, the form switches to Update mode and is restyled by the
        ' helper, so further saves update the same record.
        If Me.dsaJobTestsDataSet1.aJobTests.Rows(0) IsNot Nothing Then
            If m_BaseMethods.IsInsert() Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False when EndEdit fails. Because a function without a return yields False in VB, it
    ''' also returns False when the work item is not Active. For example, in Insert mode with a
    ''' validator error it returns Not (True AndAlso True) = False, but in Delete mode it returns
    ''' Not (False) = True, so validator errors never block a delete.
    ''' </summary>
    Private Function InValidState() As Boolean
        'Is always the first command to be called during command processing
        'Validates if the EndEdit has been successfull, and checks the DataSet for errors
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            'Validates bindingSource EndEdit
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaJobTests, m_Controller.WorkItem, Me) Then
                'True when deleting or when there are no errors
                Return Not (Not m_BaseMethods.IsDelete AndAlso errorProviderValidator1.HasErrors)
            Else
                'Error in bindingSource EndEdit
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Shows an information box captioned with the form description.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region " ContestMenu Generic Procedures (code inst called from here) "

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' This and the next two handlers pass the current row to the helper, which does the actual
        ' work.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Selecting all text on entry makes typing replace the whole number.
        Dim ue As UltraNumericEditor
        ue = CType(sender, UltraNumericEditor)
        ue.SelectAll()
    End Sub

#End Region
#Region " Call Prompt form methods "

    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        Dim filter As String
        Dim parentRow As DataRow = Nothing
        filter = ""
        ' Opens the JobID picker with an empty filter and no parent row. A Nothing result means
        ' nothing is written back.
        Dim result As DataRow = aJobTestsController.SelectaJobsJobID(filter, parentRow)
        UpdateValuesaJobsJobID(result)
    End Sub

    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As EventArgs)
        Dim result As DataRow
        ' Unlike the prompt, the view is given the current row to show from.
        result = m_Controller.ShowaJobsJobID(Me.m_CurrentRow)

        UpdateValuesaJobsJobID(result)
    End Sub

    Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
        If result IsNot Nothing Then
            ' Writes to the binding source's current row rather than to m_CurrentRow.
            ' ResetCurrentItem then refreshes the bound editors with the new value.
            DirectCast(Me.bindingSourceaJobTests.Current, DataRowView).Row("JobID") = result.Item("JobID")
            Me.bindingSourceaJobTests.ResetCurrentItem()
        End If
    End Sub

    Private Sub CallPromptaTestsTestID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        Dim filter As String
        Dim parentRow As DataRow = Nothing
        filter = ""
        Dim result As DataRow = aJobTestsController.SelectaTestsTestID(filter, parentRow)
        UpdateValuesaTestsTestID(result)
    End Sub

    Private Sub CallViewaTestsTestID(ByVal sender As Object, ByVal e As EventArgs)
        Dim result As DataRow
        result = m_Controller.ShowaTestsTestID(Me.m_CurrentRow)

        UpdateValuesaTestsTestID(result)
    End Sub

    Private Sub UpdateValuesaTestsTestID(ByVal result As DataRow)
        If result IsNot Nothing Then
            ' Mirrors the JobID update, copying only the TestID column from the picked row.
            DirectCast(Me.bindingSourceaJobTests.Current, DataRowView).Row("TestID") = result.Item("TestID")
            Me.bindingSourceaJobTests.ResetCurrentItem()
        End If
    End Sub

#End Region


End Class
End Namespace
