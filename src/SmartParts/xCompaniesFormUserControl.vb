' Edits one xCompanies record inside a composite UI work item. Initialize binds the form to the
' controller's dataset and wraps it in a GenericFormClass helper. It then picks or creates the
' current row according to the mode. The save, close, delete and related-entity commands each
' first pass InValidState, which commits pending edits through the binding source and checks the
' validator. They then hand the control or the current row to the controller. SaveAndNew and
' ResumeBindingPostUpdate change the mode and restyle the form through the helper, so m_Mode, the
' helper's Mode and m_CurrentRow must be kept in step.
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
Partial Public Class xCompaniesFormUserControl
    Implements IBusinessComponentUserControl

#Region "Constructor"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Localize the current User Control.
        Localize()

    End Sub

    ''' <summary>
    ''' Called from the constructor right after InitializeComponent, so each field label takes its
    ''' text from the string resources instead of the designer.
    ''' </summary>
    Private Sub Localize()

        Me.label1CompanyCode.Text = StringResources.xCompaniesCompanyCodeDescription
        Me.label1CompanyName.Text = StringResources.xCompaniesCompanyNameDescription
        Me.label1CompanyABN.Text = StringResources.xCompaniesCompanyABNDescription
        Me.label1CompanyDate.Text = StringResources.xCompaniesCompanyDateDescription
        Me.label1CompanyIsActive.Text = StringResources.xCompaniesCompanyIsActiveDescription
        Me.label1CompanyTypeID.Text = StringResources.xCompaniesCompanyTypeIDDescription
        Me.label1CompanyWebsite.Text = StringResources.xCompaniesCompanyWebsiteDescription
        Me.label1CompanyEmail.Text = StringResources.xCompaniesCompanyEmailDescription
        Me.label1CompanyNote.Text = StringResources.xCompaniesCompanyNoteDescription

    End Sub

#End Region

#Region "Controller as Dependency Property"

    ''' <summary>
    ''' Filled by the object builder because of CreateNew. Every method that touches m_Controller
    ''' assumes it is already set, so the control must be built through the container before
    ''' Initialize or any command runs.
    ''' </summary>
    Private m_Controller As Controllers.xCompaniesController
    <CreateNew()> <Browsable(False)> _
    Public Property xCompaniesController() As Controllers.xCompaniesController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As Controllers.xCompaniesController)
            m_Controller = value
        End Set
    End Property

#End Region

#Region "Mode Property"

    ''' <summary>
    ''' Handed to the helper's constructor in Initialize. SaveAndNew and ResumeBindingPostUpdate
    ''' then copy each change into the helper's Mode before calling FormLoadStyle.
    ''' </summary>
    Private m_Mode As DeklaritMode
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
    ''' Runs once the builder has finished injection. The body is empty, so build-up adds nothing
    ''' beyond the injected controller.
    ''' </summary>
    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

#Region "Control Events"

    Private Sub xCompaniesFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Set the text of the current User Control to be shown as the Tab caption of the parent user control.
        Me.Text = StringResources.xCompaniesDescription

        ' Points the error provider at this control, so its error icons are placed among this
        ' control's fields.
        Me.errorProvider1.ContainerControl = Me
    End Sub

#End Region

    ''' <summary>
    ''' Passed to GenericFormClass as its list of grids. Nothing shown here adds to it, so it
    ''' reaches the helper empty.
    ''' </summary>
    Private m_DataGrids As ArrayList = New ArrayList()
    Private m_FirstLevelName As String = "xCompanies"
    Private m_AutoNumber As Boolean = True

#Region "Code for xCompanies"

    Private dsxCompaniesDataSet1 As ValtatiaGeneric.xCompaniesDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.xCompaniesDescription
    Private m_CurrentRow As ValtatiaGeneric.xCompaniesDataSet.xCompaniesRow
    ''' <summary>
    ''' The parent row passed to Initialize. It is kept so that SaveAndNew can copy the same key
    ''' values into each fresh row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

    ''' <summary>
    ''' Order matters here. ChangeBinding must run first so the binding source, the dataset field
    ''' and the GenericFormClass built below all share the controller's dataset.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        ' Registers the binding source once under a fixed key in the work item's items, using the
        ' dataset that ChangeBinding just assigned.
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xCompanies", m_Mode, dsxCompaniesDataSet1, dsxCompaniesDataSet1.xCompanies.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()

        ' Modes that work on an existing record, and copies, take the first row already loaded by
        ' the controller. The table must therefore hold at least one row at this point.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsxCompaniesDataSet1.xCompanies(0)
        End If
        ' When isCopy is set in insert mode, the branch above has already taken row 0, so no row
        ' is added here and no key columns are hidden.
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew makes the blank row the binding source's current item. Each column name
            ' returned by CopyForeignKeyValues was filled from the parent row, and is then made
            ' read-only and hidden together with its label, so the parent link cannot be edited.
            m_CurrentRow = CType(CType(bindingSourcexCompanies.AddNew(), DataRowView).Row, ValtatiaGeneric.xCompaniesDataSet.xCompaniesRow)
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(columnName, True)
                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If

        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()

        textCompanyCode.Focus()

    End Sub

    Private Sub RegisterBindingSources()

        ' The Contains check stops a repeated Initialize on the same work item from adding a
        ' second item under the same key.
        If m_Controller.WorkItem.Items.Contains("xCompanies|xCompanies") = False Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourcexCompanies, "xCompanies|xCompanies")
        End If

    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding

        ' Repoints both the binding source and the field at whatever dataset the controller holds
        ' now. SaveAndNew relies on this after it replaces that dataset.
        Me.bindingSourcexCompanies.DataSource = m_Controller.DataSet
        Me.dsxCompaniesDataSet1 = m_Controller.DataSet

    End Sub

    <LocalCommandHandler("Close")> Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

        ' Close saves nothing. It only commits pending edits, checks validation and then ends the
        ' dialog with OK.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub

    <LocalCommandHandler("Save")> Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.Update(Me)
        End If

    End Sub

    <LocalCommandHandler("SaveAndClose")> Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' Update receives this control. The dialog closes only when Update reports success, so
            ' a failed save leaves the user's edits open.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    <LocalCommandHandler("SaveAndNew")> Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' After a successful save, the controller gets a new dataset with one empty row,
                ' and ChangeBinding points the form at it before row 0 is read as the new current
                ' row.
                m_Controller.DataSet = New ValtatiaGeneric.xCompaniesDataSet()
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.xCompanies(0)
                ' Reapplies the parent key values kept from Initialize, then forces insert mode
                ' and restyles the form for the blank record.
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                m_Mode = DeklaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
                SetFocusInFirstField()
            End If
        End If

    End Sub

    <LocalCommandHandler("DeleteInstance")> Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' Every row in the table is marked deleted, not only the current one. The dialog
            ' closes only if the controller's Update then succeeds.
            For Each row As DataRow In Me.dsxCompaniesDataSet1.xCompanies.Rows
                row.Delete()
            Next

            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        If Not Me.dsxCompaniesDataSet1.xCompanies.Rows(0) Is Nothing Then
            ' Only insert mode changes here. After an update it moves to update mode and has the
            ' helper restyle the form.
            If Me.m_BaseMethods.IsInsert Then
                m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the work item is active, the binding source's pending edit commits
    ''' and the validator reports no errors. In delete mode validation errors are ignored. Every
    ''' other case returns False, which turns each command into a no-op.
    ''' </summary>
    Private Function InValidState() As Boolean

        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourcexCompanies, Me.m_Controller.WorkItem, Me) Then
                Return Me.m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors
            End If
        End If
        Return False

    End Function

    ''' <summary>
    ''' Each New/View handler for a related entity validates first and then passes the current
    ''' company row to the matching controller method.
    ''' </summary>
    <LocalCommandHandler("NewaJobs")> Public Sub NewaJobsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewaJobs(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewaJobs")> Public Sub ViewaJobsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewaJobs(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewxAddresses")> Public Sub NewxAddressesHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewxAddresses(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewxAddresses")> Public Sub ViewxAddressesHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewxAddresses(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("NewxContacts")> Public Sub NewxContactsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.NewxContacts(m_CurrentRow)
        End If

    End Sub

    <LocalCommandHandler("ViewxContacts")> Public Sub ViewxContactsHandler(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            m_Controller.ViewxContacts(m_CurrentRow)
        End If

    End Sub

    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)

    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)

    End Sub

    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)

    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)

        ' Selecting the whole value on entry means typed digits replace it instead of being
        ' inserted into it.
        Dim thisNumericEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        thisNumericEditor.SelectAll()

    End Sub

    Private Sub CallPromptxCompanyTypesCompanyTypeID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        'Call the Prompt form 
        Dim parentRow As DataRow = Nothing
        Dim filters As String = ""
        ' Opens the lookup with an empty filter and no parent row. A Nothing result leaves the
        ' field unchanged.
        Dim result As DataRow = xCompaniesController.SelectxCompanyTypesCompanyTypeID(filters, parentRow)
        'Update the values on the work item state variables and data source.
        UpdateValuesxCompanyTypesCompanyTypeID(result)
    End Sub

    Private Sub CallViewxCompanyTypesCompanyTypeID(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim result As DataRow = Me.m_Controller.ShowxCompanyTypesCompanyTypeID(m_CurrentRow)
        Me.UpdateValuesxCompanyTypesCompanyTypeID(result)

    End Sub

    Private Sub UpdateValuesxCompanyTypesCompanyTypeID(ByVal result As DataRow)

        If Not result Is Nothing Then
            ' Writes the chosen CompanyTypeID straight into the bound row. ResetCurrentItem then
            ' makes the bound editors reread the current item, so they show the new value.
            CType(Me.bindingSourcexCompanies.Current, DataRowView).Row.Item("CompanyTypeID") = result.Item("CompanyTypeID")
            bindingSourcexCompanies.ResetCurrentItem()
        End If

    End Sub

#End Region

End Class
End Namespace
