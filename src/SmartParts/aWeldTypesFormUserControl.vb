' Edits a single aWeldTypes record on a form bound to the controller's data set. The host sets the
' controller first, then calls Initialize. Initialize rebinds to the controller's data, registers
' the binding source in the work item, builds a GenericFormClass helper for styling and field
' access, and picks or creates the current row according to the mode. Each command handler first
' goes through InValidState, which commits pending edits and checks validation, before it calls
' the controller. After an update, ResumeBindingPostUpdate moves an inserted record into update
' mode.
Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc

Imports NetAdvantage.Controllers
Imports ValtatiaGeneric.aWeldTypesDataSet

Namespace SmartParts

    <SmartPart()> _
    Partial Public Class aWeldTypesFormUserControl

        Inherits UserControl
        Implements IBusinessComponentUserControl

#Region " Component Designer generated code "

        ''' <summary>
        ''' Supplies the data set, the work item and Update, and every method after construction
        ''' reads it, so it must be assigned before Initialize runs.
        ''' </summary>
        Private m_Controller As aWeldTypesController
        ''' <summary>
        ''' Points to the controller's data set once ChangeBinding runs, and is reassigned whenever
        ''' that data set is replaced.
        ''' </summary>
        Private dsaWeldTypesDataSet1 As ValtatiaGeneric.aWeldTypesDataSet
        ''' <summary>
        ''' Created in Initialize, so the handlers that use it only work after Initialize has run.
        ''' </summary>
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.aWeldTypesDescription
        ''' <summary>
        ''' The row being edited, passed as the parent to the aWelds commands and to the context
        ''' menu and tooltip helpers.
        ''' </summary>
        Private m_CurrentRow As aWeldTypesRow
        Private m_Mode As DeklaritMode
        Private m_DataGrids As ArrayList = New ArrayList
        Private m_FirstLevelName As String = "aWeldTypes"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept from Initialize so SaveAndNew can copy the same parent key values into each fresh
        ''' row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            Localize()
            SetSize()
        End Sub

        Private Sub Localize()
            Me.label1WeldTypeDescription.Text = StringResources.aWeldTypesWeldTypeDescriptionDescription
        End Sub
        Private Sub SetSize()

        End Sub

#End Region


        ''' <summary>
        ''' Filled in by the object builder through CreateNew and hidden from the property grid.
        ''' </summary>
        <Browsable(False)> _
       <CreateNew()> _
       Public Property aWeldTypesController() As aWeldTypesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aWeldTypesController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Setting this only stores the value; the internal mode changes in SaveAndNew and
        ''' ResumeBindingPostUpdate also push the mode to m_BaseMethods and restyle the form.
        ''' </summary>
        Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As DeklaritMode)
                m_Mode = Value
            End Set

        End Property

        ''' <summary>
        ''' Runs once the builder has finished building the control; its body is empty, so nothing
        ''' is registered here.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls


        End Sub

        Private Sub aWeldTypesFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            Me.Text = StringResources.aWeldTypesDescription
            Me.errorProvider1.ContainerControl = Me
        End Sub

        ''' <summary>
        ''' ChangeBinding must come first because the helper reads the columns of
        ''' dsaWeldTypesDataSet1. In update, delete or select mode, or for a copy, the edited record
        ''' is row 0, so the table must already hold a row. In insert mode without a copy, AddNew
        ''' appends a blank row. Each key name returned by CopyForeignKeyValues is then made
        ''' read-only and hidden, because the parent supplies it. An insert copy takes row 0 and
        ''' leaves every field visible.
        ''' </summary>
        Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As System.Data.DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            Me.ChangeBinding()
            m_ForeignKeys = foreignKeys
            Me.RegisterBindingSources()
            m_Mode = mode
            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aWeldTypes", m_Mode, Me.dsaWeldTypesDataSet1, Me.dsaWeldTypesDataSet1.aWeldTypes.Columns, Me.Controls, m_DataGrids, m_AutoNumber)

            m_BaseMethods.FormLoadStyle()

            If m_BaseMethods.IsUpdate OrElse m_BaseMethods.IsDelete OrElse m_BaseMethods.IsSelect OrElse isCopy Then
                m_CurrentRow = Me.dsaWeldTypesDataSet1.aWeldTypes.Item(0)
            End If

            If m_BaseMethods.IsInsert AndAlso Not isCopy Then
                m_CurrentRow = CType(Me.bindingSourceaWeldTypes.AddNew(), DataRowView).Row
                Dim keyName As String
                For Each keyName In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)

                    m_BaseMethods.SetReadOnly(keyName, True)
                    m_BaseMethods.GetLabelControl(keyName).Visible = False
                    m_BaseMethods.GetControl(keyName).Visible = False
                Next

            End If
            SetFocusInFirstField()
        End Sub
        Private Sub SetFocusInFirstField()
            Me.textWeldTypeDescription.Focus()
        End Sub

        ''' <summary>
        ''' The composite key stops a second Initialize on the same work item from adding the
        ''' binding source twice.
        ''' </summary>
        Private Sub RegisterBindingSources()

            If Not Me.m_Controller.WorkItem.Items.Contains("aWeldTypes|aWeldTypes") Then
                Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaWeldTypes, "aWeldTypes|aWeldTypes")
            End If
        End Sub

        ''' <summary>
        ''' The field and the binding source must point to the same data set instance, or Delete and
        ''' validation would act on data the user does not see.
        ''' </summary>
        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding

            Me.bindingSourceaWeldTypes.DataSource = Me.m_Controller.DataSet
            Me.dsaWeldTypesDataSet1 = Me.m_Controller.DataSet
        End Sub


        ''' <summary>
        ''' Closes with OK only when the form is valid and does not save.
        ''' </summary>
        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub
        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.m_Controller.Update(Me)
            End If
        End Sub

        <LocalCommandHandler("SaveAndClose")> _
         Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        ''' <summary>
        ''' After a successful update, swaps in a new data set holding one empty row and rebinds to
        ''' it. It then applies the stored foreign keys again and restyles the form for insert. The
        ''' binding source object stays the same, so the work item entry still holds the right
        ''' object.
        ''' </summary>
        <LocalCommandHandler("SaveAndNew")> _
         Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                If Me.m_Controller.Update(Me) Then
                    Me.m_Controller.DataSet = New ValtatiaGeneric.aWeldTypesDataSet
                    Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                    Me.ChangeBinding()
                    m_CurrentRow = Me.m_Controller.DataSet.aWeldTypes.Item(0)
                    Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, m_ForeignKeys)
                    Me.m_Mode = DeklaritMode.Insert
                    Me.m_BaseMethods.Mode() = Me.m_Mode
                    Me.m_BaseMethods.FormLoadStyle()
                    SetFocusInFirstField()
                End If
            End If


        End Sub

        ''' <summary>
        ''' Marks each row of the table for deletion, then sends the change through the controller,
        ''' and closes only if Update succeeds.
        ''' </summary>
        <LocalCommandHandler("DeleteInstance")> _
         Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Dim row As DataRow
                For Each row In Me.dsaWeldTypesDataSet1.aWeldTypes.Rows
                    row.Delete()
                Next
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        ''' <summary>
        ''' Once a saved insert exists, switching to update mode and restyling the form makes a
        ''' later Save update that record.
        ''' </summary>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Not Me.dsaWeldTypesDataSet1.aWeldTypes.Rows(0) Is Nothing Then
                If Me.m_BaseMethods.IsInsert() Then
                    Me.m_Mode = DeklaritMode.Update
                    Me.m_BaseMethods.Mode() = Me.m_Mode
                    Me.m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns True only when the work item is active, pending edits commit, and either the
        ''' form is deleting or the validator reports no errors. Delete skips the validation check
        ''' so an invalid record can still be removed.
        ''' </summary>
        Private Function InValidState() As Boolean
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(Me.bindingSourceaWeldTypes, Me.m_Controller.WorkItem, Me) Then
                    Return Me.m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function


        Private Sub ShowMessage(ByVal msg As String)
            System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
        ''' <summary>
        ''' Validates before handing the current row to the controller as the parent of the new
        ''' aWelds record.
        ''' </summary>
        <LocalCommandHandler("NewaWelds")> _
        Public Sub NewaWeldsHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then

                m_Controller.NewaWelds(m_CurrentRow)
            End If

        End Sub
        <LocalCommandHandler("ViewaWelds")> _
        Public Sub ViewaWeldsHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then

                m_Controller.ViewaWelds(m_CurrentRow)
            End If

        End Sub


        ''' <summary>
        ''' This handler and the two below pass the current row to the helper so it can act on the
        ''' field under the menu or mouse.
        ''' </summary>
        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.MouseEnterTextBase(Me.toolTip1, m_CurrentRow, sender)
        End Sub

        ''' <summary>
        ''' Selects the whole value on entry so typing replaces it rather than inserting into it.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numEdit As UltraNumericEditor = CType(sender, UltraNumericEditor)
            numEdit.SelectAll()
        End Sub

    End Class
End Namespace
