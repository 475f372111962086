' Edits one aWelds record through bindingSourceaWelds, which is bound to the controller's data
' set. The controller is injected before Initialize runs. Initialize rebinds to the controller's
' data set, registers the binding source in the work item, and builds the GenericFormClass helper.
' It then picks the current row: row 0 of the loaded set, or a new row when inserting. Every
' command handler first passes InValidState, which commits pending edits, and then calls the
' controller with this control or with m_CurrentRow. m_CurrentRow, m_Mode and m_BaseMethods are
' shared state, and SaveAndNew and ResumeBindingPostUpdate update them together.
Imports SteelManufacturingSystemBusinessFramework
Imports DeKlaritLibrary.DeKlaritLibrary.Interfaces
Imports DeKlaritLibrary.DeKlaritLibrary.GenericClasses
Imports Deklarit.Practices.CompositeUI
Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aWeldsFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

#Region "MemberVariables"
        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        ''' <summary>
        ''' Its HasErrors is what InValidState checks, so validation errors block every command
        ''' except those run in delete mode.
        ''' </summary>
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        ''' <summary>
        ''' ChangeBinding sets its DataSource to the controller's data set, and the work item holds
        ''' it under "aWelds|aWelds". InValidState commits edits through it, and UpdateValue writes
        ''' into its current row.
        ''' </summary>
        Private bindingSourceaWelds As System.Windows.Forms.BindingSource
#End Region

#Region " Windows Form Designer generated code "
    
    Protected layoutManagerformaWelds As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1WeldNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1SpoolID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1WeldDate As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents datePickerWeldDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Protected WithEvents label1WeldNote As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1WeldStatus As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldStatus As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1WeldHasHistory As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldHasHistory As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldIsActive As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldCompleteDate As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents datePickerWeldCompleteDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Protected WithEvents label1WeldIsInspected As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldIsInspected As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldInspectedDate As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents datePickerWeldInspectedDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Protected WithEvents label1WeldIsNDTRequired As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldIsNDTRequired As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldNDTID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNDTID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1WeldNDTReportLocation As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNDTReportLocation As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1WeldNDTReportName As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldNDTReportName As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1WeldNDTResultPass As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldNDTResultPass As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldNDTResultDNC As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkWeldNDTResultDNC As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1WeldDrawing As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldDrawing As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1WeldProcessID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWeldProcessID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    
#End Region

#Region " MemberVariable Declarations "

    ''' <summary>
    ''' Set through the aWeldsController property. Initialize, ChangeBinding and
    ''' RegisterBindingSources all dereference it, so it must be in place before any of them runs.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aWeldsController

    ' Dataset(s)

    Private m_BaseMethods As GenericFormClass

    ''' <summary>
    ''' Passed as the first argument when Initialize builds GenericFormClass.
    ''' </summary>
    Private m_FrameworkDescription As String

    ' Current business object
    Private m_CurrentRow As ValtatiaGeneric.aWeldsDataSet.aWeldsRow

    ' internal tag for mode
    Private m_Mode As DeklaritMode

    ' Additional Declarations
    Private m_DataGrids As ArrayList

    ''' <summary>
    ''' Passed to GenericFormClass together with the literal "aWelds" table name.
    ''' </summary>
    Private m_FirstLevelName As String
    ''' <summary>
    ''' True here, and handed unchanged to GenericFormClass as its last argument.
    ''' </summary>
    Private m_AutoNumber As Boolean

    ' Foreign Keys
    Private m_ForeignKeys As DataRow

#End Region

    ''' <summary>
    ''' Fills only the fixed settings, before InitializeComponent. No binding happens here because
    ''' the controller is not available until Initialize.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.m_FrameworkDescription = StringResources.aWeldsDescription
        Me.m_DataGrids = New ArrayList
        Me.m_FirstLevelName = "aWelds"
        Me.m_AutoNumber = True
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' ObjectBuilder creates a new controller and injects it here when the control is built.
    ''' </summary>
    <Microsoft.Practices.ObjectBuilder.CreateNew(), System.ComponentModel.Browsable(False)> _
    Public Property aWeldsController() As NetAdvantage.Controllers.aWeldsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aWeldsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this changes only m_Mode. m_BaseMethods keeps its own Mode, which is why SaveAndNew
    ''' and ResumeBindingPostUpdate set both.
    ''' </summary>
    Public Property Mode() As DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' Has an empty body, so the build-up step it is marked for changes nothing on this control.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub aWeldsFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
        Me.Text = StringResources.aWeldsDescription
        ' Makes this control the error provider's container, so errors are shown against its own
        ' child controls.
        Me.errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' Order matters here. ChangeBinding runs first so that dsaWeldsDataSet1 is the controller's
    ''' set before GenericFormClass receives it and before row 0 is read.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        ' The helper gets the table's Columns and this control's Controls collection. Its later
        ' lookups (SetReadOnly, GetLabelControl, GetControl) take a column name.
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aWelds", Me.m_Mode, Me.dsaWeldsDataSet1, Me.dsaWeldsDataSet1.aWelds.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' Update, delete, select and any copy expect the data set to already hold at least one
        ' aWelds row, and row 0 becomes the record. For example, Insert with isCopy True uses row
        ' 0, while Insert with isCopy False takes the branch below.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaWeldsDataSet1.aWelds(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew appends a row through the binding source and returns it as a DataRowView. Its
            ' underlying row is cast to the typed aWeldsRow.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaWelds.AddNew(), DataRowView).Row, ValtatiaGeneric.aWeldsDataSet.aWeldsRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                Me.m_BaseMethods.SetReadOnly(columnName, True)
                Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                Me.m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        ' Runs for every mode, including delete and select.
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        ' Used by Initialize and SaveAndNew, so each fresh record starts at the weld number.
        Me.textWeldNumber.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' Because of the Contains check, only the first binding source registered under this key
        ' stays in the work item. Later calls leave the existing entry as it is.
        If Not m_Controller.WorkItem.Items.Contains("aWelds|aWelds") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaWelds, "aWelds|aWelds")
        End If
    End Sub

    ''' <summary>
    ''' Must run again whenever m_Controller.DataSet is replaced, as SaveAndNew does, or the
    ''' controls stay bound to the old set.
    ''' </summary>
    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' Delete and ResumeBindingPostUpdate read dsaWeldsDataSet1: it follows the binding source.
        Me.bindingSourceaWelds.DataSource = m_Controller.DataSet
        Me.dsaWeldsDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Closes the dialog with OK without saving. Pending edits are committed to the data set
        ' only.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        ' The Update result is ignored and the form stays open, so a failed save leaves the user
        ' where they were.
        If InValidState() Then
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        ' AndAlso means Update runs only after the state is valid, and the dialog closes only when
        ' Update returns True.
        If InValidState() AndAlso m_Controller.Update(Me) Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() AndAlso m_Controller.Update(Me) Then
            ' The next record starts in a fresh data set and keeps the parent's foreign keys.
            m_Controller.DataSet = New ValtatiaGeneric.aWeldsDataSet()
            DataSetUtil.AddEmptyRow(m_Controller.DataSet)
            ' Rebinds both the binding source and dsaWeldsDataSet1 to the new set before
            ' m_CurrentRow is taken from it.
            ChangeBinding()
            m_CurrentRow = m_Controller.DataSet.aWelds(0)
            ' Uses the foreign keys stored by Initialize, so the new record stays linked to the
            ' same parent.
            DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
            m_Mode = DeklaritMode.Insert
            ' Keeps the helper's mode in step with m_Mode before FormLoadStyle reapplies the
            ' insert layout.
            m_BaseMethods.Mode = m_Mode
            m_BaseMethods.FormLoadStyle()
            SetFocusInFirstField()
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        ' In delete mode InValidState ignores validation errors, so a record with errors can still
        ' be deleted.
        If InValidState() Then
            ' Every row in the table is marked for deletion. Update then persists the deletes, and
            ' the dialog closes only when that succeeds.
            For Each row As DataRow In Me.dsaWeldsDataSet1.aWelds.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' Once a saved insert becomes an update, later Save calls treat the record as existing rather
    ''' than inserting it again.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' A saved insert goes on as an update of the same record.
        If Not Me.dsaWeldsDataSet1.aWelds.Rows(0) Is Nothing AndAlso m_BaseMethods.IsInsert() Then
            m_Mode = DeklaritMode.Update
            m_BaseMethods.Mode = m_Mode
            m_BaseMethods.FormLoadStyle()
        End If
    End Sub

    ''' <summary>
    ''' Commits the pending edit; True while the work item is active and the record has no errors
    ''' (errors don't stop a delete).
    ''' </summary>
    Private Function InValidState() As Boolean
        ' Thanks to AndAlso, edits are committed only while the work item is Active. For example,
        ' an inactive work item returns False with nothing committed; insert mode with errors
        ' returns False; delete mode with errors returns True.
        If m_Controller.WorkItem.Status = WorkItemStatus.Active AndAlso _
           GenericFormClass.EndEditBindingSource(Me.bindingSourceaWelds, m_Controller.WorkItem, Me) Then
            Return m_BaseMethods.IsDelete() OrElse Not Me.errorProviderValidator1.HasErrors
        End If
        Return False
    End Function

    <LocalCommandHandler("NewaNDTRequest")> _
    Public Sub NewaNDTRequestHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Passing InValidState first makes sure m_CurrentRow holds the committed values before the
        ' controller opens the new child record.
        If InValidState() Then
            m_Controller.NewaNDTRequest(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewaNDTRequest")> _
    Public Sub ViewaNDTRequestHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Same gate as the other child commands: the pending edit is committed before the
        ' controller shows the related records for m_CurrentRow.
        If InValidState() Then
            m_Controller.ViewaNDTRequest(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("NewaWeldEmployeeLink")> _
    Public Sub NewaWeldEmployeeLinkHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' The controller receives the current weld row for the new employee link.
        If InValidState() Then
            m_Controller.NewaWeldEmployeeLink(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewaWeldEmployeeLink")> _
    Public Sub ViewaWeldEmployeeLinkHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Views the employee links of the current weld once its pending edit is committed.
        If InValidState() Then
            m_Controller.ViewaWeldEmployeeLink(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("NewaWeldTests")> _
    Public Sub NewaWeldTestsHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Opens a new weld test for the current weld only after the gate passes.
        If InValidState() Then
            m_Controller.NewaWeldTests(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewaWeldTests")> _
    Public Sub ViewaWeldTestsHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Views the weld tests of the current weld after committing pending edits.
        If InValidState() Then
            m_Controller.ViewaWeldTests(m_CurrentRow)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Hands the clicked menu item and the current row to GenericFormClass, which works out the
        ' column from them.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
        ' Lets the helper adjust the context menu for the current row just before it opens.
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        ' The tooltip text is produced by the helper from the hovered control and the current row.
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Selecting the whole number on entry means typing replaces the old value instead of
        ' adding to it.
        CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor).SelectAll()
    End Sub

    Private Sub CallPromptaSpoolsSpoolID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        ' Opens the spool prompt with an empty filter. A cancelled prompt returns Nothing, which
        ' UpdateValue ignores.
        UpdateValue("SpoolID", m_Controller.SelectaSpoolsSpoolID("", Nothing))
    End Sub

    Private Sub CallPromptaWeldTypesWeldTypeID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        ' Same flow as the spool prompt: the chosen row's WeldTypeID is copied into the record.
        UpdateValue("WeldTypeID", m_Controller.SelectaWeldTypesWeldTypeID("", Nothing))
    End Sub

    ''' <summary>Writes the chosen row's key into the record (Nothing: no choice, nothing changes).</summary>
    Private Sub UpdateValue(ByVal columnName As String, ByVal result As DataRow)
        ' Returning Nothing means the prompt was cancelled, and the record stays unchanged.
        If Not result Is Nothing Then
            ' The chosen row must have a column with the same name as the target column. For
            ' example, "SpoolID" is copied from the chosen row's SpoolID.
            CType(Me.bindingSourceaWelds.Current, DataRowView).Row(columnName) = result(columnName)
            ' The value was written straight into the DataRow, so this forces the bound controls
            ' to re-read the current item.
            Me.bindingSourceaWelds.ResetCurrentItem()
        End If
    End Sub

End Class
End Namespace
