' Edits one contacts record in a dialog built by the composite UI object builder, using a
' controller assigned through the CreateNew property. Initialize binds the form's binding source
' and DataSet field to the controller's DataSet, registers that source in the work item, builds
' the GenericFormClass helper, and then picks or creates the current row according to the mode.
' The Close, Save, SaveAndClose, SaveAndNew and DeleteInstance commands each call InValidState
' first, which commits pending edits and checks validation; the save and delete commands then ask
' the controller to write. When ResumeBindingPostUpdate is called after an inserted record is
' saved, it switches the form to update mode. The lookup handlers get a row from the controller
' and copy its key into the bound record.
Option Explicit On
Option Strict Off

Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Win32.Registry
Imports System.String
Imports System
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.ComponentModel

Imports DeKlarit.Win.Helper
Imports Deklarit.Resources
Imports System.Drawing.Printing
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc


Namespace SmartParts
    <SmartPart()> _
    Partial Public Class xContactsFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

#Region "Private Declarations"

        ''' <summary>
        ''' Set through the xContactsController property; ChangeBinding, RegisterBindingSources and
        ''' every command handler dereference it, so it must be assigned before Initialize runs.
        ''' </summary>
        Private m_Controller As NetAdvantage.Controllers.xContactsController

        ''' <summary>
        ''' Not created here: ChangeBinding points it at whatever the controller's DataSet property
        ''' returns, so it is the object the binding source shows and the one handed to
        ''' GenericFormClass.
        ''' </summary>
        Private dsxContactsDataSet1 As ValtatiaGeneric.xContactsDataSet
        ''' <summary>
        ''' Built in Initialize, so every handler that uses it needs Initialize to have run;
        ''' SaveAndNew and ResumeBindingPostUpdate copy m_Mode into its Mode so its mode checks
        ''' match the form.
        ''' </summary>
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.xContactsDescription
        ''' <summary>
        ''' Row being edited; the context menu, tooltips and lookup view handlers read it, and the
        ''' employee-procedure commands pass it to the controller.
        ''' </summary>
        Private m_CurrentRow As ValtatiaGeneric.xContactsDataSet.xContactsRow
        Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
        ''' <summary>
        ''' Passed empty to GenericFormClass; nothing in this class adds grids to it.
        ''' </summary>
        Private m_DataGrids As New ArrayList
        Private m_FirstLevelName As String = "xContacts"
        Private m_AutoNumber As Boolean = True

#End Region

#Region "Myforms Variables"

        ''' <summary>
        ''' Parent keys kept from Initialize so that SaveAndNew can stamp them into each fresh row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

#End Region

#Region "Public Declarations"
#End Region

#Region " Public Initializations "

        Public Sub New()

            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Labels are filled only after InitializeComponent, because the label controls do not
            ' exist before it runs.
            Localize()
            SetSize()

        End Sub

        Private Sub Localize()
            With Me
                Me.label1ContactCode.Text = StringResources.xContactsContactCodeDescription
                Me.label1ContactPosition.Text = StringResources.xContactsContactPositionDescription
                Me.label1ContactFirstName.Text = StringResources.xContactsContactFirstNameDescription
                Me.label1ContactLastName.Text = StringResources.xContactsContactLastNameDescription
                Me.label1ContactInitials.Text = StringResources.xContactsContactInitialsDescription
                Me.label1ContactPhone1.Text = StringResources.xContactsContactPhone1Description
                Me.label1ContactPhone2.Text = StringResources.xContactsContactPhone2Description
                Me.label1ContactMobile.Text = StringResources.xContactsContactMobileDescription
                Me.label1ContactFax.Text = StringResources.xContactsContactFaxDescription
                Me.label1ContactEmail.Text = StringResources.xContactsContactEmailDescription
                Me.label1ContactNote.Text = StringResources.xContactsContactNoteDescription
                Me.label1ContactIsActive.Text = StringResources.xContactsContactIsActiveDescription
                Me.label1SalutationID.Text = StringResources.xContactsSalutationIDDescription
                Me.label1CompanyID.Text = StringResources.xContactsCompanyIDDescription
                Me.label1DepartmentID.Text = StringResources.xContactsDepartmentIDDescription
                Me.label1ContactPictureBlob.Text = StringResources.xContactsContactPictureDescription
            End With
        End Sub
        Private Sub SetSize()

        End Sub

#End Region

#Region "Public Property"
        ''' <summary>
        ''' Hidden from the designer's property grid; the CreateNew attribute makes the object
        ''' builder create a new controller and assign it here when the control is built up.
        ''' </summary>
        <Browsable(False)> _
        <CreateNew()> _
        Public Property xContactsController() As NetAdvantage.Controllers.xContactsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As NetAdvantage.Controllers.xContactsController)
                m_Controller = Value
            End Set
        End Property
        ''' <summary>
        ''' Setting this from outside does not update m_BaseMethods.Mode; only Initialize,
        ''' SaveAndNew and ResumeBindingPostUpdate push the mode into the helper.
        ''' </summary>
        Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
                m_Mode = Value
            End Set
        End Property
#End Region

#Region "Protected Methods"

        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls

        End Sub
        ''' <summary>
        ''' Points the error provider at this control so its icons attach to the child editors.
        ''' </summary>
        Private Sub xContactsFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.Text = StringResources.xContactsDescription
            errorProvider1.ContainerControl = Me
        End Sub

        Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
            ' ChangeBinding must come first: the helper built below reads
            ' dsxContactsDataSet1.xContacts.Columns, and that field is only set there.
            ChangeBinding()
            m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            m_Mode = mode
            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xContacts", m_Mode, dsxContactsDataSet1, dsxContactsDataSet1.xContacts.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
            m_BaseMethods.FormLoadStyle()
            ' Update, delete, select and copy all work on a row that is already loaded, so the
            ' DataSet must hold at least one xContacts row; row 0 becomes the current record.
            If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
                m_CurrentRow = dsxContactsDataSet1.xContacts(0)
            End If
            If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' A plain insert adds its row through the binding source so the bound controls
                ' point at it; a copy instead keeps row 0 from the branch above.
                m_CurrentRow = CType(CType(bindingSourcexContacts.AddNew(), DataRowView).Row, ValtatiaGeneric.xContactsDataSet.xContactsRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(columnName, True)
                    m_BaseMethods.GetLabelControl(columnName).Visible = False
                    m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            Me.textContactCode.Focus()

        End Sub
        Private Sub RegisterBindingSources()
            ' The Contains check stops a second call from adding the binding source to the work
            ' item again under the same key.
            If Not m_Controller.WorkItem.Items.Contains("xContacts|xContacts") Then
                m_Controller.WorkItem.Items.Add(bindingSourcexContacts, "xContacts|xContacts")
            End If
        End Sub
        Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
            ' Called from Initialize and again from SaveAndNew after the controller gets a new
            ' DataSet; the binding source and the local field must both follow it, or the controls
            ' would keep showing the old data.
            bindingSourcexContacts.DataSource = m_Controller.DataSet
            dsxContactsDataSet1 = m_Controller.DataSet
        End Sub
        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            ' Closes the host dialog with OK once edits commit and validation passes; this handler
            ' does not call the controller's Update.
            If InValidState() Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub


        <LocalCommandHandler("Save")> _
        Public Sub [Save](ByVal sender As Object, ByVal e As EventArgs)
            ' Writes through the controller but leaves the form open; the Boolean result of Update
            ' is not used here.
            If InValidState() Then
                m_Controller.Update(Me)
            End If
        End Sub

        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' The dialog closes only when Update reports success, so a failed write keeps the
                ' user's edits on screen.
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' After a successful write, swaps in a new DataSet holding one empty row and
                ' rebinds to it, copies the parent keys into that row and puts the form and helper
                ' back into insert mode, so another contact can be entered under the same parent.
                If m_Controller.Update(Me) Then
                    m_Controller.DataSet = New ValtatiaGeneric.xContactsDataSet
                    DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                    ChangeBinding()
                    m_CurrentRow = m_Controller.DataSet.xContacts(0)
                    ' The list of copied column names is not used here, unlike in Initialize.
                    DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                    m_Mode = DeklaritMode.Insert
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                    SetFocusInFirstField()
                End If
            End If
        End Sub


        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' Marks every row of the DataSet as deleted
                For Each row As DataRow In dsxContactsDataSet1.xContacts.Rows
                    row.Delete()
                Next

                ' The dialog closes only if the controller's write of the deletions succeeds.
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If

            End If
        End Sub
        Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
            ' Once an inserted record has been saved, the mode switches to update and the helper
            ' restyles the form for editing that saved record; other modes are left as they are.
            If Not dsxContactsDataSet1.xContacts.Rows(0) Is Nothing Then
                If m_BaseMethods.IsInsert Then
                    m_Mode = DeklaritMode.Update
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns True only when the work item is active and EndEditBindingSource commits the
        ''' pending edit; validator errors then block the command, except in delete mode, where they
        ''' are ignored. An inactive work item or a failed commit gives False.
        ''' </summary>
        Private Function InValidState() As Boolean
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(bindingSourcexContacts, m_Controller.WorkItem, Me) Then
                    If Not m_BaseMethods.IsDelete AndAlso errorProviderValidator1.HasErrors Then Return False
                    Return True
                End If
            End If
            Return False
        End Function

        ''' <summary>
        ''' Shows an information box titled with the form's description.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

#End Region

#Region "Message Handlers"

#Region " Form Status Handler "
#End Region

#Region " Non Business Handler "

        <LocalCommandHandler("NewaEmployeeProcedures")> _
        Public Sub NewaEmployeeProceduresHandler(ByVal sender As Object, ByVal e As EventArgs)
            ' Both employee-procedure commands commit pending edits first and then hand the
            ' current row to the controller.
            If InValidState() Then
                m_Controller.NewaEmployeeProcedures(m_CurrentRow)
            End If
        End Sub

        <LocalCommandHandler("ViewaEmployeeProcedures")> _
        Public Sub ViewaEmployeeProceduresHandler(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.ViewaEmployeeProcedures(m_CurrentRow)
            End If
        End Sub

#End Region
#End Region

#Region "Public fields Events"
        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' SetNullItem_Click, the context menu popup and the tooltip handler all work on
            ' m_CurrentRow through the helper.
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub
        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub
        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)

            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
            ' Selects the whole value on entry so that typing replaces the number.
            numericEditor.SelectAll()
        End Sub
#Region "CallPromptersForLookupFieldsxSalutationSalutationID"
        Private Sub CallPromptxSalutationSalutationID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim strSql As String
            Dim objParent As System.Data.DataRow = Nothing
            Dim result As System.Data.DataRow

            ' The prompt gets an empty filter string and no parent row; if it returns Nothing, the
            ' record is left unchanged.
            strSql = ""

            result = xContactsController.SelectxSalutationSalutationID(strSql, objParent)
            UpdateValuesxSalutationSalutationID(result)
        End Sub
        Private Sub CallViewxSalutationSalutationID(ByVal sender As System.Object, ByVal e As System.EventArgs)

            ' Shows the salutation for the current row; any row it returns is written into the
            ' record the same way as a prompt result.
            Dim result As System.Data.DataRow = m_Controller.ShowxSalutationSalutationID(m_CurrentRow)
            UpdateValuesxSalutationSalutationID(result)
        End Sub
        Private Sub UpdateValuesxSalutationSalutationID(ByVal result As System.Data.DataRow)
            If Not result Is Nothing Then

                ' Only SalutationID is copied, and ResetCurrentItem makes the bound controls
                ' reread the row; for example, a returned row with SalutationID 3 sets the
                ' record's SalutationID to 3 and the editor then shows 3.
                CType(bindingSourcexContacts.Current, System.Data.DataRowView).Row("SalutationID") = result("SalutationID")
                bindingSourcexContacts.ResetCurrentItem()
            End If
        End Sub
#End Region
#Region "CallPromptersForLookupFieldsxCompaniesCompanyID"
        ''' <summary>
        ''' Same flow as the salutation prompt, applied to CompanyID.
        ''' </summary>
        Private Sub CallPromptxCompaniesCompanyID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim strSql As String
            Dim objParent As System.Data.DataRow = Nothing
            Dim result As System.Data.DataRow

            strSql = ""

            result = xContactsController.SelectxCompaniesCompanyID(strSql, objParent)
            UpdateValuesxCompaniesCompanyID(result)
        End Sub
        Private Sub CallViewxCompaniesCompanyID(ByVal sender As System.Object, ByVal e As System.EventArgs)

            ' Shows the company for the current row and copies back any returned key.
            Dim result As System.Data.DataRow = m_Controller.ShowxCompaniesCompanyID(m_CurrentRow)
            UpdateValuesxCompaniesCompanyID(result)
        End Sub
        Private Sub UpdateValuesxCompaniesCompanyID(ByVal result As System.Data.DataRow)
            If Not result Is Nothing Then

                ' Copies only CompanyID from the returned row, then refreshes the bound controls.
                CType(bindingSourcexContacts.Current, System.Data.DataRowView).Row("CompanyID") = result("CompanyID")
                bindingSourcexContacts.ResetCurrentItem()
            End If
        End Sub
#End Region
#Region "CallPromptersForLookupFieldsxDepartmentDepartmentID"
        ''' <summary>
        ''' Same flow as the salutation prompt, applied to DepartmentID.
        ''' </summary>
        Private Sub CallPromptxDepartmentDepartmentID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim strSql As String
            Dim objParent As System.Data.DataRow = Nothing
            Dim result As System.Data.DataRow

            strSql = ""

            result = xContactsController.SelectxDepartmentDepartmentID(strSql, objParent)
            UpdateValuesxDepartmentDepartmentID(result)
        End Sub
        Private Sub CallViewxDepartmentDepartmentID(ByVal sender As System.Object, ByVal e As System.EventArgs)

            ' Shows the department for the current row and copies back any returned key.
            Dim result As System.Data.DataRow = m_Controller.ShowxDepartmentDepartmentID(m_CurrentRow)
            UpdateValuesxDepartmentDepartmentID(result)
        End Sub
        Private Sub UpdateValuesxDepartmentDepartmentID(ByVal result As System.Data.DataRow)
            If Not result Is Nothing Then

                ' Copies only DepartmentID from the returned row, then refreshes the bound
                ' controls.
                CType(bindingSourcexContacts.Current, System.Data.DataRowView).Row("DepartmentID") = result("DepartmentID")
                bindingSourcexContacts.ResetCurrentItem()
            End If
        End Sub
#End Region
#End Region

    End Class
End Namespace
