' Edit form for one aJobs record, hosted as a smart part whose injected aJobsController owns the
' dataset, saves it and opens related forms. Initialize binds the form to the controller's
' dataset, registers the binding source in the work item, and hands the columns and controls to a
' GenericFormClass that applies the mode's look and the shared helpers. Every command handler
' first passes InValidState, which commits pending edits and checks the validator before anything
' is saved, deleted or opened. The lookup handlers get a row from the controller and copy its key
' into the bound aJobs row.
Option Explicit On

Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports DeKlarit.Win.Helper
Imports Infragistics.Win.UltraWinEditors

Namespace SmartParts
<SmartPart()> _
Partial Public Class aJobsFormUserControl
    Implements IBusinessComponentUserControl

#Region "Constructor"

    ''' <summary>
    ''' Localize can only run after InitializeComponent, because it writes to label controls that
    ''' InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Localize the current User Control.
        Localize()

    End Sub

    ''' <summary>
    ''' Sets each caption from StringResources, so the labels follow the resource culture instead of
    ''' the text stored in the designer.
    ''' </summary>
    Private Sub Localize()

        Me.label1JobNumber.Text = StringResources.aJobsJobNumberDescription
        Me.label1JobRevision.Text = StringResources.aJobsJobRevisionDescription
        Me.label1JobDescription.Text = StringResources.aJobsJobDescriptionDescription
        Me.label1JobDate.Text = StringResources.aJobsJobDateDescription
        Me.label1CompanyID.Text = StringResources.aJobsCompanyIDDescription
        Me.label1JobContactID.Text = StringResources.aJobsJobContactIDDescription
        Me.label1JobOrderNumber.Text = StringResources.aJobsJobOrderNumberDescription
        Me.label1JobPhone.Text = StringResources.aJobsJobPhoneDescription
        Me.label1JobEmail.Text = StringResources.aJobsJobEmailDescription
        Me.label1StatusID.Text = StringResources.aJobsStatusIDDescription
        Me.label1SupervisorID.Text = StringResources.aJobsSupervisorIDDescription
        Me.label1MaterialID.Text = StringResources.aJobsMaterialIDDescription
        Me.label1ConstructionCodeID.Text = StringResources.aJobsConstructionCodeIDDescription
        Me.label1JobRequestHydroTest.Text = StringResources.aJobsJobRequestHydroTestDescription
        Me.label1JobHydroTestType.Text = StringResources.aJobsJobHydroTestTypeDescription
        Me.label1JobRequestSurfaceTest.Text = StringResources.aJobsJobRequestSurfaceTestDescription
        Me.label1JobSurfaceTestType.Text = StringResources.aJobsJobSurfaceTestTypeDescription
        Me.label1JobNote.Text = StringResources.aJobsJobNoteDescription

    End Sub

#End Region

#Region "Controller as Dependency Property"

    Private m_Controller As Controllers.aJobsController
    ''' <summary>
    ''' CreateNew makes the object builder create a fresh controller and inject it through this
    ''' setter when the control is built up. Browsable(False) keeps it out of the designer's
    ''' property grid. Initialize, ChangeBinding and every handler read m_Controller, so none of
    ''' them can run before this injection.
    ''' </summary>
    <CreateNew()> <Browsable(False)> _
    Public Property aJobsController() As Controllers.aJobsController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As Controllers.aJobsController)
            m_Controller = value
        End Set
    End Property

#End Region

#Region "Mode Property"

    Private m_Mode As DeklaritMode
    ''' <summary>
    ''' Setting Mode here after Initialize changes only m_Mode; GenericFormClass keeps its own Mode,
    ''' which is why ResumeBindingPostUpdate assigns both and then calls FormLoadStyle again.
    ''' </summary>
    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            m_Mode = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' OnBuiltUp makes the builder call this once injection is complete; for this form the body
    ''' does nothing.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

#Region "Control Events"

    Private Sub aJobsFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Set the text of the current User Control to be shown as the Tab caption of the parent user control.
        Me.Text = StringResources.aJobsDescription

        ' The error provider reports errors for the controls inside this user control.
        Me.errorProvider1.ContainerControl = Me
    End Sub

#End Region

    ''' <summary>
    ''' Handed to GenericFormClass as its list of data grids; nothing in this file adds to it.
    ''' </summary>
    Private m_DataGrids As ArrayList = New ArrayList()
    ''' <summary>
    ''' Name of the top-level table, passed to GenericFormClass with the same "aJobs" as the table
    ''' name.
    ''' </summary>
    Private m_FirstLevelName As String = "aJobs"
    ''' <summary>
    ''' Passed to GenericFormClass as its auto-number flag.
    ''' </summary>
    Private m_AutoNumber As Boolean = True

#Region "Code for aJobs"

    Private dsaJobsDataSet1 As ValtatiaGeneric.aJobsDataSet
    ''' <summary>
    ''' Built in Initialize; the mode tests, read-only switching, control lookup and the
    ''' context-menu and tooltip helpers all go through it.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aJobsDescription
    ''' <summary>
    ''' The aJobs row being edited. It is set in Initialize and SaveAndNew, and the related-record,
    ''' lookup and context-menu handlers pass it to the controller or to GenericFormClass.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aJobsDataSet.aJobsRow
    ''' <summary>
    ''' Kept from Initialize so that SaveAndNew can copy the same parent key values into each new
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    ''' <summary>
    ''' Order matters here. ChangeBinding must run first so the binding source, the dataset field
    ''' and the GenericFormClass built below all share the controller's dataset.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        ' Needs m_Controller, which ChangeBinding has already used, to reach the work item.
        RegisterBindingSources()
        m_Mode = mode
        ' Takes the dataset and its aJobs columns after ChangeBinding, so the columns it styles
        ' are those of the controller's dataset.
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aJobs", m_Mode, dsaJobsDataSet1, dsaJobsDataSet1.aJobs.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()

        ' For update, delete, select or copy the controller's dataset must already hold the job,
        ' since the first aJobs row is taken as the current row. With isCopy set, this branch
        ' applies even in insert mode and the next one is skipped.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsaJobsDataSet1.aJobs(0)
        End If
        ' A plain insert adds a new row through the binding source, so the row is also positioned
        ' as the binding's current item.
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            m_CurrentRow = CType(CType(bindingSourceaJobs.AddNew(), DataRowView).Row, ValtatiaGeneric.aJobsDataSet.aJobsRow)
            ' CopyForeignKeyValues fills the new row from the parent's foreign keys and returns
            ' the names of the columns it filled. Each of those columns is made read-only and its
            ' label and editor are hidden, so the user cannot change or see the fixed parent key.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(columnName, True)
                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If

        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()

        textJobNumber.Focus()

    End Sub

    Private Sub RegisterBindingSources()

        ' The key is added only if it is missing, so calling Initialize again on the same work
        ' item does not add a duplicate; the binding source registered first stays under the key.
        If m_Controller.WorkItem.Items.Contains("aJobs|aJobs") = False Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaJobs, "aJobs|aJobs")
        End If

    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding

        ' Both the binding source and the local field point at the controller's dataset.
        ' SaveAndNew calls this again after replacing that dataset, otherwise the form would stay
        ' bound to the old one.
        Me.bindingSourceaJobs.DataSource = m_Controller.DataSet
        Me.dsaJobsDataSet1 = m_Controller.DataSet

    End Sub

    ''' <summary>
    ''' Closes without saving. Setting DialogResult on the parent form ends its modal display, but
    ''' only when pending edits could be committed and are valid.
    ''' </summary>
    <LocalCommandHandler("Close")> Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub

    <LocalCommandHandler("Save")> Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' The result of Update is not used here, so the form stays open whether or not the
            ' save worked.
            m_Controller.Update(Me)
        End If

    End Sub

    ''' <summary>
    ''' The form closes only when the controller reports a successful update; on failure it stays
    ''' open with the user's edits.
    ''' </summary>
    <LocalCommandHandler("SaveAndClose")> Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    <LocalCommandHandler("SaveAndNew")> Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' After a successful save the controller gets a brand-new dataset with one empty
                ' row. The order is needed: ChangeBinding rebinds to that dataset before the
                ' current row is taken from it.
                m_Controller.DataSet = New ValtatiaGeneric.aJobsDataSet()
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aJobs(0)
                ' The parent keys are copied into the fresh row again. The columns hidden by
                ' Initialize are not changed here.
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every aJobs row is marked deleted and then sent through Update; InValidState lets delete
    ''' mode through even when the validator still shows errors.
    ''' </summary>
    <LocalCommandHandler("DeleteInstance")> Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' Row.Delete only marks rows in the table as deleted, so the For Each over Rows can
            ' run to the end; the database changes only when the controller's Update runs.
            For Each row As DataRow In Me.dsaJobsDataSet1.aJobs.Rows
                row.Delete()
            Next

            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    ''' <summary>
    ''' Called after an update. When the form was inserting, it switches both its own mode and
    ''' GenericFormClass to Update and reapplies the form style, so later saves edit the stored row
    ''' instead of inserting another.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        If Not Me.dsaJobsDataSet1.aJobs.Rows(0) Is Nothing Then
            If Me.m_BaseMethods.IsInsert Then
                m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If

    End Sub

    ''' <summary>
    ''' True only when the controller's work item is active, the binding source's pending edit was
    ''' ended without problems, and either the form is deleting or the validator has no errors. Any
    ''' other case returns False and the caller does nothing.
    ''' </summary>
    Private Function InValidState() As Boolean

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' EndEditBindingSource pushes the values typed into the controls into the data row
            ' before the validator's errors are checked.
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaJobs, Me.m_Controller.WorkItem, Me) Then
                Return Me.m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors
            End If
        End If
        Return False

    End Function

    ''' <summary>
    ''' Each New and View handler below follows this pattern: once pending edits are valid, the
    ''' current job row goes to the controller, which opens the related records for that job. The
    ''' command name on the attribute must match the command registered in the work item, or the
    ''' handler is never called.
    ''' </summary>
    <LocalCommandHandler("NewaClientSupply")> Public Sub NewaClientSupplyHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaClientSupply(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaClientSupply")> Public Sub ViewaClientSupplyHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaClientSupply(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaHydroHours")> Public Sub NewaHydroHoursHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaHydroHours(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaHydroHours")> Public Sub ViewaHydroHoursHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaHydroHours(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaHydroSummary")> Public Sub NewaHydroSummaryHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaHydroSummary(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaHydroSummary")> Public Sub ViewaHydroSummaryHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaHydroSummary(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaJobParts")> Public Sub NewaJobPartsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaJobParts(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaJobParts")> Public Sub ViewaJobPartsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaJobParts(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaJobTests")> Public Sub NewaJobTestsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaJobTests(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaJobTests")> Public Sub ViewaJobTestsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaJobTests(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaOrderJobs")> Public Sub NewaOrderJobsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaOrderJobs(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaOrderJobs")> Public Sub ViewaOrderJobsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaOrderJobs(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaQuoteMaterials")> Public Sub NewaQuoteMaterialsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaQuoteMaterials(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaQuoteMaterials")> Public Sub ViewaQuoteMaterialsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaQuoteMaterials(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaQuotePrices")> Public Sub NewaQuotePricesHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaQuotePrices(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaQuotePrices")> Public Sub ViewaQuotePricesHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaQuotePrices(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaQuotes")> Public Sub NewaQuotesHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaQuotes(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaQuotes")> Public Sub ViewaQuotesHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaQuotes(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaQuoteSummary")> Public Sub NewaQuoteSummaryHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaQuoteSummary(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaQuoteSummary")> Public Sub ViewaQuoteSummaryHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaQuoteSummary(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaSpools")> Public Sub NewaSpoolsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaSpools(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaSpools")> Public Sub ViewaSpoolsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaSpools(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaTraceability")> Public Sub NewaTraceabilityHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaTraceability(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaTraceability")> Public Sub ViewaTraceabilityHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaTraceability(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaVariationMaterials")> Public Sub NewaVariationMaterialsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaVariationMaterials(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaVariationMaterials")> Public Sub ViewaVariationMaterialsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaVariationMaterials(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaVariations")> Public Sub NewaVariationsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaVariations(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaVariations")> Public Sub ViewaVariationsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaVariations(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaVariationsSummary")> Public Sub NewaVariationsSummaryHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaVariationsSummary(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaVariationsSummary")> Public Sub ViewaVariationsSummaryHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaVariationsSummary(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaWorkHours")> Public Sub NewaWorkHoursHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaWorkHours(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaWorkHours")> Public Sub ViewaWorkHoursHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaWorkHours(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewaWorkSummary")> Public Sub NewaWorkSummaryHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaWorkSummary(m_CurrentRow)
        End If

    End Sub

    ''' <summary>
    ''' The last pair of related-record handlers; like the others, it passes m_CurrentRow, so it
    ''' works on the row in use when the command is given.
    ''' </summary>
    <LocalCommandHandler("ViewaWorkSummary")> Public Sub ViewaWorkSummaryHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaWorkSummary(m_CurrentRow)
        End If

    End Sub

    ''' <summary>
    ''' Clears the chosen field of the current row to null through GenericFormClass.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)

    End Sub

    ''' <summary>
    ''' Lets GenericFormClass set up the context menu items for the current row before the menu is
    ''' shown.
    ''' </summary>
    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)

    End Sub

    ''' <summary>
    ''' Shows the tooltip for the control the mouse entered, using values from the current row.
    ''' </summary>
    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)

    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)

        ' Selecting all the text on entry means the first key the user types replaces the old
        ' number instead of adding to it.
        Dim thisNumericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        thisNumericEditor.SelectAll()

    End Sub

    ''' <summary>
    ''' The prompt is opened with no filter and no parent row, so every xCompanies row can be
    ''' chosen; the returned row, which may be Nothing, goes straight to
    ''' UpdateValuesxCompaniesCompanyID.
    ''' </summary>
    Private Sub CallPromptxCompaniesCompanyID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        'Call the Prompt form 
        Dim parentRow As DataRow = Nothing
        Dim filters As String = ""
        Dim result As DataRow = aJobsController.SelectxCompaniesCompanyID(filters, parentRow)
        'Update the values on the work item state variables and data source.
        UpdateValuesxCompaniesCompanyID(result)
    End Sub

    ''' <summary>
    ''' Shows the company that belongs to the current row; if the view hands back a row, its key
    ''' replaces the one in the job.
    ''' </summary>
    Private Sub CallViewxCompaniesCompanyID(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim result As DataRow = Me.m_Controller.ShowxCompaniesCompanyID(m_CurrentRow)
        Me.UpdateValuesxCompaniesCompanyID(result)

    End Sub

    ''' <summary>
    ''' With Nothing the job row stays as it was. Otherwise CompanyID is written into the binding's
    ''' current row, and ResetCurrentItem makes the bound controls read the new value again.
    ''' </summary>
    Private Sub UpdateValuesxCompaniesCompanyID(ByVal result As DataRow)

        If Not result Is Nothing Then
            CType(Me.bindingSourceaJobs.Current, DataRowView).Row.Item("CompanyID") = result.Item("CompanyID")
            bindingSourceaJobs.ResetCurrentItem()
        End If

    End Sub

    ''' <summary>
    ''' Works like the company prompt but for StatusID: no filter and no parent row, with the chosen
    ''' key copied by UpdateValuesxStatusStatusID.
    ''' </summary>
    Private Sub CallPromptxStatusStatusID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        'Call the Prompt form 
        Dim parentRow As DataRow = Nothing
        Dim filters As String = ""
        Dim result As DataRow = aJobsController.SelectxStatusStatusID(filters, parentRow)
        'Update the values on the work item state variables and data source.
        UpdateValuesxStatusStatusID(result)
    End Sub

    Private Sub CallViewxStatusStatusID(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim result As DataRow = Me.m_Controller.ShowxStatusStatusID(m_CurrentRow)
        Me.UpdateValuesxStatusStatusID(result)

    End Sub

    ''' <summary>
    ''' Writes StatusID into the binding's current row and refreshes the bound controls; a Nothing
    ''' result changes nothing.
    ''' </summary>
    Private Sub UpdateValuesxStatusStatusID(ByVal result As DataRow)

        If Not result Is Nothing Then
            CType(Me.bindingSourceaJobs.Current, DataRowView).Row.Item("StatusID") = result.Item("StatusID")
            bindingSourceaJobs.ResetCurrentItem()
        End If

    End Sub

    ''' <summary>
    ''' Same prompt pattern for MaterialID, choosing from the aMaterials rows without a filter.
    ''' </summary>
    Private Sub CallPromptaMaterialsMaterialID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        'Call the Prompt form 
        Dim parentRow As DataRow = Nothing
        Dim filters As String = ""
        Dim result As DataRow = aJobsController.SelectaMaterialsMaterialID(filters, parentRow)
        'Update the values on the work item state variables and data source.
        UpdateValuesaMaterialsMaterialID(result)
    End Sub

    Private Sub CallViewaMaterialsMaterialID(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim result As DataRow = Me.m_Controller.ShowaMaterialsMaterialID(m_CurrentRow)
        Me.UpdateValuesaMaterialsMaterialID(result)

    End Sub

    Private Sub UpdateValuesaMaterialsMaterialID(ByVal result As DataRow)

        If Not result Is Nothing Then
            CType(Me.bindingSourceaJobs.Current, DataRowView).Row.Item("MaterialID") = result.Item("MaterialID")
            bindingSourceaJobs.ResetCurrentItem()
        End If

    End Sub

    ''' <summary>
    ''' Same prompt pattern for ConstructionCodeID; the key goes into the current aJobs row only
    ''' when a row comes back.
    ''' </summary>
    Private Sub CallPromptaConstructionCodesConstructionCodeID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        'Call the Prompt form 
        Dim parentRow As DataRow = Nothing
        Dim filters As String = ""
        Dim result As DataRow = aJobsController.SelectaConstructionCodesConstructionCodeID(filters, parentRow)
        'Update the values on the work item state variables and data source.
        UpdateValuesaConstructionCodesConstructionCodeID(result)
    End Sub

    Private Sub CallViewaConstructionCodesConstructionCodeID(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim result As DataRow = Me.m_Controller.ShowaConstructionCodesConstructionCodeID(m_CurrentRow)
        Me.UpdateValuesaConstructionCodesConstructionCodeID(result)

    End Sub

    Private Sub UpdateValuesaConstructionCodesConstructionCodeID(ByVal result As DataRow)

        If Not result Is Nothing Then
            CType(Me.bindingSourceaJobs.Current, DataRowView).Row.Item("ConstructionCodeID") = result.Item("ConstructionCodeID")
            bindingSourceaJobs.ResetCurrentItem()
        End If

    End Sub

#End Region

End Class
End Namespace
