' A smart-part user control that edits a single aParts record held in the controller's data set.
' Initialize must run after the controller is injected. It rebinds to the controller's data set,
' registers the binding source in the work item, builds a GenericFormClass helper over the form's
' controls, and picks the row to edit. Each command handler first passes InValidState and then
' works through the controller's Update. Depending on the command, the result closes the parent
' form or reloads a fresh empty record. Prompt and view handlers write a chosen foreign key into
' the current row, and shortcut handlers hand the current row to the controller.
Imports System.Windows.Forms
Imports System.Data
Imports System.Collections
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Win
Imports Deklarit.Resources
Imports ValtatiaGeneric
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
<SmartPart()> _
Public Class aPartsFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

#Region "--- MEMBERS ---"

    ''' <summary>
    ''' Injected through the aPartsController property. Initialize, ChangeBinding and
    ''' RegisterBindingSources all dereference it, so it must be set before any of them run.
    ''' </summary>
    Private m_Controller As aPartsController
    ''' <summary>
    ''' Replaced by ChangeBinding with the controller's data set. Row 0 of its aParts table is the
    ''' record edited when the form is not inserting.
    ''' </summary>
    Private dsaPartsDataSet1 As aPartsDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aPartsDescription
    ''' <summary>
    ''' The row passed to the shortcut, view, tooltip and context-menu handlers. It is set in
    ''' Initialize and again in SaveAndNew.
    ''' </summary>
    Private m_CurrentRow As aPartsDataSet.aPartsRow
    Private m_Mode As DeklaritMode
    ''' <summary>
    ''' Handed to GenericFormClass as the form's grid list. This control adds nothing to it.
    ''' </summary>
    Private m_DataGrids As ArrayList = New ArrayList
    Private m_FirstLevelName As String = "aParts"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can copy the same parent key values into each new empty
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

#End Region

#Region "" '--- CONSTRUCTOR ---"

    Public Sub New()
        MyBase.New()
        ' Localize must follow InitializeComponent, because the labels it writes to are created
        ' there.
        components = Nothing
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization code after InitializeComponent call
        Localize()
        SetSize()
    End Sub

#End Region

#Region "--- SETTERS ----"

    ''' <summary>
    ''' Sets each field caption from the string resources, one label per bound column.
    ''' </summary>
    Private Sub Localize()
        label1PartNumber.Text = StringResources.aPartsPartNumberDescription
        label1PartName.Text = StringResources.aPartsPartNameDescription
        label1PartDescription.Text = StringResources.aPartsPartDescriptionDescription
        label1PartIsActive.Text = StringResources.aPartsPartIsActiveDescription
        label1PartLastPurchasePrice.Text = StringResources.aPartsPartLastPurchasePriceDescription
        label1PartLastPurchaseDate.Text = StringResources.aPartsPartLastPurchaseDateDescription
        label1PartMYOBNumber.Text = StringResources.aPartsPartMYOBNumberDescription
        label1PartQuantityOnHand.Text = StringResources.aPartsPartQuantityOnHandDescription
        label1PartMainCategory.Text = StringResources.aPartsPartMainCategoryDescription
        label1PartSubCategory1.Text = StringResources.aPartsPartSubCategory1Description
        label1PartSubCategory2.Text = StringResources.aPartsPartSubCategory2Description
        label1PartSubCategory3.Text = StringResources.aPartsPartSubCategory3Description
        label1PartSubCategory4.Text = StringResources.aPartsPartSubCategory4Description
        label1PartSubCategory5.Text = StringResources.aPartsPartSubCategory5Description
        label1PartBatchNumberRequired.Text = StringResources.aPartsPartBatchNumberRequiredDescription
        label1PartHeatCertRequired.Text = StringResources.aPartsPartHeatCertRequiredDescription
        label1PartSupplierCardRecordID.Text = StringResources.aPartsPartSupplierCardRecordIDDescription
        label1PartCategoryID.Text = StringResources.aPartsPartCategoryIDDescription
        label1MeasureUnitID.Text = StringResources.aPartsMeasureUnitIDDescription
    End Sub

    Private Sub SetSize()
    End Sub

#End Region

#Region "--- CONTROLLER ---"

    ''' <summary>
    ''' With CreateNew, the builder creates a new controller and injects it when this smart part is
    ''' built.
    ''' </summary>
    <Browsable(False)> _
    <CreateNew()> _
    Public Property aPartsController() As aPartsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aPartsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter only stores the value. After Initialize, the GenericFormClass instance keeps the
    ''' mode it was built with unless it is set directly, as ResumeBindingPostUpdate does.
    ''' </summary>
    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

#End Region

#Region "--- REGISTER USER CONTROLS ---"

    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

#End Region

#Region "--- ON FORM LOAD ---"

    ''' <summary>
    ''' Points errorProvider1 at this control so its error icons appear beside this control's
    ''' children.
    ''' </summary>
    Private Sub aPartsFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aPartsDescription
        Me.errorProvider1.ContainerControl = Me
    End Sub

#End Region

    ''' <summary>
    ''' The order matters here. ChangeBinding runs first so dsaPartsDataSet1 is the controller's
    ''' data set before GenericFormClass receives it and its columns. m_Mode is assigned before the
    ''' helper is built, because the helper takes the mode in its constructor.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aParts", m_Mode, Me.dsaPartsDataSet1, Me.dsaPartsDataSet1.aParts.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' In update, delete, select or copy mode, the controller's data set is expected to already
        ' hold the record at index 0 of aParts.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = Me.dsaPartsDataSet1.aParts(0)
        End If
        ' A fresh insert adds a row through the binding source so it becomes the bound current
        ' item. A copy skips this branch and keeps the copied row at index 0.
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            m_CurrentRow = CType(CType(bindingSourceaParts.AddNew(), DataRowView).Row, aPartsDataSet.aPartsRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(columnName, True)
                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        ' Called last, after the row and the control styles are in place.
        SetFocusInFirstField()
    End Sub

#Region "--- SET FOCUS ---"

    Private Sub SetFocusInFirstField()
        Me.textPartNumber.Focus()
    End Sub

#End Region

#Region "--- REGISTER BINDING SOURCE ---"

    Private Sub RegisterBindingSources()
        ' The key is checked first, so the binding source is registered only once per work item
        ' even if Initialize runs again.
        If m_Controller.WorkItem.Items.Contains("aParts|aParts") = False Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourceaParts, "aParts|aParts")
        End If
    End Sub
#End Region

#Region "--- CHANGE BINDING DATASET ----"

    ''' <summary>
    ''' The binding source and the field are pointed at the same data set object. This must be
    ''' called again whenever the controller's data set is replaced, or the controls stay bound to
    ''' the old one.
    ''' </summary>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        bindingSourceaParts.DataSource = m_Controller.DataSet
        Me.dsaPartsDataSet1 = m_Controller.DataSet
    End Sub

#End Region

#Region "--- CLOSE SAVE MEHTODS ----"

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only sets DialogResult to OK, which closes the parent form. No Update is called, so
        ' pending changes are not saved by this handler.
        If Not InValidState() Then Return
        Me.ParentForm.DialogResult = DialogResult.OK
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        ' The Update result is ignored, and the form stays open either way.
        m_Controller.Update(Me)
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        ' The form closes only when Update reports success.
        If m_Controller.Update(Me) Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        If m_Controller.Update(Me) Then
            ' After a successful save, a new data set with one empty row replaces the old one.
            ' ChangeBinding must run before row 0 is read, so that the controls, dsaPartsDataSet1
            ' and m_CurrentRow all refer to the new set.
            m_Controller.DataSet = New aPartsDataSet
            DataSetUtil.AddEmptyRow(m_Controller.DataSet)

            ChangeBinding()

            m_CurrentRow = m_Controller.DataSet.aParts(0)

            'Check FK values and transfer them if found with same relation
            DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)

            SetFocusInFirstField()
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        ' Every aParts row is marked deleted so the following Update sends the deletions. In
        ' delete mode, InValidState has already ignored validator errors.
        For Each row As DataRow In Me.dsaPartsDataSet1.aParts.Rows
            row.Delete()
        Next
        If m_Controller.Update(Me) Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

#Region "--- RESUME BINDING POSTUPDATE ---"

    ''' <summary>
    ''' After a save in insert mode, this switches both the form and its helper to update mode and
    ''' reapplies the form style. Later saves then update the stored record instead of inserting it
    ''' again.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        If Me.dsaPartsDataSet1.aParts.Rows(0) Is Nothing Then
            Return
        End If

        If Me.m_BaseMethods.IsInsert Then
            Me.m_Mode = DeklaritMode.Update
            Me.m_BaseMethods.Mode = Me.m_Mode
            Me.m_BaseMethods.FormLoadStyle()
        End If

    End Sub

#End Region

#Region "--- VALID STATE ---"

    ''' <summary>
    ''' Commands go ahead only while the work item is active. Pending edits are then
    ''' committed through the binding source. Validator errors are ignored in delete mode, so a
    ''' record with invalid fields can still be deleted.
    ''' </summary>
    Private Function InValidState() As Boolean
        If m_Controller.WorkItem.Status <> WorkItemStatus.Active Then
            Return False
        End If

        ' Suppose the form is in insert mode and the validator holds one error. Even if the edit
        ' is committed, this returns False, so the command stops. In delete mode with the same
        ' error, it returns True.
        If Not GenericFormClass.EndEditBindingSource(bindingSourceaParts, m_Controller.WorkItem, Me) Then
            Return False
        Else
            Return m_BaseMethods.IsDelete OrElse Me.errorProviderValidator1.HasErrors = False
        End If
    End Function

#End Region

#Region "--- SHOW MESSAGE ---"

    ''' <summary>
    ''' Uses the form's framework description as the message box caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show( _
            msg, _
            m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "--- SHORTCUT MENU ACTION ---"

    ''' <summary>
    ''' Each shortcut handler validates the form, then passes m_CurrentRow to the controller to
    ''' create or list related records for this part.
    ''' </summary>
    <LocalCommandHandler("NewaInventory")> _
    Public Sub NewaInventoryHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        m_Controller.NewaInventory(m_CurrentRow)
    End Sub

    <LocalCommandHandler("ViewaInventory")> _
    Public Sub ViewaInventoryHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        m_Controller.ViewaInventory(m_CurrentRow)
    End Sub

    <LocalCommandHandler("NewaJobParts")> _
    Public Sub NewaJobPartsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        m_Controller.NewaJobParts(m_CurrentRow)
    End Sub

    <LocalCommandHandler("ViewaJobParts")> _
    Public Sub ViewaJobPartsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        m_Controller.ViewaJobParts(m_CurrentRow)
    End Sub

    <LocalCommandHandler("NewaOrderParts")> _
    Public Sub NewaOrderPartsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        m_Controller.NewaOrderParts(m_CurrentRow)
    End Sub

    <LocalCommandHandler("ViewaOrderParts")> _
    Public Sub ViewaOrderPartsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        m_Controller.ViewaOrderParts(m_CurrentRow)
    End Sub

    <LocalCommandHandler("NewaQuoteMaterials")> _
    Public Sub NewaQuoteMaterialsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        m_Controller.NewaQuoteMaterials(m_CurrentRow)
    End Sub

    <LocalCommandHandler("ViewaQuoteMaterials")> _
    Public Sub ViewaQuoteMaterialsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not InValidState() Then Return
        m_Controller.ViewaQuoteMaterials(m_CurrentRow)
    End Sub

    ''' <summary>
    ''' Delegates to GenericFormClass with the clicked item and the current row.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    ''' <summary>
    ''' Lets GenericFormClass prepare contextMenu1 for the current row each time it opens.
    ''' </summary>
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

#End Region

#Region "--- MOUSE ENTER TEXT ---"

    ''' <summary>
    ''' Fills toolTip1 for the control under the mouse, using the current row.
    ''' </summary>
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)

        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

#End Region

#Region "--- NUMERIC ENTER ---"

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Selecting all on entry makes typed input replace the old number. The cast requires that
        ' this handler is attached only to UltraNumericEditor controls.
        Dim numeric As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numeric.SelectAll()
    End Sub

#End Region

#Region "--- FOREIGN KEY PROMPT AND VIEW ----"

#Region "--- PROMPT  ----"

    ''' <summary>
    ''' Runs when the editor button is pressed. It calls the controller's selection with an empty
    ''' filter and no row. A Nothing result, for example when nothing is chosen, leaves
    ''' PartCategoryID unchanged.
    ''' </summary>
    Private Sub CallPromptaPartCategoriesPartCategoryID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        Dim row As DataRow = Nothing
        Dim filter As String = ""

        'You can enter here your filters 22

        Dim result As DataRow = aPartsController.SelectaPartCategoriesPartCategoryID(filter, row)
        UpdateValuesaPartCategoriesPartCategoryID(result)
    End Sub

#End Region

#Region "--- VIEW  ----"

    ''' <summary>
    ''' The controller shows the category for the current row. Any row it returns is written back as
    ''' the new key.
    ''' </summary>
    Private Sub CallViewaPartCategoriesPartCategoryID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As DataRow = m_Controller.ShowaPartCategoriesPartCategoryID(m_CurrentRow)
        UpdateValuesaPartCategoriesPartCategoryID(result)
    End Sub

#End Region

#Region "--- UPDATE VALUES  ----"

    ''' <summary>
    ''' Writes the key into the binding source's current row. ResetCurrentItem then makes the bound
    ''' controls re-read the value.
    ''' </summary>
    Private Sub UpdateValuesaPartCategoriesPartCategoryID(ByVal result As DataRow)
        If Not result Is Nothing Then
            CType(Me.bindingSourceaParts.Current, DataRowView).Row("PartCategoryID") = result("PartCategoryID")

            bindingSourceaParts.ResetCurrentItem()
        End If
    End Sub

#End Region

#End Region
#Region "--- FOREIGN KEY PROMPT AND VIEW ----"

#Region "--- PROMPT  ----"

    ''' <summary>
    ''' Does the same as the category prompt, but for MeasureUnitID.
    ''' </summary>
    Private Sub CallPromptaMeasureUnitsMeasureUnitID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        Dim row As DataRow = Nothing
        Dim filter As String = ""

        'You can enter here your filters 22

        Dim result As DataRow = aPartsController.SelectaMeasureUnitsMeasureUnitID(filter, row)
        UpdateValuesaMeasureUnitsMeasureUnitID(result)
    End Sub

#End Region

#Region "--- VIEW  ----"

    ''' <summary>
    ''' Shows the measure unit for the current row and writes back any returned row.
    ''' </summary>
    Private Sub CallViewaMeasureUnitsMeasureUnitID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As DataRow = m_Controller.ShowaMeasureUnitsMeasureUnitID(m_CurrentRow)
        UpdateValuesaMeasureUnitsMeasureUnitID(result)
    End Sub

#End Region

#Region "--- UPDATE VALUES  ----"

    ''' <summary>
    ''' Writes MeasureUnitID into the current bound row and refreshes the bound controls. A Nothing
    ''' result is ignored.
    ''' </summary>
    Private Sub UpdateValuesaMeasureUnitsMeasureUnitID(ByVal result As DataRow)
        If Not result Is Nothing Then
            CType(Me.bindingSourceaParts.Current, DataRowView).Row("MeasureUnitID") = result("MeasureUnitID")

            bindingSourceaParts.ResetCurrentItem()
        End If
    End Sub

#End Region

#End Region

End Class
End Namespace
