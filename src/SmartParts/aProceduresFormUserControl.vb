' This user control edits one aProcedures row, bound through a BindingSource to the data set owned
' by its injected controller. Initialize must run after the controller is set: it rebinds to the
' controller's data set, registers the binding source in the work item, builds a GenericFormClass
' helper for the given mode, and picks the current row. Each command handler first checks
' InValidState, which commits pending edits. The saving handlers call the controller's Update, and
' the closing ones set the parent form's DialogResult to OK, only after Update succeeds when they
' call it.
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Commands
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports DeKlaritLibrary
Imports Deklarit.Win
Imports System.ComponentModel
Imports Microsoft.Practices.ObjectBuilder
Imports DeKlarit.Practices.CompositeUI.WinForms

Namespace SmartParts
<SmartPart()> _
Partial Public Class aProceduresFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

    ''' <summary>
    ''' Injected through the aProceduresController property; Initialize, ChangeBinding and
    ''' RegisterBindingSources dereference it, so it must be set before they run.
    ''' </summary>
    Private m_Controller As aProceduresController
    ''' <summary>
    ''' After ChangeBinding this is the controller's DataSet object, and it is replaced whenever the
    ''' controller's data set is, as SaveAndNew does.
    ''' </summary>
    Private dsaProceduresDataSet1 As aProceduresDataSet
    ''' <summary>
    ''' Created only in Initialize, so the handlers that use it depend on Initialize having run.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aProceduresDescription
    ''' <summary>
    ''' The row under edit, passed to the helper's menu, tooltip and null-item actions and to the
    ''' child aEmployeeProcedures commands.
    ''' </summary>
    Private m_CurrentRow As aProceduresDataSet.aProceduresRow
    Private m_Mode As DeklaritMode
    ''' <summary>
    ''' Handed to the helper as an empty list; this form adds no grids.
    ''' </summary>
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aProcedures"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can copy the same parent key values into each new row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization code after InitializeComponent() is called.
        Me.Localize()
        ' Localize and SetSize run after InitializeComponent because they touch designer-created
        ' controls.
        Me.SetSize()

    End Sub
    ''' <summary>
    ''' Initializes GUI with labels from resources
    ''' </summary>

    Private Sub Localize()
        Me.label1ProcedureDescription.Text = StringResources.aProceduresProcedureDescriptionDescription
        Me.label1ProcedureIsActive.Text = StringResources.aProceduresProcedureIsActiveDescription
    End Sub
    ''' <summary>
    ''' Sets corresponding sizes for GUI components
    ''' </summary>

    Private Sub SetSize()

    End Sub

    ''' <summary>
    ''' CreateNew makes the object builder create and inject a controller instance, and
    ''' Browsable(False) keeps it out of the designer property grid.
    ''' </summary>
    <Browsable(False), CreateNew()> _
     Public Property aProceduresController() As aProceduresController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aProceduresController)
            m_Controller = Value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    <BuilderStrategies.OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub

    Private Sub aProceduresFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aProceduresDescription
        Me.errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' isCopy makes an insert reuse row 0 instead of adding a row. For example, insert with isCopy
    ''' True takes row 0 as current and skips the AddNew branch, so no foreign-key columns are
    ''' hidden.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aProcedures", Me.m_Mode, Me.dsaProceduresDataSet1, Me.dsaProceduresDataSet1.aProcedures.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' These modes, and a copy, index row 0, so the controller's data set must already hold at
        ' least one aProcedures row.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaProceduresDataSet1.aProcedures(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew returns a DataRowView, so its Row is cast to the typed row.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaProcedures.AddNew(), DataRowView).Row, aProceduresDataSet.aProceduresRow)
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
        Me.textProcedureDescription.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The key check avoids adding the same binding source twice when Initialize runs again in
        ' the same work item.
        If Not Me.m_Controller.WorkItem.Items.Contains("aProcedures|aProcedures") Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaProcedures, "aProcedures|aProcedures")
        End If
    End Sub

    ''' <summary>
    ''' If user creates a new aProceduresDataSet in the Controller, that data set
    ''' needs to be set as data source to the corresponding BindingSource components.
    ''' </summary>

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' The BindingSource is pointed at the controller's current data set before the local field
        ' is synced to it.
        Me.bindingSourceaProcedures.DataSource = Me.m_Controller.DataSet
        Me.dsaProceduresDataSet1 = Me.m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close only ends the dialog; it does not call Update.
        If Me.InValidState Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            Me.m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            If Me.m_Controller.Update(Me) Then
                ' Create new data set and add an empty row
                Me.m_Controller.DataSet = New aProceduresDataSet
                ' The empty row makes aProcedures(0) exist for the next step.
                DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                'SetData source as the new controller dataset
                Me.ChangeBinding()
                'Assign the first row in the dataset as current
                m_CurrentRow = Me.m_Controller.DataSet.aProcedures(0)
                'Copy values in foreign keys from previous instance
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                ' Mode is forced back to Insert because an earlier save may have left the form in
                ' Update mode, and the helper is told and restyles the form.
                Me.m_Mode = DeklaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
                'Set Focus in first field
                Me.SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' Each row is marked deleted so that the controller's Update sends the deletion.
            For Each r As DataRow In Me.dsaProceduresDataSet1.aProcedures.Rows
                r.Delete()
            Next
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Not Me.dsaProceduresDataSet1.aProcedures.Rows(0) Is Nothing Then
            ' After a save, an insert-mode form switches to Update mode and the helper restyles
            ' the form for it.
            If Me.m_BaseMethods.IsInsert Then
                Me.m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If

    End Sub

    ''' <summary>
    ''' True only when the work item is active, EndEditBindingSource succeeds, and either the form
    ''' is in delete mode or the validator has no errors. In delete mode, validation errors are
    ''' ignored, so a row with invalid fields can still be removed.
    ''' </summary>
    Private Function InValidState() As Boolean
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaProcedures, Me.m_Controller.WorkItem, Me) Then
                Return Me.m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' The form's description is used as the message box caption.
        System.Windows.Forms.MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)
    End Sub

    <LocalCommandHandler("NewaEmployeeProcedures")> Public Sub NewaEmployeeProceduresHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The validity check commits pending edits before the current row is handed to the
        ' controller.
        If InValidState() Then
            Me.m_Controller.NewaEmployeeProcedures(Me.m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewaEmployeeProcedures")> Public Sub ViewaEmployeeProceduresHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.m_Controller.ViewaEmployeeProcedures(Me.m_CurrentRow)
        End If
    End Sub


    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.ContextMenu1PopupBase(contextMenu1, Me.m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting all text on entry lets typing replace the whole number.
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub
End Class
End Namespace
