' A WinForms smart part that edits one construction-code record through a controller, binding its
' controls to the controller's dataset through a binding source. Initialize must run after the
' controller is injected: it rebinds to the controller's dataset, registers the binding source in
' the work item, and builds a GenericFormClass that applies mode-dependent styling. It then either
' takes the first existing row or adds a new one and fills it with parent foreign keys. Each
' command handler first calls InValidState, which ends pending edits and checks validation, and
' only then asks the controller to update, close or open related jobs.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.VisualBasic
Imports System.Resources
Imports System.Data
Imports ValtatiaGeneric

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

Imports System.Windows.Forms
Imports System.Drawing.Color

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies

Imports SteelManufacturingSystemBusinessFramework

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aConstructionCodesFormUserControl
    Implements IBusinessComponentUserControl

    ''' <summary>
    ''' Injected through the aConstructionCodesController property; ChangeBinding and
    ''' RegisterBindingSources dereference it, so it must be set before Initialize.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aConstructionCodesController
    ''' <summary>
    ''' Replaced by ChangeBinding with the controller's dataset, so this field and the binding
    ''' source always refer to the same instance.
    ''' </summary>
    Private dsaConstructionCodesDataSet1 As aConstructionCodesDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aConstructionCodesDescription
    ''' <summary>
    ''' The row being edited, set in Initialize or SaveAndNew and passed to the context menu,
    ''' tooltip and jobs handlers.
    ''' </summary>
    Private m_CurrentRow As aConstructionCodesDataSet.aConstructionCodesRow
    Private m_Mode As DeklaritMode
    ''' <summary>
    ''' Passed to GenericFormClass; this control never adds a grid to it.
    ''' </summary>
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aConstructionCodes"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so that SaveAndNew can copy the same parent keys into each fresh row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

#Region "Constructor"
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' Runs after InitializeComponent because the label it sets must already exist.
        Me.Localize()


        Me.SetSize()
    End Sub
#End Region

#Region "Initial Declarations"
    Private Sub Localize()
        label1ConstructionCodeDescription.Text = StringResources.aConstructionCodesConstructionCodeDescriptionDescription
    End Sub

    Private Sub SetSize()

    End Sub
#End Region

#Region "Properties"
    <System.ComponentModel.Browsable(False)> _
    <CreateNew()> _
    Public Property aConstructionCodesController() As NetAdvantage.Controllers.aConstructionCodesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aConstructionCodesController)
            m_Controller = Value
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

#Region "Child Register Method"
    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub
#End Region

    Private Sub aConstructionCodesFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aConstructionCodesDescription
        Me.errorProvider1.ContainerControl = Me

    End Sub

#Region "Form State Methods"

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' Rebinding comes first so that the dataset handed to GenericFormClass below, and its
        ' column collection, are the controller's current ones.
        Me.ChangeBinding()
        Me.m_ForeignKeys = foreignKeys

        Me.RegisterBindingSources()

        Me.m_Mode = mode


        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aConstructionCodes", _
        Me.m_Mode, _
        Me.dsaConstructionCodesDataSet1, _
        Me.dsaConstructionCodesDataSet1.aConstructionCodes.Columns, _
        Me.Controls, _
        m_DataGrids, _
        m_AutoNumber)


        Me.m_BaseMethods.FormLoadStyle()
        ' In update, delete, select or copy mode the record is expected to be the first row of the
        ' table already loaded into the controller's dataset.
        If Me.m_BaseMethods.IsUpdate OrElse Me.m_BaseMethods.IsDelete OrElse Me.m_BaseMethods.IsSelect OrElse isCopy Then
            m_CurrentRow = Me.dsaConstructionCodesDataSet1.aConstructionCodes(0)

        End If

        If Me.m_BaseMethods.IsInsert AndAlso Not isCopy Then

            ' AddNew appends a row through the binding source, so the bound controls move to it at
            ' once; the DataRowView is unwrapped to its underlying typed row.
            Me.m_CurrentRow = CType(Me.bindingSourceaConstructionCodes.AddNew(), System.Data.DataRowView).Row

            ' Each name returned for a copied foreign key has its field made read-only and both
            ' its control and label hidden, so values inherited from the parent cannot be edited.
            For Each myString As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                Me.m_BaseMethods.SetReadOnly(myString, True)
                Me.m_BaseMethods.GetLabelControl(myString).Visible = False
                Me.m_BaseMethods.GetControl(myString).Visible = False
            Next

        End If

        Me.SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textConstructionCodeDescription.Focus()
    End Sub
    Private Sub RegisterBindingSources()
        ' The key check lets Initialize run again without registering the same binding source
        ' twice under one key.
        If Not Me.m_Controller.WorkItem.Items.Contains("aConstructionCodes|aConstructionCodes") Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaConstructionCodes, "aConstructionCodes|aConstructionCodes")
        End If

    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourceaConstructionCodes.DataSource = Me.m_Controller.DataSet
        Me.dsaConstructionCodesDataSet1 = Me.m_Controller.DataSet
    End Sub

#End Region

#Region "Button Commands Capture"

    ' This command receives a message invoking the Construction CodesUserControl 
    ' enabling this to pop InValid State inside presentation layer

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

        ' When InValidState fails, the dialog result is left unset, so the form stays open with
        ' the user's edits.
        If Me.InValidState Then

            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK

        End If

    End Sub


    ' This command receives a message invoking the Construction CodesUserControl 
    ' enabling this to pop InValid State inside presentation layer

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then

            ' The result of Update is not checked here; the form stays open whether or not the
            ' save succeeds.
            Me.m_Controller.Update(Me)

        End If

    End Sub

    ' This command receives a message invoking the Construction CodesUserControl 
    ' enabling this to pop InValid State inside presentation layer

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then

            ' The dialog closes only when the controller reports a successful update.
            If Me.m_Controller.Update(Me) Then

                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK

            End If

        End If

    End Sub

    ' This command receives a message invoking the Construction CodesUserControl 
    ' enabling this to pop InValid State inside presentation layer

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then

            If Me.m_Controller.Update(Me) Then

                ' A new empty dataset with one blank row replaces the saved one, so after
                ' rebinding, row 0 is the fresh record, and the stored parent keys are copied into
                ' it again.
                Me.m_Controller.DataSet = New ValtatiaGeneric.aConstructionCodesDataSet
                DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                Me.ChangeBinding()
                Me.m_CurrentRow = Me.m_Controller.DataSet.aConstructionCodes(0)
                DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                ' The mode is reset to Insert and the styling reapplied, so the form treats the
                ' blank row as a new record even if an earlier save had switched it to Update.
                Me.m_Mode = DeklaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()

                Me.SetFocusInFirstField()

            End If

        End If

    End Sub

    ' This command receives a message invoking the Construction CodesUserControl 
    ' enabling this to pop InValid State inside presentation layer

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' Each row is marked deleted so that the following Update sends the deletions to the
            ' controller.
            For Each myRow As DataRow In Me.dsaConstructionCodesDataSet1.aConstructionCodes.Rows
                myRow.Delete()
            Next

            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If

    End Sub

    ' This method enables resuming the binding operation of the BindingSource
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After a save, an inserted record now exists, so insert mode switches to Update and the
        ' styling is reapplied; in other modes nothing changes.
        Dim tempCurrentRow As DataRow = Me.dsaConstructionCodesDataSet1.aConstructionCodes.Rows(0)

        If Not tempCurrentRow Is Nothing Then
            If Me.m_BaseMethods.IsInsert Then
                Me.m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If

    End Sub

#End Region

#Region "Form Status Validation"
    ''' <summary>
    ''' Returns True when a command may proceed. It requires an active work item and a successful
    ''' end of the binding-source edit. Validator errors block every mode except delete. For
    ''' example, insert mode with one validator error gives False, while delete mode with the same
    ''' error gives True.
    ''' </summary>
    Private Function InValidState() As Boolean

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaConstructionCodes, Me.m_Controller.WorkItem, Me) Then
                Return (Not Me.m_BaseMethods.IsDelete AndAlso Me.errorProviderValidator1.HasErrors = False) OrElse Me.m_BaseMethods.IsDelete
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

#End Region

#Region "Private Methods"

    Private Sub ShowMessage(ByVal msg As String)

        ' The form description serves as the message box caption.
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

#Region "Commands Handling"

#Region "Custom Relational SubMenu Handling"

    <LocalCommandHandler("NewaJobs")> _
    Public Sub NewaJobsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' The current row is passed so the controller can create a job linked to this
            ' construction code; the row must be valid first.
            Me.m_Controller.NewaJobs(Me.m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewaJobs")> _
    Public Sub ViewaJobsHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' The same gate applies before the controller shows the jobs related to the current
            ' row.
            Me.m_Controller.ViewaJobs(Me.m_CurrentRow)
        End If
    End Sub


#End Region

#Region "Context Menu Strip Handling"

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The current row lets GenericFormClass clear the field that belongs to the clicked menu
        ' item.
        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Menu items are prepared against the current row before the menu is shown.
        Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
    End Sub
    'text
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The tooltip text is resolved by GenericFormClass from the hovered control and the
        ' current row.
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub

#End Region

#Region "Numeric Editor Handling"
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting all the text on entry lets typing replace the whole numeric value instead of
        ' inserting into it.
        CType(sender, UltraNumericEditor).SelectAll()
    End Sub
#End Region

#End Region
End Class
End Namespace
