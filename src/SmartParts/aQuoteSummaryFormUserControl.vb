' A WinForms smart part for editing one aQuoteSummary record that is bound to the data set held by
' its injected controller. The constructor fills the labels from resources. Initialize must run
' after the controller is set: it binds to the controller's data set, registers the binding source
' in the work item, builds the GenericFormClass helper for the current mode, and picks the row
' being edited. The command handlers check InValidState and then pass the control to the
' controller's Update. ResumeBindingPostUpdate switches an inserted record to update mode, and the
' job prompt buttons write a chosen JobID back into the bound row.
Option Strict Off
Option Explicit On

Imports System.Resources
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.ObjectBuilder
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports Infragistics.Win.UltraWinEditors
Imports DeklaritLibrary
Imports Deklarit.Win.Helper
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
<SmartPart()> Partial Public Class aQuoteSummaryFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Localize and SetSize run after InitializeComponent because the labels they touch exist only
    ''' once the designer code has created them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Localize()
        Me.SetSize()
    End Sub

    ''' <summary>
    ''' Replaces the designer text of each field label, and of the JobID label, with its resource
    ''' string.
    ''' </summary>
    Private Sub Localize()

        Me.label1QuoteSummaryAdministration.Text = StringResources.aQuoteSummaryQuoteSummaryAdministrationDescription

        Me.label1QuoteSummaryQualification.Text = StringResources.aQuoteSummaryQuoteSummaryQualificationDescription

        Me.label1QuoteSummaryFacility.Text = StringResources.aQuoteSummaryQuoteSummaryFacilityDescription

        Me.label1QuoteSummaryEquipment.Text = StringResources.aQuoteSummaryQuoteSummaryEquipmentDescription

        Me.label1QuoteSummaryShopFabrication.Text = StringResources.aQuoteSummaryQuoteSummaryShopFabricationDescription

        Me.label1QuoteSummarySiteFabrication.Text = StringResources.aQuoteSummaryQuoteSummarySiteFabricationDescription

        Me.label1QuoteSummaryDemobilisation.Text = StringResources.aQuoteSummaryQuoteSummaryDemobilisationDescription

        Me.label1QuoteSummaryMaterial.Text = StringResources.aQuoteSummaryQuoteSummaryMaterialDescription

        Me.label1QuoteSummaryAdmin.Text = StringResources.aQuoteSummaryQuoteSummaryAdminDescription

        Me.label1QuoteSummaryProfit.Text = StringResources.aQuoteSummaryQuoteSummaryProfitDescription

        Me.label1QuoteSummaryContingency.Text = StringResources.aQuoteSummaryQuoteSummaryContingencyDescription

        Me.label1QuoteSummaryInsurance.Text = StringResources.aQuoteSummaryQuoteSummaryInsuranceDescription

        Me.label1JobID.Text = StringResources.aQuoteSummaryJobIDDescription

    End Sub

#End Region

    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' Initialize, ChangeBinding, RegisterBindingSources and every command handler dereference this
    ''' field, so it must be set before any of them runs. The CreateNew attribute lets the object
    ''' builder create and inject it.
    ''' </summary>
    Private m_Controller As aQuoteSummaryController
    <CreateNew()> _
    <Browsable(False)> _
    Public Property aQuoteSummaryController() As aQuoteSummaryController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As aQuoteSummaryController)
            Me.m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' Not a private copy: ChangeBinding points this at the controller's data set, and later
    ''' rebinds replace it.
    ''' </summary>
    Private dsaQuoteSummaryDataSet1 As aQuoteSummaryDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aQuoteSummaryDescription
    ''' <summary>
    ''' The row under edit. The context menu, tooltip and null-item handlers pass it to
    ''' GenericFormClass, and SaveAndNew replaces it.
    ''' </summary>
    Private m_CurrentRow As aQuoteSummaryDataSet.aQuoteSummaryRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As ArrayList = New ArrayList
    Private m_FirstLevelName As String = "aQuoteSummary"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can copy the same parent key values into each new record.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub aQuoteSummaryFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aQuoteSummaryDescription
        ' Makes the error provider resolve its error icons against this control.
        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize

        ' This must come first, because the GenericFormClass constructor below reads
        ' dsaQuoteSummaryDataSet1, which is only assigned here.
        Me.ChangeBinding()

        Me.m_ForeignKeys = foreignKeys

        'Buscar binding sources
        Me.RegisterBindingSources()

        Me.m_Mode = mode

        Dim isSelectOrDelete As Boolean
        Dim isInsert As Boolean

        m_baseMethods = New genericFormClass(m_frameworkDescription, m_firstLevelName, _
            "aQuoteSummary", m_Mode, Me.dsaQuoteSummaryDataSet1, _
            Me.dsaQuoteSummaryDataSet1.aQuoteSummary.Columns, Me.Controls, m_DataGrids, m_autoNumber)

        m_baseMethods.FormLoadStyle()

        isInsert = m_baseMethods.IsInsert()
        ' Update, delete and select modes edit the existing row at index 0, so the table must
        ' already hold at least one row in those modes.
        isSelectOrDelete = m_baseMethods.IsUpdate OrElse _
            m_baseMethods.IsDelete OrElse m_baseMethods.IsSelect
        ' In a copy, row 0 is reused even when the mode is insert, and the AddNew branch below is
        ' skipped. No foreign-key fields are hidden in that case.
        If isSelectOrDelete OrElse isCopy Then
            Me.m_currentRow = Me.dsaQuoteSummaryDataSet1.aQuoteSummary(0)
        End If

        If isInsert AndAlso Not isCopy Then
            ' AddNew appends a row to the bound table and returns its DataRowView, from which the
            ' typed row is taken.
            Me.m_currentRow = CType(CType(Me.bindingSourceaQuoteSummary.AddNew, DataRowView).Row, aQuoteSummaryDataSet.aQuoteSummaryRow)

            'Deshabilita llaves foráneas.
            For Each key As String In DataSetUtil.CopyForeignKeyValues(Me.m_currentRow, foreignKeys)
                m_baseMethods.SetReadOnly(key, True)
                m_baseMethods.GetLabelControl(key).Visible = False
                m_baseMethods.GetControl(key).Visible = False
            Next

        End If

        Me.SetFocusInFirstField()

    End Sub

    Private Sub SetFocusInFirstField()
        Me.textQuoteSummaryAdministration.Focus()
    End Sub

#Region "Otors methods"

    Private Sub RegisterBindingSources()
        ' The item key is registered once per work item, so calling Initialize again does not add
        ' a duplicate.
        If Not Me.m_Controller.WorkItem.Items.Contains( _
            "aQuoteSummary|aQuoteSummary") Then
            Me.m_Controller.WorkItem.Items.Add( _
                Me.bindingSourceaQuoteSummary, "aQuoteSummary|aQuoteSummary")
        End If

    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' Both the binding source and the field must follow the controller's data set. SaveAndNew
        ' calls this again after replacing that set.
        Me.bindingSourceaQuoteSummary.DataSource() = Me.m_Controller.DataSet
        Me.dsaQuoteSummaryDataSet1 = Me.m_Controller.DataSet


    End Sub

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close only sets the dialog result. It does not save, although pending edits have already
        ' been ended by InValidState.
        If Me.InValidState Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        ' Save leaves the form open.
        If Me.InValidState Then
            Me.m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            If Me.m_Controller.Update(Me) Then
                ' After a successful save, a fresh data set with one empty row replaces the
                ' controller's set and is rebound, and that row becomes the current row.
                Me.m_Controller.DataSet() = New ValtatiaGeneric.aQuoteSummaryDataSet
                DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                Me.ChangeBinding()

                Me.m_currentRow = Me.m_Controller.DataSet.aQuoteSummary(0)

                'Inicializa llaves foráneas al agregar un nuevo registro.

                DataSetUtil.CopyForeignKeyValues(Me.m_currentRow, m_ForeignKeys)

                Me.SetFocusInFirstField()
            End If
        End If

    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then

            ' Every row is marked deleted before Update. InValidState ignores validation errors in
            ' delete mode, so invalid records can still be removed.
            For Each row As DataRow In Me.dsaQuoteSummaryDataSet1.aQuoteSummary.Rows
                row.Delete()
            Next
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub
    ''' <summary>
    ''' Called after an update. Once an insert has been saved, the form moves to Update mode and
    ''' reapplies the load style, so the next save updates that record instead of inserting it
    ''' again.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Me.dsaQuoteSummaryDataSet1.aQuoteSummary.Rows(0) Is Nothing Then
            Return
        End If

        If Me.m_baseMethods.IsInsert Then
            Me.m_Mode = DeklaritMode.Update
            Me.m_baseMethods.Mode = m_Mode
            Me.m_baseMethods.FormLoadStyle()
        End If
    End Sub

    Private Function InValidState() As Boolean

        ' Commands act only while the work item is active and pending edits can be ended. In
        ' delete mode validation errors are ignored, so a record with invalid fields can still be
        ' deleted.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaQuoteSummary, _
                    Me.m_Controller.WorkItem, Me) Then
                ' For example, with field errors present, delete mode returns True while update
                ' mode returns False.
                Return Me.m_baseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors
            End If
        End If

        Return False

    End Function

#End Region

#Region "methods of universal behavior"

    ''' <summary>
    ''' The form's description is used as the caption, so messages carry the entity's name.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)

        MessageBox.Show(msg, Me.m_frameworkDescription, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Uses the shared GenericFormClass handler to set the clicked field of the current row to
    ''' null.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        m_baseMethods.SetNullItemClickBase(sender, m_currentRow)

    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Lets GenericFormClass adjust the context menu items for the current row before it shows.
        m_baseMethods.ContextMenu1PopupBase(Me.contextMenu1, m_currentRow)

    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Lets GenericFormClass fill the tooltip from the control under the mouse and the current
        ' row.
        m_baseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_currentRow, sender)

    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)

        ' The cast assumes the handler is wired only to numeric editors. SelectAll makes typed
        ' input replace the whole value.
        Dim sendername As UltraNumericEditor = CType(sender, UltraNumericEditor)
        sendername.SelectAll()

    End Sub

#End Region

#Region "PromptFields"
    Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim result As DataRow = Nothing
        Dim returnValue As String = ""
        ' Starts with an empty return value and no row. The controller returns the chosen job row
        ' or Nothing.
        result = Me.aQuoteSummaryController.SelectaJobsJobID(returnValue, result)
        Me.UpdateValuesaJobsJobID(result)
    End Sub

    Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As EventArgs)
        ' Shows the job linked by the current row, and may return a row whose JobID is then
        ' applied.
        Dim result As DataRow = Me.m_Controller.ShowaJobsJobID(Me.m_currentRow)
        Me.UpdateValuesaJobsJobID(result)
    End Sub

    Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
        ' Nothing leaves the record unchanged. Otherwise JobID is written through the binding
        ' source's current row, and ResetCurrentItem makes the bound controls show the new value.
        If Not result Is Nothing Then
            CType(Me.bindingSourceaQuoteSummary.Current, DataRowView).Row("JobID") = result("JobID")
            Me.bindingSourceaQuoteSummary.ResetCurrentItem()
        End If
    End Sub
#End Region

End Class
End Namespace
