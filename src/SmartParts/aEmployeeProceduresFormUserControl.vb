Imports System
Imports System.ComponentModel
Imports System.Data
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Deklarit.Win

Namespace SmartParts

    ' Smart Parts Attribute to register the control on the Smart Parts collection of the
    ' Composite User Interface Application Block.
    <SmartPart()> _
    Public Class aEmployeeProceduresFormUserControl
        Inherits UserControl
        Implements IBusinessComponentUserControl

#Region " Fields "

        Private m_Controller As NetAdvantage.Controllers.aEmployeeProceduresController

        ' DataSet to which the bindings will be bound.
        Private dsaEmployeeProceduresDataSet1 As ValtatiaGeneric.aEmployeeProceduresDataSet

        Private m_BaseMethods As GenericFormClass

        ''' <summary>
        ''' Used as the caption of every message box this panel shows.
        ''' </summary>
        Private m_FrameworkDescription As String = StringResources.aEmployeeProceduresDescription

#End Region

        Private m_CurrentRow As ValtatiaGeneric.aEmployeeProceduresDataSet.aEmployeeProceduresRow


#Region " Attributes "

        Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode

#End Region

        Private m_DataGrids As New ArrayList
        Private m_FirstLevelName As String = "aEmployeeProcedures"

#Region " Private Variables "

        Private m_AutoNumber As Boolean = True

#End Region

#Region " Constructor "

        ''' <summary>
        ''' Constructor of the class.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows.Forms Form Designer. 
            InitializeComponent()

            ' Must run after InitializeComponent, because the labels are created there; it
            ' replaces the designer text.
            Me.Localize()
            Me.SetSize()
        End Sub

        Private Sub Localize()
            Me.label1ContactID.Text = StringResources.aEmployeeProceduresContactIDDescription
            Me.label1ProcedureID.Text = StringResources.aEmployeeProceduresProcedureIDDescription
            Me.label1EmployeeProcedureExpireDate.Text = StringResources.aEmployeeProceduresEmployeeProcedureExpireDateDescription
            Me.label1EmployeeProcedureIsExpired.Text = StringResources.aEmployeeProceduresEmployeeProcedureIsExpiredDescription
        End Sub

        Private Sub SetSize()
        End Sub


#End Region

#Region " Drive Related Variables "

        ''' <summary>
        ''' CreateNew lets the container build and inject a new controller; until then m_Controller
        ''' is Nothing and every command depends on it.
        ''' </summary>
        <Browsable(False), CreateNew()> _
        Public Property aEmployeeProceduresController() As NetAdvantage.Controllers.aEmployeeProceduresController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.aEmployeeProceduresController)
                m_Controller = Value
            End Set
        End Property

#End Region

#Region " Implementation of Business Component User Control "

        Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
                m_Mode = Value
            End Set
        End Property

        ''' <summary>
        ''' All Command handlers must be registered on their Containers, which
        ''' can be done for UserControls implementing 
        ''' 'Deklarit.SmartClient.IBusinessComponentUserControl' interface,
        ''' by calling this method.
        ''' </summary>
        ''' <remarks></remarks>
        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
        End Sub

#End Region

#Region " Form code "

#Region "UserControl events"

        Private Sub aEmployeeProceduresFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' Initialize the text of the container
            Me.Text = StringResources.aEmployeeProceduresDescription

            ' Error icons are shown inside this control.
            Me.errorProvider1.ContainerControl = Me
        End Sub

#End Region

        Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ChangeBinding()
            Me.m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            Me.m_Mode = mode
            Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aEmployeeProcedures", Me.m_Mode, Me.dsaEmployeeProceduresDataSet1, Me.dsaEmployeeProceduresDataSet1.aEmployeeProcedures.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
            Me.m_BaseMethods.FormLoadStyle()
            If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
                Me.m_CurrentRow = Me.dsaEmployeeProceduresDataSet1.aEmployeeProcedures(0)
            End If
            If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                Me.m_CurrentRow = CType(CType(Me.bindingSourceaEmployeeProcedures.AddNew(), DataRowView).Row, ValtatiaGeneric.aEmployeeProceduresDataSet.aEmployeeProceduresRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                    Me.m_BaseMethods.SetReadOnly(columnName, True)
                    Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                    Me.m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            SetFocusInFirstField()
        End Sub

#Region " Private methods "

        ''' <summary>
        ''' Sets the focus on the control.
        ''' </summary>
        Private Sub SetFocusInFirstField()
            Me.textContactID.Focus()
        End Sub

        Private Sub RegisterBindingSources()
            ' The binding source is registered at most once under this key, however often this is
            ' called.
            If Not m_Controller.WorkItem.Items.Contains("aEmployeeProcedures|aEmployeeProcedures") Then
                m_Controller.WorkItem.Items.Add(Me.bindingSourceaEmployeeProcedures, "aEmployeeProcedures|aEmployeeProcedures")
            End If
        End Sub

        ' This is called by the Controller when it is created or deleted within the current context
        '
        'If you're binding to a changing object you must implement this method
        '
        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            ' Do the binding of each control to the new instance provided by the controller
            Me.bindingSourceaEmployeeProcedures.DataSource = m_Controller.DataSet
            ' Keeps this field on the same dataset as the binding source, since Delete and
            ' ResumeBindingPostUpdate read their rows through it.
            Me.dsaEmployeeProceduresDataSet1 = m_Controller.DataSet
        End Sub

#End Region

#Region "NonTab Commands"

#Region "Button Commands "

        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Close does not save; it only closes when the current edit is valid.
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Save keeps the panel open whatever Update returns.
                Me.m_Controller.Update(Me)
            End If
        End Sub

        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' On a failed update the dialog stays open with the entered data.
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                If Me.m_Controller.Update(Me) Then
                    ' Save and new swaps in a fresh dataset instead of clearing the saved one.
                    Me.m_Controller.DataSet = New ValtatiaGeneric.aEmployeeProceduresDataSet
                    ' The empty row must exist before rebinding, so the binding source has a
                    ' current row to show.
                    DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                    Me.ChangeBinding()
                    ' Taken after ChangeBinding, so the current row belongs to the new dataset and
                    ' not the saved one.
                    Me.m_CurrentRow = Me.m_Controller.DataSet.aEmployeeProcedures(0)
                    ' Copies the values held in m_ForeignKeys into the fresh row, so each new
                    ' record carries the same keys.
                    DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                    Me.SetFocusInFirstField()
                End If
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Dim Row As DataRow
                ' Marks every row for deletion; nothing reaches storage until the Update below.
                For Each Row In Me.dsaEmployeeProceduresDataSet1.aEmployeeProcedures.Rows
                    Row.Delete()
                Next
                ' The panel closes only when Update reports success, otherwise it stays open.
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

#End Region

#End Region


#Region " Generic code "

#Region " Resume binding after save & new "

        ''' <summary>
        ''' Changes the mode to Update.
        ''' Called during save&new ResumeBinding "before" fill in 
        ''' FormMediatorController OnActionComplete method. 
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            ' Assumes the table holds at least one row; only a record being inserted moves on to
            ' Update mode here.
            Dim CurrentRow As System.Data.DataRow = dsaEmployeeProceduresDataSet1.aEmployeeProcedures.Rows(0)
            If Not CurrentRow Is Nothing Then
                If (m_BaseMethods.IsInsert) Then
                    ' Updates the mode to the next state.
                    m_Mode = DeklaritMode.Update
                    ' The new mode is passed on before FormLoadStyle so that call sees it.
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub

#End Region

#Region " Reusable following methods "

        ''' <summary>
        ''' Ends the current edit of the binding source and tells
        ''' whether the form is in a valid state.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function InValidState() As Boolean
            ' Once the work item is no longer active, every command is refused.
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                ' Ends the pending edit so control values reach the row before validation; if that
                ' fails, the command does nothing.
                If GenericFormClass.EndEditBindingSource(Me.bindingSourceaEmployeeProcedures, Me.m_Controller.WorkItem, Me) Then
                    ' In delete mode validator errors are ignored, so a record with invalid fields
                    ' can still be deleted.
                    Return (m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors)
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>
        ''' reset the control in null
        ''' in container controlsHolder
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        ''' <summary>
        ''' Change the status of SetNullItem 
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks>
        ''' Change status of SetNullItem depending of nullFields collection and
        ''' control fields type.        
        ''' </remarks>
        Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, m_CurrentRow)
        End Sub

        ''' <summary>
        ''' Shows the tooltip of the control the mouse
        ''' enters.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)
            m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
        End Sub

        ''' <summary>
        ''' Selects all the text when entering into enter
        ''' events.
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Only attached to the numeric editors, so the cast holds for every sender it
            ' receives.
            Dim C As UltraNumericEditor = CType(sender, UltraNumericEditor)
            C.SelectAll()
        End Sub

        ''' <summary>
        ''' opens the select controller for the instance 
        ''' controller, and set the value of the control
        ''' containing its id with the new value id
        ''' </summary>
        Private Sub CallPromptxContactsContactID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim result As System.Data.DataRow = Nothing
            Dim field As String = ""
            ' field and result go in empty; the chosen row comes back as the return value.
            Dim selected As System.Data.DataRow = aEmployeeProceduresController.SelectxContactsContactID(field, result)
            UpdateValuesxContactsContactID(selected)
        End Sub

        Private Sub CallViewxContactsContactID(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim result As System.Data.DataRow = Nothing
            result = m_Controller.ShowxContactsContactID(Me.m_CurrentRow)
            UpdateValuesxContactsContactID(result)
        End Sub

        Private Sub UpdateValuesxContactsContactID(ByVal result As System.Data.DataRow)
            ' Nothing means no selection was made, and the row is left unchanged.
            If Not result Is Nothing Then

                ' Writes straight to the underlying row, bypassing the editor; ResetCurrentItem
                ' then refreshes the bound controls so the editor shows the new id.
                CType(Me.bindingSourceaEmployeeProcedures.Current, DataRowView).Row.Item("ContactID") = result.Item("ContactID")
                Me.bindingSourceaEmployeeProcedures.ResetCurrentItem()
            End If
        End Sub

        ''' <summary>
        ''' opens the select controller for the instance 
        ''' controller, and set the value of the control
        ''' containing its id with the new value id
        ''' </summary>
        Private Sub CallPromptaProceduresProcedureID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim result As System.Data.DataRow = Nothing
            Dim field As String = ""
            Dim selected As System.Data.DataRow = aEmployeeProceduresController.SelectaProceduresProcedureID(field, result)
            UpdateValuesaProceduresProcedureID(selected)
        End Sub

        Private Sub CallViewaProceduresProcedureID(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim result As System.Data.DataRow = Nothing
            result = m_Controller.ShowaProceduresProcedureID(Me.m_CurrentRow)
            UpdateValuesaProceduresProcedureID(result)
        End Sub

        Private Sub UpdateValuesaProceduresProcedureID(ByVal result As System.Data.DataRow)
            If Not result Is Nothing Then

                ' Same as the contact prompt: write the row, then refresh the bound controls.
                CType(Me.bindingSourceaEmployeeProcedures.Current, DataRowView).Row.Item("ProcedureID") = result.Item("ProcedureID")
                Me.bindingSourceaEmployeeProcedures.ResetCurrentItem()
            End If
        End Sub

#End Region

#End Region

#End Region

#Region " Other Sql Fields "

        ''' <summary>
        ''' Row whose foreign key values are copied into each new record on save and new.
        ''' </summary>
        Dim m_ForeignKeys As DataRow

#End Region

    End Class

End Namespace
