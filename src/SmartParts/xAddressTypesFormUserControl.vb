' Provides a WinForms smart part for editing a single xAddressTypes record that is bound to its
' controller's dataset. The controller must be injected before Initialize runs. Initialize rebinds
' to the controller's DataSet, registers the binding source in the work item and builds a
' GenericFormClass helper. It then picks the current row: row 0 for update, delete, select or
' copy, or a newly added row for insert. Every command handler first passes InValidState, which
' commits the pending edit and checks validation, and then calls the controller.
' ResumeBindingPostUpdate, when called, turns a saved insert into View mode.
Option Strict On
Option Explicit On 

Imports NetAdvantage.Framework
Imports ValtatiaGeneric
Imports NetAdvantage.Controllers
Imports System.Windows.Forms
Imports Deklarit.Win
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports System
Imports System.Resources


Namespace SmartParts


    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class xAddressTypesFormUserControl


        Inherits System.Windows.Forms.UserControl
        Implements IBusinessComponentUserControl


#Region "_Custom"

        ''' <summary>
        ''' Localize runs after InitializeComponent because it writes to labels that
        ''' InitializeComponent creates.
        ''' </summary>
        Public Sub New()

            MyBase.New()
            InitializeComponent()

            'Localize the form
            Localize()

            'Setting the size of the form
            SetSize()

        End Sub

        'Localization
        Private Sub Localize()
            Me.label1AddressTypeName.Text = StringResources.xAddressTypesAddressTypeNameDescription
            Me.label1AddressTypeShow.Text = StringResources.xAddressTypesAddressTypeShowDescription
        End Sub

        'Setting the size of the form
        Private Sub SetSize()
        End Sub

#End Region

#Region "_Properties"

        ''' <summary>
        ''' CreateNew lets the object builder create and inject a controller when the smart part is
        ''' built. Initialize, ChangeBinding, RegisterBindingSources and InValidState all
        ''' dereference it.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        <System.ComponentModel.Browsable(False)> _
        Public Property xAddressTypesController() As NetAdvantage.Controllers.xAddressTypesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xAddressTypesController)
                m_Controller = Value
            End Set
        End Property
        Private m_Controller As NetAdvantage.Controllers.xAddressTypesController


        ''' <summary>
        ''' Setting Mode here only stores the value. The helper's mode and control styling are
        ''' updated only in Initialize, SaveAndNew and ResumeBindingPostUpdate.
        ''' </summary>
        Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements IBusinessComponentUserControl.Mode
            Get
                Return (m_Mode)
            End Get
            Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
                m_Mode = Value
            End Set
        End Property

#End Region

#Region "_Declarations"

        Private m_BaseMethods As GenericFormClass
        ''' <summary>
        ''' Passed to GenericFormClass and used as the message box caption.
        ''' </summary>
        Private m_FrameworkDescription As String = StringResources.xAddressTypesDescription
        Private m_CurrentRow As xAddressTypesDataSet.xAddressTypesRow
        Private m_Mode As DeklaritMode
        ''' <summary>
        ''' Passed to GenericFormClass as its grid list and stays empty here.
        ''' </summary>
        Private m_DataGrids As ArrayList = New ArrayList
        'First level stuff
        Private m_FirstLevelName As String = "xAddressTypes"
        ''' <summary>
        ''' Passed to GenericFormClass as its auto-number flag.
        ''' </summary>
        Private m_AutoNumber As Boolean = True
        'A dataRow to hold the Foreign Key values so that when the AddNew button is hit the FK values get copied over
        'to the newly added BO. The FK values are only populated if we are in the FK Parent/FK Child context.
        Private m_ForeignKeys As System.Data.DataRow


#End Region

#Region "_Handlers"

        'Registering the usercontrol and the front end value
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
            'Nothing to Register in Me.WorkItem.Items, so no code need to be generated
        End Sub

        Private Sub xAddressTypesFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)

            Me.Text = StringResources.xAddressTypesDescription

            ' The error provider is attached to this control so that it can show validation icons
            ' next to its child controls.
            Me.errorProvider1.ContainerControl = Me

        End Sub

        Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ' ChangeBinding must run first so that dsxAddressTypesDataSet1 already refers to the
            ' controller's dataset when GenericFormClass receives it and its columns. The foreign
            ' keys are stored so that SaveAndNew can copy them onto later new rows.
            ChangeBinding()
            Me.m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            Me.m_Mode = mode
            Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "xAddressTypes", Me.m_Mode, dsxAddressTypesDataSet1, dsxAddressTypesDataSet1.xAddressTypes.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
            Me.m_BaseMethods.FormLoadStyle()
            ' A copy reuses the prefilled row 0 even in insert mode. For example, mode Insert with
            ' isCopy True takes this branch and skips the next one, so no foreign-key columns are
            ' hidden.
            If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
                Me.m_CurrentRow = dsxAddressTypesDataSet1.xAddressTypes(0)
            End If
            If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' The row is added through the binding source so that the bound controls move to
                ' it.
                Me.m_CurrentRow = CType(CType(Me.bindingSourcexAddressTypes.AddNew(), DataRowView).Row, xAddressTypesDataSet.xAddressTypesRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                    ' Each column filled by CopyForeignKeyValues is made read-only and its label
                    ' and control are hidden.
                    Me.m_BaseMethods.SetReadOnly(columnName, True)
                    Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                    Me.m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            ' Focus moves to the name text box for every mode.
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()

            'Set focus
            Me.textAddressTypeName.Focus()

        End Sub

        'Private binding and SubScribing
        Private Sub RegisterBindingSources()

            ' The add is skipped when the key already exists, so a repeated Initialize does not
            ' register the binding source twice.
            If Not Me.m_Controller.WorkItem.Items.Contains("xAddressTypes|xAddressTypes") Then
                Me.m_Controller.WorkItem.Items.Add(bindingSourcexAddressTypes, "xAddressTypes|xAddressTypes")
            End If

        End Sub

        'Changes the binding context of the BindingSource to the DataSet from the Controller
        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            ' Both the binding source and the designer dataset field are repointed. SaveAndNew
            ' depends on this after it replaces the controller's DataSet.
            Me.bindingSourcexAddressTypes.DataSource = Me.m_Controller.DataSet
            dsxAddressTypesDataSet1 = Me.m_Controller.DataSet
        End Sub

        'Close button
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)

            If Me.InValidState() Then
                ' The dialog result is set only after a successful validity check, so an invalid
                ' edit keeps the form open.
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If

        End Sub

        'Save button handler
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Save")> _
         Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)

            If Me.InValidState() Then
                ' The result of Update is not checked, and the form stays open either way.
                Me.m_Controller.Update(Me)
            End If

        End Sub

        'SaveAndClose button handler
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)

            If Me.InValidState() Then

                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If

        End Sub

        'SaveAndNew button handler
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("SaveAndNew")> _
         Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)

            If Me.InValidState() Then

                ' The dataset is replaced only after a successful save. Afterwards the saved row
                ' is no longer shown, and one empty row takes its place.
                If Me.m_Controller.Update(Me) Then

                    ' set the controller dataset to a new dataset
                    Me.m_Controller.DataSet = New xAddressTypesDataSet()

                    ' add a new empty row
                    Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)

                    'resetting the binding
                    Me.ChangeBinding()
                    Me.m_CurrentRow = Me.m_Controller.DataSet.xAddressTypes(0)

                    ' The stored parent keys are copied onto the new row. Unlike Initialize, this
                    ' path does not change any column's read-only state or visibility.
                    Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                    ' The new record is an insert, editable again (a saved insert goes to View in ResumeBindingPostUpdate).
                    Me.m_Mode = DeklaritMode.Insert
                    Me.m_BaseMethods.Mode = Me.m_Mode
                    Me.m_BaseMethods.FormLoadStyle()

                    'Set focus
                    Me.SetFocusInFirstField()

                End If

            End If
        End Sub

        'DeleteInstance button handler
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("DeleteInstance")> _
         Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)

            ' In delete mode InValidState ignores validation errors, so a record with invalid
            ' fields can still be deleted.
            If Me.InValidState() Then

                Dim dr As DataRow
                ' Every row in the table is marked deleted, and the following Update sends these
                ' deletions through the controller.
                For Each dr In dsxAddressTypesDataSet1.xAddressTypes.Rows
                    dr.Delete()
                Next

                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            End If

        End Sub

        'Resume Binding for Insert
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

            If Me.dsxAddressTypesDataSet1.xAddressTypes.Rows(0) Is Nothing Then
            Else

                ' Only a successful insert switches to View. For example, after saving a new type
                ' the mode goes from Insert to View and FormLoadStyle restyles the controls.
                ' Update mode is left unchanged.
                If Me.m_BaseMethods.IsInsert Then
                    Me.m_Mode = DeklaritMode.View
                    Me.m_BaseMethods.Mode = Me.m_Mode
                    Me.m_BaseMethods.FormLoadStyle()
                End If
            End If

        End Sub

        'Validity Method
        Private Function InValidState() As Boolean

            ' If the work item is not active, the check fails without ending the pending edit.
            If Me.m_Controller.WorkItem.Status <> Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                Return False
            End If

            'End the Edit
            If GenericFormClass.EndEditBindingSource(Me.bindingSourcexAddressTypes, Me.m_Controller.WorkItem, Me) Then
                ' This function returns True when the state is valid, despite its name, and every
                ' command handler proceeds only on True.
                If (Not Me.m_BaseMethods.IsDelete) AndAlso (Me.errorProviderValidator1.HasErrors = True) Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If

        End Function

        'ShowMessage
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        'Handles the button click
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("NewxAddresses")> _
        Public Sub NewxAddressesHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            If Me.InValidState() Then
                ' Passes the current xAddressTypes row after its pending edit has been committed.
                Me.xAddressTypesController.NewxAddresses(m_CurrentRow)
            End If

        End Sub

        'Handles the button click
        <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("ViewxAddresses")> _
        Public Sub ViewxAddressesHandler(ByVal sender As Object, ByVal e As System.EventArgs)

            If Me.InValidState() Then
                Me.xAddressTypesController.ViewxAddresses(m_CurrentRow)
            End If

        End Sub


#End Region

#Region "_Context Menu"

        Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
            ' The helper applies the set-null action to the current row.
            Me.m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextMenu1.Popup
            ' The helper prepares the context menu for the current row before it opens.
            Me.m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub


#End Region

#Region "_MouseEnter"

        Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The helper fills the tooltip for the control under the mouse, using the current row.
            Me.m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub


#End Region

#Region "_Numeric Editor"

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = _
                CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ' Selecting all on entry lets typing replace the whole value.
            numericEditor.SelectAll()
        End Sub


#End Region

    End Class

End Namespace
