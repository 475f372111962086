' Edits a single aChargeType record inside a composite UI work item. The injected controller
' supplies the data set, which ChangeBinding binds to the form, and Initialize then hands both to
' a GenericFormClass helper that styles the controls for the current mode. Initialize must run
' after the controller is set, because ChangeBinding and RegisterBindingSources both dereference
' it. Every menu command first calls InValidState to commit pending edits and check validation.
' Only then does it save, delete, close, or pass the current row to the controller to open related
' hydro, variation and work records.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Collections
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.Odbc
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI.Services
Imports Microsoft.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI


Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid


Namespace SmartParts
    <SmartPart()> _
    Partial Public Class aChargeTypeFormUserControl
        Inherits System.Windows.Forms.UserControl

        Implements IBusinessComponentUserControl


#Region "Constructor and Localize Method"
        ''' <summary>
        ''' The constructor builds the designer controls first, then sets localized label texts, so
        ''' Localize must stay after InitializeComponent or the labels would not exist yet.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            Localize()
            SetSize()
        End Sub


        ''' <summary>
        ''' Sets each caption label from the string resources instead of the designer text, so
        ''' captions follow the resource language.
        ''' </summary>
        Private Sub Localize()

            Me.label1ChargeTypeDescription.Text = StringResources.aChargeTypeChargeTypeDescriptionDescription
            Me.label1ChargeTypeRate.Text = StringResources.aChargeTypeChargeTypeRateDescription
            Me.label1ChargeTypeHyRate.Text = StringResources.aChargeTypeChargeTypeHyRateDescription
            Me.label1ChargeTypeGroup.Text = StringResources.aChargeTypeChargeTypeGroupDescription
            Me.label1ChargeTypeOrder.Text = StringResources.aChargeTypeChargeTypeOrderDescription
            Me.label1ChargeTypeCategory.Text = StringResources.aChargeTypeChargeTypeCategoryDescription

        End Sub
#End Region
#Region "Set Size of Form using query"

        Private Sub SetSize()
        End Sub
#End Region
#Region "Controllers"
        ''' <summary>
        ''' Set by the object builder through the property below; Initialize, ChangeBinding, every
        ''' command handler and InValidState require it to be non-null.
        ''' </summary>
        Private m_Controller As aChargeTypeController

        ''' <summary>
        ''' CreateNew asks the object builder to create a fresh controller and inject it when this
        ''' smart part is built up, before Initialize is called.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew()> _
        <System.ComponentModel.Browsable(False)> _
        Public Property aChargeTypeController() As aChargeTypeController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aChargeTypeController)
                m_Controller = Value
            End Set
        End Property


#End Region
#Region "Mode region"
        Private m_Mode As DeklaritMode
        ''' <summary>
        ''' Held in step with m_BaseMethods.Mode wherever the mode changes in SaveAndNew and
        ''' ResumeBindingPostUpdate, because the helper's IsInsert, IsUpdate, IsDelete and IsSelect
        ''' checks read its own copy.
        ''' </summary>
        Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As DeklaritMode)
                m_Mode = Value
            End Set
        End Property
#End Region
#Region "Register User Controls"
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
          Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

        End Sub

#End Region

#Region "aChargeTypeFormUserControl_Load"
        ''' <summary>
        ''' Sets the window text and points errorProvider1 at this control so its error icons attach
        ''' to child controls here.
        ''' </summary>
        Private Sub aChargeTypeFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

            Me.Text = StringResources.aChargeTypeDescription
            errorProvider1.ContainerControl = Me

        End Sub

#End Region

#Region "Initialize method"
        ''' <summary>
        ''' Always the same data set object as m_Controller.DataSet, reassigned by ChangeBinding
        ''' whenever the controller's data set is replaced.
        ''' </summary>
        Private dsaChargeTypeDataSet1 As ValtatiaGeneric.aChargeTypeDataSet
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.aChargeTypeDescription
        ''' <summary>
        ''' The row every command, context menu and tooltip handler works on, chosen in Initialize
        ''' and replaced in SaveAndNew.
        ''' </summary>
        Private m_CurrentRow As ValtatiaGeneric.aChargeTypeDataSet.aChargeTypeRow
        ''' <summary>
        ''' Stays empty here and is passed to GenericFormClass as the list of grids on the form.
        ''' </summary>
        Private m_DataGrids As New ArrayList
        Private m_FirstLevelName As String = "aChargeType"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept from Initialize so SaveAndNew can copy the same parent key values into each
        ''' following new row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

        ''' <summary>
        ''' Order matters: ChangeBinding must fill dsaChargeTypeDataSet1 before the GenericFormClass
        ''' constructor receives it and its column collection, and m_Mode must be set before that
        ''' call.
        ''' </summary>
        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            'Change Binding
            ChangeBinding()
            m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            m_Mode = mode
            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aChargeType", m_Mode, dsaChargeTypeDataSet1, dsaChargeTypeDataSet1.aChargeType.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
            m_BaseMethods.FormLoadStyle()

            ' For Update, Delete, Select or a copy, the controller's data set must already hold at
            ' least one row, and row 0 becomes the current row. For example, Insert with isCopy
            ' True takes this branch and skips the next, so the copied row is edited.
            If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
                m_CurrentRow = dsaChargeTypeDataSet1.aChargeType(0)
            End If
            If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' A plain insert adds a new row through the binding source so the bound controls
                ' show it at once; its DataRowView is unwrapped to the typed row.
                m_CurrentRow = CType(CType(bindingSourceaChargeType.AddNew(), DataRowView).Row, ValtatiaGeneric.aChargeTypeDataSet.aChargeTypeRow)
                ' The column names returned after copying the parent's key values into the new row
                ' are made read-only, and their labels and editors are hidden, since the parent
                ' supplies those values.
                For Each columnName As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(columnName, True)
                    m_BaseMethods.GetLabelControl(columnName).Visible = False
                    m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If

            ' Set focus in the first field
            SetFocusInFirstField()

        End Sub
#End Region
#Region "SetFocusInFirstField"
        Private Sub SetFocusInFirstField()
            Me.textChargeTypeDescription.Focus()
        End Sub
#End Region

#Region "Register BindingSource in WorkItem"
        ''' <summary>
        ''' The Contains check keeps a second Initialize on the same work item from adding the
        ''' binding source twice under the "aChargeType|aChargeType" key.
        ''' </summary>
        Private Sub RegisterBindingSources()

            If Not m_Controller.WorkItem.Items.Contains("aChargeType|aChargeType") Then
                m_Controller.WorkItem.Items.Add(bindingSourceaChargeType, "aChargeType|aChargeType")

            End If
        End Sub
#End Region

#Region "ChangeBinding method"
        ''' <summary>
        ''' Rebinds to whatever data set the controller currently holds; SaveAndNew calls it again
        ''' after swapping in a new data set.
        ''' </summary>
        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            bindingSourceaChargeType.DataSource = m_Controller.DataSet
            dsaChargeTypeDataSet1 = m_Controller.DataSet
        End Sub
#End Region
#Region "Menu options"

#Region "Close method"
        ''' <summary>
        ''' Closes the hosting dialog with OK without saving. Setting DialogResult on a modally
        ''' shown form ends the dialog, and this happens only if pending edits commit and pass
        ''' validation.
        ''' </summary>
        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If InValidState() Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub


#End Region
#Region "Save method"
        ''' <summary>
        ''' Saves through the controller but leaves the form open, so the user keeps editing the
        ''' same record.
        ''' </summary>
        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If InValidState() Then
                m_Controller.Update(Me)
            End If
        End Sub
#End Region
#Region "SaveAndClose method"
        ''' <summary>
        ''' AndAlso keeps Update from running on an invalid state, and the dialog closes only when
        ''' Update reports success.
        ''' </summary>
        <LocalCommandHandler("SaveAndClose")> _
         Public Sub SaveAndClose(ByVal sender As System.Object, ByVal e As System.EventArgs)
            'Update
            If InValidState() AndAlso m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub
#End Region
#Region "SaveAndNew method"
        ''' <summary>
        ''' After a successful save, a new data set with one empty row replaces the old one, is
        ''' rebound, gets the stored parent keys, and the form is restyled in Insert mode. This lets
        ''' another record be entered without reopening the dialog.
        ''' </summary>
        <LocalCommandHandler("SaveAndNew")> _
         Public Sub SaveAndNew(ByVal sender As System.Object, ByVal e As System.EventArgs)

            If InValidState() AndAlso m_Controller.Update(Me) Then
                m_Controller.DataSet = New ValtatiaGeneric.aChargeTypeDataSet()
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                'New row
                m_CurrentRow = m_Controller.DataSet.aChargeType(0)
                'The new foreign key fields must be the same as the old instance
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                ' Both mode copies change together so FormLoadStyle styles the controls for a new
                ' record.
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
                SetFocusInFirstField()
            End If

        End Sub
#End Region

#Region "Delete method"
        ''' <summary>
        ''' Marks every row of the table deleted, then lets the controller's Update write the
        ''' deletions; the dialog closes only if that update succeeds.
        ''' </summary>
        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If InValidState() Then
                For Each row As DataRow In dsaChargeTypeDataSet1.aChargeType.Rows
                    row.Delete()
                Next
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub
#End Region
#End Region

#Region "Resume Bind post update"
        ''' <summary>
        ''' Moves a form that was inserting into Update mode and restyles it, so the saved record is
        ''' then treated as an existing one; other modes are left unchanged.
        ''' </summary>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Not dsaChargeTypeDataSet1.aChargeType.Rows(0) Is Nothing Then
                If m_BaseMethods.IsInsert() Then
                    m_Mode = DeklaritMode.Update
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub
#End Region

#Region "InValidState method"
        ''' <summary>
        ''' Returns True only when the work item is active, the binding source's pending edit ends
        ''' successfully, and either the form is in Delete mode or the validator reports no errors.
        ''' Delete mode ignores field errors so an invalid record can still be removed.
        ''' </summary>
        Private Function InValidState() As Boolean
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(Me.bindingSourceaChargeType, Me.m_Controller.WorkItem, Me) Then
                    Return m_BaseMethods.IsDelete() OrElse (Not Me.errorProviderValidator1.HasErrors)
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function
#End Region

#Region "Build Dialog method"
        ''' <summary>
        ''' Shows an information box titled with the localized record description.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
#End Region

#Region "Element Tree"

#Region "aHydroHours Handlers"
        ''' <summary>
        ''' Each related-record handler, this one and those that follow, first commits and validates
        ''' the form through InValidState, then passes the current row to the controller, which
        ''' opens the matching new or view screen for that child data.
        ''' </summary>
        <LocalCommandHandler("NewaHydroHours")> _
        Public Sub NewaHydroHoursHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.NewaHydroHours(m_CurrentRow)
            End If
        End Sub

        <LocalCommandHandler("ViewaHydroHours")> _
        Public Sub ViewaHydroHoursHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.ViewaHydroHours(m_CurrentRow)
            End If
        End Sub
#End Region
#Region "aHydroSummary Handlers"
        <LocalCommandHandler("NewaHydroSummary")> _
        Public Sub NewaHydroSummaryHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.NewaHydroSummary(m_CurrentRow)
            End If
        End Sub

        <LocalCommandHandler("ViewaHydroSummary")> _
        Public Sub ViewaHydroSummaryHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.ViewaHydroSummary(m_CurrentRow)
            End If
        End Sub
#End Region
#Region "aVariations Handlers"
        <LocalCommandHandler("NewaVariations")> _
        Public Sub NewaVariationsHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.NewaVariations(m_CurrentRow)
            End If
        End Sub

        <LocalCommandHandler("ViewaVariations")> _
        Public Sub ViewaVariationsHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.ViewaVariations(m_CurrentRow)
            End If
        End Sub
#End Region
#Region "aVariationsSummary Handlers"
        <LocalCommandHandler("NewaVariationsSummary")> _
        Public Sub NewaVariationsSummaryHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.NewaVariationsSummary(m_CurrentRow)
            End If
        End Sub

        <LocalCommandHandler("ViewaVariationsSummary")> _
        Public Sub ViewaVariationsSummaryHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.ViewaVariationsSummary(m_CurrentRow)
            End If
        End Sub
#End Region
#Region "aWorkHours Handlers"
        <LocalCommandHandler("NewaWorkHours")> _
        Public Sub NewaWorkHoursHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.NewaWorkHours(m_CurrentRow)
            End If
        End Sub

        <LocalCommandHandler("ViewaWorkHours")> _
        Public Sub ViewaWorkHoursHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.ViewaWorkHours(m_CurrentRow)
            End If
        End Sub
#End Region
#Region "aWorkSummary Handlers"
        <LocalCommandHandler("NewaWorkSummary")> _
        Public Sub NewaWorkSummaryHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.NewaWorkSummary(m_CurrentRow)
            End If
        End Sub

        <LocalCommandHandler("ViewaWorkSummary")> _
        Public Sub ViewaWorkSummaryHandler(ByVal sender As System.Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.ViewaWorkSummary(m_CurrentRow)
            End If
        End Sub
#End Region

#End Region

#Region "SetNullItem_Click"
        ''' <summary>
        ''' Passes the clicked item and the current row to the helper, which handles setting a field
        ''' to null.
        ''' </summary>
        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
        End Sub
#End Region

#Region "contextMenu_Popup"
        ''' <summary>
        ''' Lets the helper adjust the shared context menu for the current row each time it opens.
        ''' </summary>
        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, Me.m_CurrentRow)
        End Sub
#End Region

#Region "MouseEnter_Text"
        ''' <summary>
        ''' Lets the helper fill toolTip1 for the control under the mouse, using the current row's
        ''' values.
        ''' </summary>
        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
            m_BaseMethods.MouseEnterTextBase(toolTip1, Me.m_CurrentRow, sender)
        End Sub
#End Region

#Region "NumericEditor_Enter"
        ''' <summary>
        ''' Selects the whole numeric value on entry so typing replaces it. The cast throws if the
        ''' handler is attached to any other control type.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim ne As UltraNumericEditor = CType(sender, UltraNumericEditor)
            ne.SelectAll()
        End Sub
#End Region


    End Class
End Namespace
