' Provides a Windows Forms smart part for editing one aTests record held in the controller's typed
' dataset. Initialize binds the binding source to that dataset, registers it in the work item and
' builds a GenericFormClass helper from the mode and the controls. It then picks the current row:
' the first existing row, or a newly added row whose foreign key fields are filled from the parent
' and hidden. Every command handler passes through InValidState before calling the controller. The
' controller must be injected before Initialize, because ChangeBinding and RegisterBindingSources
' dereference it.
Option Strict On
Option Explicit On 

Imports DeKlarit.Win.Helper
Imports ValtatiaGeneric
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics.CodeAnalysis
Imports System.Drawing
Imports System.Resources
Imports System.Windows.Forms

Namespace SmartParts
  
  <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
  <SuppressMessage("Microsoft.Naming", "CA1726")> _
  Partial Public Class aTestsFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl
#Region " Declarations "

    ''' <summary>
    ''' Injected through the aTestsController property. Initialize, every command and the prompts
    ''' use it, so it must be set before any of them runs.
    ''' </summary>
    Private m_Controller As aTestsController

    ''' <summary>
    ''' Created in Initialize. InValidState, the context menu, tooltip and null-item handlers all
    ''' call it, so none of them may run before Initialize.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aTestsDescription

    ''' <summary>
    ''' Row that the navigation, prompt, tooltip and context-menu handlers act on. Initialize sets
    ''' it, and SaveAndNew replaces it with the fresh row.
    ''' </summary>
    Private m_CurrentRow As aTestsDataSet.aTestsRow

    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode

    ''' <summary>
    ''' Handed to GenericFormClass as its grid list. Nothing in this class adds to it.
    ''' </summary>
    Private m_DataGrids As New ArrayList()
    Private m_FirstLevelName As String = "aTests"

    Private m_AutoNumber As Boolean = True

    'Foreign keys
    Private m_ForeignKeys As DataRow

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        'La llamada es necesaria para el diseñador de Windows Forms.
        InitializeComponent()

        ' Must follow InitializeComponent, because it writes to labels the designer creates.
        Localize()

        SetSize()

    End Sub

    ''' <summary>
    ''' Replaces the designer captions of the three field labels with resource strings.
    ''' </summary>
    Private Sub Localize()
		Me.label1TestDescription.Text = StringResources.aTestsTestDescriptionDescription
		Me.label1TestWeldType.Text = StringResources.aTestsTestWeldTypeDescription
		Me.label1TestTypeID.Text = StringResources.aTestsTestTypeIDDescription

    End Sub

    Private Sub SetSize()


    End Sub

    ''' <summary>
    ''' The CreateNew attribute asks ObjectBuilder to build a new controller instance and assign it
    ''' here when the part is built up.
    ''' </summary>
    <Browsable(False), _
    CreateNew()> _
    Public Property aTestsController() As aTestsController
      Get
        Return m_Controller
      End Get
      Set(ByVal Value As aTestsController)
        m_Controller = Value
      End Set
    End Property

		Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode 
			Get
				Return m_Mode
			End Get
			Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
				m_Mode = Value
			End Set
		End Property

  ''' <summary>
  ''' Runs once build-up of the part is finished; there is nothing to register for this form.
  ''' </summary>
  <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
  Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls

  End Sub

#End Region

#Region " UI Event Handlers "

    '************************************************************************************************ Load Event
    Private Sub aTestsFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Text = StringResources.aTestsDescription

        ' Lets the error provider place its validation icons on this control's children.
        Me.errorProvider1.ContainerControl = Me

    End Sub

    '************************************************************************************************** Initialize
    Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize

        ' Runs first so that dsaTestsDataSet1 points at the controller's dataset before the helper
        ' below receives it and its columns.
        ChangeBinding()

        m_ForeignKeys = foreignKeys

        RegisterBindingSources()

        ' Assigned before the helper is built, because the helper takes the mode as a constructor
        ' argument.
        m_Mode = mode

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, _
       m_FirstLevelName, _
       "aTests", _
       m_Mode, _
        dsaTestsDataSet1, _
        dsaTestsDataSet1.aTests.Columns, _
       Me.Controls, _
       m_DataGrids, _
       m_AutoNumber)

        'Configure form
        m_BaseMethods.FormLoadStyle()

        ' A copy reuses row 0 even in insert mode. With isCopy True the existing copied row is
        ' edited, and the AddNew branch below is skipped.
        If (m_BaseMethods.IsUpdate OrElse m_BaseMethods.IsDelete OrElse m_BaseMethods.IsSelect) OrElse isCopy Then

            m_CurrentRow = dsaTestsDataSet1.aTests(0)

        End If


        If m_BaseMethods.IsInsert AndAlso Not isCopy Then
            ' AddNew appends a row to the bound table and returns a DataRowView, which is
            ' unwrapped to the typed row.
            m_CurrentRow = CType(DirectCast(Me.bindingSourceaTests.AddNew, DataRowView).Row, aTestsDataSet.aTestsRow)

            ' Each column name returned by the copy of parent key values is made read-only and
            ' hidden together with its label, since its value comes from the parent.
            For Each s As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(s, True)
                m_BaseMethods.GetLabelControl(s).Visible = False
                m_BaseMethods.GetControl(s).Visible = False
            Next

        End If

        SetFocusInFirstField()

    End Sub

    '**************************************************************************************** SetFocusInFirstField
    Private Sub SetFocusInFirstField()
				Me.textTestDescription.Focus()

    End Sub

    '**************************************************************************************** RegisterBindingSources
    Private Sub RegisterBindingSources()

        ' The key check stops the same binding source being added twice when Initialize runs again
        ' in the same work item.
        If Not m_Controller.WorkItem.Items.Contains("aTests|aTests") Then

            m_Controller.WorkItem.Items.Add(Me.bindingSourceaTests, "aTests|aTests")


        End If
    End Sub

    '***************************************************************************************** ChangeBinding
    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding

        ' The binding source and the dataset field are both pointed at the controller's current
        ' dataset instance, so edits land where Update reads them.
        Me.bindingSourceaTests.DataSource = Me.m_Controller.DataSet
        Me.dsaTestsDataSet1 = Me.m_Controller.DataSet


    End Sub


#End Region

#Region " Local Command Handlers "

    '************************************************************************************************ Close Command
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

        'Si son datos correctos, se cierra el formulario
        If InValidState() Then
            ' Setting DialogResult on the hosting form closes it when it is shown modally.
            Me.ParentForm.DialogResult = DialogResult.OK

        End If

    End Sub

    '************************************************************************************************* Save Command
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)

        'Si son datos correctos, se guarda
        If InValidState() Then

            ' The result is ignored here; the form stays open either way.
            m_Controller.Update(Me)

        End If

    End Sub

    '******************************************************************************************** SaveAndClose Command
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

        'Si son datos correctos, se guarda y se cierra el formulario
        If InValidState() Then

            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If

        End If

    End Sub

    '********************************************************************************************** SaveAndNew Command
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

        'Si son datos correctos, se guarda y se prepara el formulario para meter un nuevo registro
        If InValidState() Then

            If m_Controller.Update(Me) Then


                ' Replaces the saved dataset with a new one holding one empty row and rebinds to
                ' it. Parent keys are then copied again. The key controls stay hidden from
                ' Initialize.
                m_Controller.DataSet = New aTestsDataSet
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()

                'Postupdate
                m_CurrentRow = m_Controller.DataSet.aTests(0)
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, Me.m_ForeignKeys)

                SetFocusInFirstField()

            End If
        End If

    End Sub

    '********************************************************************************************** Delete Command
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

        'Si son datos correctos, se borra
        If (InValidState()) Then

            Dim row2Delete As DataRow
            ' Marks every row of the table for deletion, so that the controller's Update sends the
            ' deletes.
            For Each row2Delete In Me.dsaTestsDataSet1.aTests.Rows
                row2Delete.Delete()
            Next

            If m_Controller.Update(Me) Then

                Me.ParentForm.DialogResult = DialogResult.OK


            End If
        End If

    End Sub

    '************************************************************************************** resume after update
    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate

        If Me.dsaTestsDataSet1.aTests.Rows(0) Is Nothing Then
            Return
        End If


        'If it was an insert it must switch to an update
        If m_BaseMethods.IsInsert Then

            ' After a successful insert the record exists, so the mode and the helper switch to
            ' update and the form style is reapplied. A second save then updates instead of
            ' inserting again.
            m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update
            m_BaseMethods.Mode = m_Mode

            m_BaseMethods.FormLoadStyle()


        End If

        Return

    End Sub


    '************************************************************************************************* InValidState Sub
    Private Function InValidState() As Boolean

        ' Returns False when the work item is not active, so no command proceeds.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' EndEditBindingSource commits pending edits first. In delete mode validator errors
            ' are ignored, since the record is being removed anyway.
            If (GenericFormClass.EndEditBindingSource(Me.bindingSourceaTests, Me.m_Controller.WorkItem, Me) AndAlso _
                ((m_BaseMethods.IsDelete) OrElse (Not errorProviderValidator1.HasErrors))) Then

                Return True

            End If
        End If
        Return False

    End Function


    Private Sub ShowMessage(ByVal msg As String)

        ' Uses the form description as the caption.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#Region " Navigation "

    '*********************************************************************************************** NewaJobTests
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("NewaJobTests")> _
    Public Sub NewaJobTestsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' Opens a new related aJobTests entry for the current row, but only after pending
            ' edits validate.
            Me.m_Controller.NewaJobTests(m_CurrentRow)
        End If

    End Sub
    '*********************************************************************************************** ViewaJobTests
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ViewaJobTests")> _
    Public Sub ViewaJobTestsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' Shows the aJobTests entries related to the current row.
            Me.m_Controller.ViewaJobTests(m_CurrentRow)
        End If

    End Sub
    '*********************************************************************************************** NewaSpoolTests
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("NewaSpoolTests")> _
    Public Sub NewaSpoolTestsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' Opens a new related aSpoolTests entry for the current row.
            Me.m_Controller.NewaSpoolTests(m_CurrentRow)
        End If

    End Sub
    '*********************************************************************************************** ViewaSpoolTests
    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ViewaSpoolTests")> _
    Public Sub ViewaSpoolTestsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' Shows the aSpoolTests entries related to the current row.
            Me.m_Controller.ViewaSpoolTests(m_CurrentRow)
        End If

    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' Hands the clicked menu item and the current row to the helper, which handles clearing
        ' the field.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)

    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)

        ' The helper prepares the context menu items against the current row before it is shown.
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)

    End Sub

    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The helper fills the tooltip for the control under the mouse from the current row.
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, m_CurrentRow, sender)

    End Sub

    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim numericTextBox As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' Selects the whole value on entry, so typing replaces it instead of appending to it.
        numericTextBox.SelectAll()

    End Sub

#End Region

#Region " Prompt functionality"

    Private Sub CallPromptaTestTypesTestTypeID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        ' The lookup is called with no current row and a default filter. It is reached through the
        ' property, which returns the same controller as m_Controller.
        Dim currentRow As DataRow = Nothing
        Dim result As DataRow

        Dim defaultFilter As String = ""
        result = aTestsController.SelectaTestTypesTestTypeID(defaultFilter, currentRow)
        UpdateValuesaTestTypesTestTypeID(result)

    End Sub

    Private Sub CallViewaTestTypesTestTypeID(ByVal sender As Object, ByVal e As EventArgs)

        Dim result As DataRow

        ' Unlike the prompt above, the view receives the current row.
        result = m_Controller.ShowaTestTypesTestTypeID(m_CurrentRow)
        UpdateValuesaTestTypesTestTypeID(result)

    End Sub

    Private Sub UpdateValuesaTestTypesTestTypeID(ByVal result As DataRow)

        ' A Nothing result, as from a closed lookup, leaves the field unchanged.
        If Not result Is Nothing Then

            ' Writes the key into the bound current row, then ResetCurrentItem refreshes the bound
            ' controls so the new value shows.
            DirectCast(Me.bindingSourceaTests.Current, DataRowView).Row("TestTypeID") = result("TestTypeID")
            Me.bindingSourceaTests.ResetCurrentItem()

        End If

    End Sub


#End Region

#End Region

End Class

End Namespace
