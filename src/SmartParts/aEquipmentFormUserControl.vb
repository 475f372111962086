' A data-entry form for one aEquipment record, hosted as a CompositeUI smart part. The injected
' controller supplies the dataset. Initialize binds the form to that dataset, registers the
' binding source with the work item, and builds a GenericFormClass helper that styles controls by
' mode. Every command handler first checks InValidState and then hands the control itself to the
' controller's Update. After an insert is saved, ResumeBindingPostUpdate switches the form to
' Update mode, while m_CurrentRow feeds the context menu, tooltip and set-null handlers.
Imports System.ComponentModel
Imports System.Resources
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Collections
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.SmartParts.Commands
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports DeKlarit.Win.Helper
Imports ValtatiaGeneric.aEquipmentDataSet


Namespace SmartParts

    <SmartPart()> Partial Public Class aEquipmentFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements IBusinessComponentUserControl

#Region "Declarations"
        Private m_Controller As aEquipmentController
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.aEquipmentDescription
        ''' <summary>
        ''' The record being edited. Initialize sets it and SaveAndNew replaces it with the new
        ''' dataset's first row.
        ''' </summary>
        Private m_CurrentRow As aEquipmentRow
        Private m_Mode As DeklaritMode
        ''' <summary>
        ''' Passed to GenericFormClass as its grid list. No code here adds to it.
        ''' </summary>
        Private m_DataGrids As ArrayList = New ArrayList
        Private m_FirstLevelName As String = "aEquipment"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept from Initialize so SaveAndNew can copy the parent's key values into each fresh row.
        ''' </summary>
        Private m_ForeignKeys As DataRow
#End Region

        ''' <summary>
        ''' InitializeComponent must run first because Localize writes to labels that it creates.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            InitializeComponent()
            Localize()
            SetSize()
        End Sub

        Private Sub Localize()
            label1EquipmentCode.Text = StringResources.aEquipmentEquipmentCodeDescription
            label1EquipmentDescription.Text = StringResources.aEquipmentEquipmentDescriptionDescription
            label1EquipmentIsActive.Text = StringResources.aEquipmentEquipmentIsActiveDescription
            label1EquipmentRate.Text = StringResources.aEquipmentEquipmentRateDescription
        End Sub

        Private Sub SetSize()


        End Sub

        ''' <summary>
        ''' CreateNew has the object builder create a new controller and set it here when the
        ''' control is built. Initialize and every handler depend on it being set.
        ''' </summary>
        <CreateNew()> _
        <Browsable(False)> _
        Public Property aEquipmentController() As aEquipmentController
            Set(ByVal Value As aEquipmentController)
                m_Controller = Value
            End Set
            Get
                Return m_Controller
            End Get
        End Property

        Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
            Set(ByVal Value As DeklaritMode)
                m_Mode = Value
            End Set
            Get
                Mode = m_Mode
            End Get
        End Property


        ''' <summary>
        ''' Runs once building is complete. There is nothing to register for this form.
        ''' </summary>
        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

        End Sub

        Private Sub aEquipmentFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            Me.Text = StringResources.aEquipmentDescription


            errorProvider1.ContainerControl = Me


        End Sub

        ''' <summary>
        ''' ChangeBinding runs before the helper is built because it replaces dsaEquipmentDataSet1,
        ''' and the helper must receive the controller's dataset, not the designer's.
        ''' </summary>
        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ChangeBinding()
            Me.m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            Me.m_Mode = mode
            Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aEquipment", Me.m_Mode, Me.dsaEquipmentDataSet1, Me.dsaEquipmentDataSet1.aEquipment.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
            Me.m_BaseMethods.FormLoadStyle()
            ' Outside plain insert, the controller's table must already hold the record at index
            ' 0. A copy also starts from that loaded row instead of adding a blank one.
            If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
                Me.m_CurrentRow = Me.dsaEquipmentDataSet1.aEquipment(0)
            End If
            If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' AddNew on the binding source adds a row to the bound table, so the new record is
                ' already tied to the controls.
                Me.m_CurrentRow = CType(CType(Me.bindingSourceaEquipment.AddNew(), DataRowView).Row, aEquipmentRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                    Me.m_BaseMethods.SetReadOnly(columnName, True)
                    Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                    Me.m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            ' Only the code field is focused, whatever the mode.
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            textEquipmentCode.Focus()
        End Sub

        Private Sub RegisterBindingSources()
            ' The key joins the level name with the table name. The check keeps a repeated
            ' Initialize from adding the same binding source twice.
            If Not m_Controller.WorkItem.Items.Contains("aEquipment" & "|" & "aEquipment") Then
                m_Controller.WorkItem.Items.Add(Me.bindingSourceaEquipment, "aEquipment" & "|" & "aEquipment")
            End If

        End Sub

        ''' <summary>
        ''' Both the binding source and the field follow the controller's current dataset, so after
        ''' SaveAndNew swaps datasets the controls show the new one.
        ''' </summary>
        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            Me.bindingSourceaEquipment.DataSource = Me.m_Controller.DataSet
            Me.dsaEquipmentDataSet1 = Me.m_Controller.DataSet

        End Sub

        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Setting the parent form's DialogResult closes it when it is shown modally. Close
                ' does not save.
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' The form stays open after the save.
                Me.m_Controller.Update(Me)
            End If
        End Sub

        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                If Me.m_Controller.Update(Me) Then
                    ' A fresh typed dataset with one empty row replaces the saved one. Rebinding
                    ' points the controls at it, and the parent keys are copied in again so the
                    ' new record keeps the same link.
                    Me.m_Controller.DataSet = New ValtatiaGeneric.aEquipmentDataSet

                    DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)

                    ChangeBinding()

                    m_CurrentRow = Me.m_Controller.DataSet.aEquipment.Item(0)
                    DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                    SetFocusInFirstField()
                End If
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            Dim row As DataRow

            If InValidState() Then
                ' Every row in the table is marked deleted before the single Update call.
                For Each row In Me.dsaEquipmentDataSet1.aEquipment.Rows
                    row.Delete()
                Next
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If
        End Sub

        ''' <summary>
        ''' Only an insert changes anything. Once saved, the form moves to Update mode and is
        ''' restyled, so later saves update the same record rather than add another.
        ''' </summary>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Not Me.dsaEquipmentDataSet1.aEquipment.Rows.Item(0) Is Nothing Then
                If m_BaseMethods.IsInsert() Then
                    m_Mode = DeklaritMode.Update
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()

                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns True only if the work item is active, pending edits end without error, and
        ''' either the form is in Delete mode or the validator reports no errors. For example, a
        ''' delete in a form with field errors still passes, but a save does not.
        ''' </summary>
        Private Function InValidState() As Boolean
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(Me.bindingSourceaEquipment, Me.m_Controller.WorkItem, Me) Then
                    If (Not m_BaseMethods.IsDelete()) AndAlso Me.errorProviderValidator1.HasErrors() Then
                        Return False
                    Else
                        Return True
                    End If
                Else
                    Return False
                End If
            End If
            Return False
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            ' The form's description is used as the caption.
            MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The helper works on m_CurrentRow, so it follows whichever row Initialize or
            ' SaveAndNew last set.
            Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
        End Sub

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The tooltip text comes from the helper, using the hovered control and the current
            ' row.
            Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The handler assumes it is wired only to UltraNumericEditor controls. Selecting all
            ' on entry lets typing replace the whole value.
            Dim numericEditorSender As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            numericEditorSender.SelectAll()
        End Sub

    End Class

End Namespace
