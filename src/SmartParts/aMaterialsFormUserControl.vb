' A Windows Forms smart part that edits one aMaterials record held in the data set its controller
' owns. Initialize binds the binding source to that data set, registers the source in the work
' item, builds a GenericFormClass helper for the given mode and picks the row being edited. Every
' command handler first calls InValidState, which commits pending edits and checks validation, and
' most then push changes through the controller's Update. After an update, ResumeBindingPostUpdate
' moves a form that was inserting into update mode, and SaveAndNew swaps in a fresh data set and
' row.
Option Strict On

Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports System.ComponentModel
Imports System.Data
Imports DeKlarit.Win.Helper
Imports DeKlaritLibrary
Imports Deklarit.Resources

Namespace SmartParts
    <SmartPart()> _
    Public Class aMaterialsFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements IBusinessComponentUserControl

#Region "Variables"
        ''' <summary>
        ''' Must be set before Initialize, because ChangeBinding and RegisterBindingSources
        ''' dereference it immediately.
        ''' </summary>
        Private m_Controller As aMaterialsController
        ''' <summary>
        ''' Never created here; ChangeBinding points it at the controller's data set, so it follows
        ''' each data set replacement made in SaveAndNew.
        ''' </summary>
        Private dsaMaterialsDataSet1 As ValtatiaGeneric.aMaterialsDataSet
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.aMaterialsDescription
        ''' <summary>
        ''' The row the context menu, tooltip, set-null and job command handlers act on.
        ''' </summary>
        Private m_CurrentRow As ValtatiaGeneric.aMaterialsDataSet.aMaterialsRow
        Private m_Mode As DeklaritMode
        ''' <summary>
        ''' Handed to GenericFormClass; nothing in this class adds grids to it.
        ''' </summary>
        Private m_DataGrids As New ArrayList
        Private m_FirstLevelName As String = "aMaterials"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept so SaveAndNew can copy the same parent key values into each fresh row.
        ''' </summary>
        Private m_ForeignKeys As DataRow
#End Region

#Region "Functions"

        Private Sub Localize()
            label1MaterialDescription.Text = StringResources.aMaterialsMaterialDescriptionDescription
        End Sub

        Private Sub SetSize()
        End Sub

#End Region

#Region "Properties"
        ''' <summary>
        ''' CreateNew makes ObjectBuilder build a new controller when this control is built up.
        ''' </summary>
        <CreateNew(), Browsable(False)> Public Property aMaterialsController() As aMaterialsController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As aMaterialsController)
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
#End Region

#Region "IBusinessComponentUserControl Members"

        ''' <summary>
        ''' OnBuiltUp makes ObjectBuilder call this after build-up; the body is empty.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
            ' Register the event handlers implemented in the UI items here
        End Sub

        Private Sub aMaterialsFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.Text = StringResources.aMaterialsDescription
            ' Lets the error provider place its icons on this control's children.
            errorProvider1.ContainerControl = Me
        End Sub

        Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As System.Data.DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize

            ' ChangeBinding runs first so dsaMaterialsDataSet1 is set before it and its Columns
            ' are passed to GenericFormClass below.
            Me.ChangeBinding()
            m_ForeignKeys = foreignKeys
            Me.RegisterBindingSources()
            Me.m_Mode = mode


            ' The IsInsert, IsUpdate, IsDelete and IsSelect checks below and in InValidState read
            ' the mode given here.
            m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aMaterials", mode, Me.dsaMaterialsDataSet1, Me.dsaMaterialsDataSet1.aMaterials.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)

            m_BaseMethods.FormLoadStyle()

            ' A copied record already sits in row 0, so with isCopy that row is edited even in
            ' insert mode.
            If m_BaseMethods.IsUpdate OrElse m_BaseMethods.IsDelete OrElse m_BaseMethods.IsSelect OrElse isCopy Then
                Me.m_CurrentRow = dsaMaterialsDataSet1.aMaterials(0)
            End If

            ' For a plain insert, AddNew on the binding source creates the new row, whose
            ' DataRowView is unwrapped to the typed row.
            If m_BaseMethods.IsInsert And Not isCopy Then
                Me.m_CurrentRow = DirectCast(DirectCast(bindingSourceaMaterials.AddNew(), DataRowView).Row, ValtatiaGeneric.aMaterialsDataSet.aMaterialsRow)
                Dim s As String

                ' CopyForeignKeyValues yields the names of the columns it filled from foreignKeys;
                ' each such field is made read-only and hidden with its label, so the parent key
                ' cannot be edited. With one key column in foreignKeys, exactly one field
                ' disappears.
                For Each s In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(s, True)
                    m_BaseMethods.GetLabelControl(s).Visible = False
                    m_BaseMethods.GetControl(s).Visible = False
                Next
            End If
            SetFocusInFirstField()

        End Sub

        Private Sub SetFocusInFirstField()
            textMaterialDescription.Focus()
        End Sub

        Private Sub RegisterBindingSources()
            ' The Contains check stops a second Initialize on the same work item from adding the
            ' source under this key twice.
            If Not m_Controller.WorkItem.Items.Contains("aMaterials|aMaterials") Then
                m_Controller.WorkItem.Items.Add(bindingSourceaMaterials, "aMaterials|aMaterials")
            End If

        End Sub

        Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
            bindingSourceaMaterials.DataSource = Me.m_Controller.DataSet
            Me.dsaMaterialsDataSet1 = Me.m_Controller.DataSet
        End Sub

        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

            ' Closes with an OK result without saving.
            If InValidState() Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)

            If InValidState() Then
                ' Unlike SaveAndClose, the form stays open whatever Update returns.
                m_Controller.Update(Me)
            End If
        End Sub
        <LocalCommandHandler("SaveAndClose")> _
       Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

            If InValidState() Then
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
         Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

            If InValidState() Then
                If m_Controller.Update(Me) Then
                    ' Only after a successful save: a new data set with one empty row replaces the
                    ' controller's, the form rebinds and restyles for Insert, and the saved
                    ' foreign keys are copied into the new row 0.
                    m_Controller.DataSet = New ValtatiaGeneric.aMaterialsDataSet
                    DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                    Me.ChangeBinding()
                    Me.m_Mode = DeklaritMode.Insert
                    Me.m_BaseMethods.Mode = Me.m_Mode
                    Me.m_BaseMethods.FormLoadStyle()
                    m_CurrentRow = m_Controller.DataSet.aMaterials(0)
                    DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                    SetFocusInFirstField()
                End If
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
         Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then

                Dim row As DataRow
                ' Every row in the table is marked deleted, and the form closes only if Update
                ' then succeeds.
                For Each row In Me.dsaMaterialsDataSet1.aMaterials.Rows
                    row.Delete()
                Next
                If (m_Controller.Update(Me)) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If

            End If
        End Sub

#End Region

#Region "BaseClass Handlers"
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            'cuando hace un insert hay que rehacer el current row
            If Not (dsaMaterialsDataSet1.aMaterials.Rows(0) Is Nothing) Then
                ' Once an inserted record is saved, switching to Update makes later saves update
                ' that record instead of inserting it again.
                If Me.m_BaseMethods.IsInsert Then
                    Me.m_Mode = DeklaritMode.Update
                    Me.m_BaseMethods.Mode = Me.m_Mode
                    Me.m_BaseMethods.FormLoadStyle()
                End If
            End If

        End Sub

        ''' <summary>
        ''' True only if the work item is Active, EndEditBindingSource commits pending edits, and
        ''' the validator has no errors. In delete mode validation errors are ignored, so an invalid
        ''' record can still be deleted.
        ''' </summary>
        Private Function InValidState() As Boolean
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(Me.bindingSourceaMaterials, Me.m_Controller.WorkItem, Me) Then
                    If (m_BaseMethods.IsDelete()) OrElse Not errorProviderValidator1.HasErrors Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Uses the framework description as the caption.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
#End Region

#Region "Command Handlers"

        <LocalCommandHandler("NewaJobs")> _
        Public Sub NewaJobsHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                ' The current row is passed only after InValidState has committed its edits.
                Me.m_Controller.NewaJobs(Me.m_CurrentRow)
            End If
        End Sub

        <LocalCommandHandler("ViewaJobs")> _
        Public Sub ViewaJobsHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Me.InValidState Then
                ' Same guard as NewaJobsHandler before the current row goes to the controller.
                Me.m_Controller.ViewaJobs(Me.m_CurrentRow)
            End If
        End Sub

#End Region

#Region "Event Handlers"
        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' These handlers pass the current row to the shared helper logic in GenericFormClass.
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub
        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub
        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numeric As UltraNumericEditor
            numeric = DirectCast(sender, UltraNumericEditor)
            ' Selecting all on entry lets typing replace the whole number.
            numeric.SelectAll()
        End Sub

#End Region


    End Class
End Namespace
