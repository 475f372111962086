' A smart-part user control that edits one aJobSections record bound to its controller's data set.
' Initialize must run after the controller is injected. It rebinds to the controller's data set
' and registers the binding source in the work item. It then builds a GenericFormClass helper that
' styles the controls for the current mode and picks the row to edit. Every command handler first
' goes through InValidState, which commits pending edits and checks the validator, before it calls
' the controller's Update or closes the parent form. After an update, ResumeBindingPostUpdate
' moves an inserted record into update mode, and the JobID lookups write their result into the
' current bound row.
Option Explicit On 

Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI 
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports DeKlarit.Win.Helper
Imports Infragistics.Win.UltraWinEditors

Namespace SmartParts
<SmartPart()> _
Partial Public Class aJobSectionsFormUserControl
    Implements IBusinessComponentUserControl

#Region "Contructor"

    ''' <summary>
    ''' Localize must follow InitializeComponent because the labels it sets are created there.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Locatize the current User Control.
        Localize()

        'Set the size of the current User Control 
        SetSize()

    End Sub

    'Locatize the user controls
    Private Sub Localize()

        Me.label1JobID.Text = StringResources.aJobSectionsJobIDDescription
        Me.label1JobSectionDescription.Text = StringResources.aJobSectionsJobSectionDescriptionDescription
        Me.label1JobSectionSelect.Text = StringResources.aJobSectionsJobSectionSelectDescription

    End Sub

    'Set the size of the current User Control
    Private Sub SetSize()

    End Sub

#End Region

#Region "Controller as Dependency Property"

    ''' <summary>
    ''' The CreateNew attribute on the property asks the object builder to create and set this
    ''' controller when the control is built. Initialize, ChangeBinding and every command handler
    ''' use it, so they need that injection to have happened first.
    ''' </summary>
    Private m_Controller As Controllers.aJobSectionsController
    <CreateNew()> <Browsable(False)> _
    Public Property aJobSectionsController() As Controllers.aJobSectionsController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As Controllers.aJobSectionsController)
            m_Controller = value 
        End Set
    End Property

#End Region

#Region "Mode Property"

    ''' <summary>
    ''' The setter only stores the value, so the helper's own Mode is not changed by it. SaveAndNew
    ''' and ResumeBindingPostUpdate set both m_Mode and m_BaseMethods.Mode for that reason.
    ''' </summary>
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
    Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal value As Deklarit.Practices.CompositeUI.DeklaritMode)
            m_Mode = value
        End Set
    End Property

#End Region


#Region " Controller OnAdded "

    'The method is invoked when the WorkItem that owns this smart part has been added to its parent. 
    'Use this method instead of constructors
    <OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub

#End Region

#Region "Control Events"

    Private Sub aJobSectionsFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Set the text of the current User Control to be shown as the Tab caption of the parent user control.
        Me.Text = StringResources.aJobSectionsDescription

        ' Setting the container lets the error provider place its icons beside this control's
        ' child controls.
        Me.errorProvider1.ContainerControl = Me
    End Sub

#End Region

    ''' <summary>
    ''' These three values are handed to GenericFormClass in Initialize; nothing in this file adds a
    ''' grid to the list.
    ''' </summary>
    Private m_DataGrids As ArrayList = New ArrayList()
    Private m_FirstLevelName As String = "aJobSections"
    Private m_AutoNumber As Boolean = True

#Region "Code for aJobSections"

    Private dsaJobSectionsDataSet1 As ValtatiaGeneric.aJobSectionsDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aJobSectionsDescription
    ''' <summary>
    ''' This is the row the form edits. It is set in Initialize and SaveAndNew, and it is read by
    ''' the quote commands, the context menu, the tooltips and the JobID view lookup.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aJobSectionsDataSet.aJobSectionsRow
    ''' <summary>
    ''' This is kept so SaveAndNew can copy the parent's keys into the fresh row it creates.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    ''' <summary>
    ''' The order matters. ChangeBinding sets dsaJobSectionsDataSet1, and the GenericFormClass
    ''' constructor reads its aJobSections table, so calling ChangeBinding later would leave that
    ''' field Nothing here.
    ''' </summary>
    Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aJobSections", Me.m_Mode, Me.dsaJobSectionsDataSet1, Me.dsaJobSectionsDataSet1.aJobSections.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' Existing-record modes and copies edit the row already loaded by the controller, taken as
        ' row 0. If the table is empty, this index fails.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaJobSectionsDataSet1.aJobSections(0)
        End If
        ' With Insert and isCopy True, the branch above has already taken row 0 and this one is
        ' skipped, so the copied row keeps its key controls visible. Otherwise AddNew appends a
        ' row that becomes the binding source's Current item.
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaJobSections.AddNew(), DataRowView).Row, ValtatiaGeneric.aJobSectionsDataSet.aJobSectionsRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                ' Each column name returned by the copy is also made read-only, not only hidden.
                Me.m_BaseMethods.SetReadOnly(columnName, True)
                Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                Me.m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()

        textJobID.Focus()

    End Sub

    Private Sub RegisterBindingSources()

        ' The work item keys this binding source by name, and the Contains check stops a later
        ' Initialize in the same work item from adding the key a second time.
        If m_Controller.WorkItem.Items.Contains("aJobSections|aJobSections") = False Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaJobSections, "aJobSections|aJobSections")
        End If

    End Sub

    ''' <summary>
    ''' This must be called again whenever the controller's DataSet is replaced, as SaveAndNew does;
    ''' otherwise the controls stay bound to the old data set.
    ''' </summary>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding

        Me.bindingSourceaJobSections.DataSource = m_Controller.DataSet
        Me.dsaJobSectionsDataSet1 = m_Controller.DataSet

    End Sub

    ''' <summary>
    ''' No Update happens here, so this handler only closes with OK and does not write pending
    ''' changes.
    ''' </summary>
    <LocalCommandHandler("Close")> Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If


    End Sub

    ''' <summary>
    ''' The form stays open, and the result of Update is not used.
    ''' </summary>
    <LocalCommandHandler("Save")> Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.Update(Me)
        End If

    End Sub

    <LocalCommandHandler("SaveAndClose")> Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    <LocalCommandHandler("SaveAndNew")> Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' A fresh data set with one empty row replaces the saved one. The form is rebound
                ' to it, and the parent keys from m_ForeignKeys are copied in, so the next record
                ' belongs to the same parent.
                m_Controller.DataSet = New ValtatiaGeneric.aJobSectionsDataSet()
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aJobSections(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                m_Mode = DeKlaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
                SetFocusInFirstField()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every row is marked deleted before Update. InValidState skips the validator check only when
    ''' the helper is in Delete mode; in any other mode, screen errors block the delete.
    ''' </summary>
    <LocalCommandHandler("DeleteInstance")> Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

        If Me.InValidState Then
            Dim row As DataRow
            For Each row In Me.dsaJobSectionsDataSet1.aJobSections.Rows
                row.Delete()
            Next

            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    'Actions to be executed after the binding source Update method has been invoked by the Controller
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        ' After an insert is saved, the form switches to Update so that a later Save updates the
        ' same record instead of inserting it again.
        If Not Me.dsaJobSectionsDataSet1.aJobSections.Rows(0) Is Nothing Then
            If Me.m_BaseMethods.IsInsert Then
                m_Mode = DeKlaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If

    End Sub

    ''' <summary>
    ''' This returns True only when the work item is Active, EndEditBindingSource succeeds, and the
    ''' form is in Delete mode or the validator reports no errors. For example, an inactive work
    ''' item leaves isValid at 0 and returns False.
    ''' </summary>
    Private Function InValidState() As Boolean

        Dim isValid As Integer = 0

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaJobSections, Me.m_Controller.WorkItem, Me) Then
                If Not Me.m_BaseMethods.IsDelete AndAlso Me.errorProviderValidator1.HasErrors Then
                    ' Some errors on screen
                    isValid = 0
                Else
                    isValid = 1
                End If
            Else
                Return False
            End If
        End If
        Return CBool(isValid)

    End Function


    Private Sub ShowMessage(ByVal msg As String)

        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    <LocalCommandHandler("NewaQuotes")> Public Sub NewaQuotesHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' InValidState has already committed the edits, so the controller receives the current
            ' row with its latest values.
            m_Controller.NewaQuotes(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaQuotes")> Public Sub ViewaQuotesHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaQuotes(m_CurrentRow)
        End If

    End Sub


    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)

    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)

    End Sub

    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The row and the hovered control are passed on so the helper can build the tooltip for
        ' that field.
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)

    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)

        Dim thisNumericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' Selecting all on entry lets typing replace the whole number.
        thisNumericEditor.SelectAll()

    End Sub


    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        'Call the Prompt form 
        Dim parentRow As DataRow = Nothing
        Dim filters As String = ""
        ' The prompt is opened with an empty filter string and no parent row.
        Dim result As DataRow = aJobSectionsController.SelectaJobsJobID(filters, parentRow)
        'Update the values on the work item state variables and data source.
        UpdateValuesaJobsJobID(result)
    End Sub

    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim result As DataRow = Me.m_Controller.ShowaJobsJobID(m_CurrentRow)
        Me.UpdateValuesaJobsJobID(result)

    End Sub

    Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)

        ' A Nothing result leaves JobID unchanged.
        If Not result Is Nothing Then
            ' The value is written to the binding source's Current row, not to m_CurrentRow.
            ' ResetCurrentItem then refreshes the bound controls so they show the new JobID.
            CType(Me.bindingSourceaJobSections.Current, DataRowView).Row.Item("JobID") = result.Item("JobID")
            bindingSourceaJobSections.ResetCurrentItem()
        End If

    End Sub

#End Region


End Class
End Namespace
