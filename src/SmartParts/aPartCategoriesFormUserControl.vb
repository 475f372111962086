Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.Controllers
Imports NetAdvantage.Commands
Imports Deklarit.Win

Imports System.IO
Imports System.Data
Imports System.Collections.Generic
Imports System.ComponentModel
Imports Microsoft.VisualBasic.ApplicationServices
Imports Infragistics.Win

Imports SteelManufacturingSystemBusinessFramework


Namespace SmartParts



''' <summary>
''' Business Component user control used for entering new aPartCategories items.
''' This control is hosted inside a form and implements IBusinessComponentUserControl
''' </summary>
<SmartPart()> _
Public Class aPartCategoriesFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

    ''' <summary>
    ''' Open the controller using Context
    ''' </summary>
    ''' <value>The controller</value>
    <CreateNew()> _
    <Browsable(False)> _
    Public Property aPartCategoriesController() As NetAdvantage.Controllers.aPartCategoriesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aPartCategoriesController)
            m_Controller = Value
        End Set
    End Property
    ''' <summary>
    ''' Filled by the builder through CreateNew. It must be set before Initialize, which uses it
    ''' straight away.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.aPartCategoriesController    'Controller for this control

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    'used to initialize the base methods

    Private m_BaseMethods As GenericFormClass
    'to set the form style

    Private m_FrameworkDescription As String = StringResources.aPartCategoriesDescription 'Framework description

    Private m_CurrentRow As ValtatiaGeneric.aPartCategoriesDataSet.aPartCategoriesRow  'current datarow 
    Private m_Mode As DeklaritMode      'Mode for this control
    Private m_DataGrids As New ArrayList 'datagrids on this form
    Private m_FirstLevelName As String = "aPartCategories" 'is applied to the header during printing as the table name
    ''' <summary>
    ''' Passed to the generic form helper, which decides how inserted keys are generated.
    ''' </summary>
    Private m_AutoNumber As Boolean = True  'record is inserted using autonumber (does nothing if field is not identifier
    Public Sub New()
        MyBase.New()
        ' Localize runs after InitializeComponent, so it replaces the designer's label text.
        Call Me.InitializeComponent()
        Call Me.Localize()
        Call Me.SetSize()
    End Sub

    Private Sub Localize()
        Me.label1PartCategoryDescription.Text = StringResources.aPartCategoriesPartCategoryDescriptionDescription

    End Sub

    Private Sub SetSize()


    End Sub

    ''' <summary>
    ''' Initialize the controller
    ''' </summary>
    ''' <remarks>Put definitions in here</remarks>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub

    Private Sub aPartCategoriesFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aPartCategoriesDescription
        ' Error icons are drawn relative to this control.
        Me.errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' Initialize the control - called after building
    ''' </summary>
    ''' <param name="mode">The mode for this form instance</param>
    ''' <param name="foreignKeys">DataRow containing foreign keys related to the aPartCategories table serve as input for filtering</param>
    ''' <remarks>Put definitions in here</remarks>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        Dim fk As String
        'change the binding sources to point to the controllers dataset
        Me.ChangeBinding()

        ' Kept so SaveAndNew can copy the parent's key values into each later blank row.
        Me.m_ForeignKeys = foreignKeys

        Me.RegisterBindingSources()

        Me.m_Mode = mode

        ' Built only after ChangeBinding, so it receives the controller's dataset and its columns,
        ' not the designer instance.
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aPartCategories", m_Mode, Me.dsaPartCategoriesDataSet1, dsaPartCategoriesDataSet1.aPartCategories.Columns, Me.Controls, m_DataGrids, m_AutoNumber)

        'set load style base on mode
        m_BaseMethods.FormLoadStyle()

        'sets current row
        If m_BaseMethods.IsUpdate _
            OrElse m_BaseMethods.IsDelete _
            OrElse m_BaseMethods.IsSelect _
            OrElse isCopy Then
            ' Update, delete, select and copy all edit the first row. The controller's dataset
            ' must already hold one, or this indexer throws.
            m_CurrentRow = Me.dsaPartCategoriesDataSet1.aPartCategories(0)
        End If

        ' A copy reuses the loaded row, so no new row is added and foreign key fields stay
        ' visible.
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then
            'adds a new row
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaPartCategories.AddNew(), DataRowView).Row, ValtatiaGeneric.aPartCategoriesDataSet.aPartCategoriesRow)

            'set the foreign keys based on paramter and the defined relationships in the dataset
            '   after the copy of the fk field values to the current row, a list is returned containing the foreign keys
            For Each fk In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                'disables fk fields
                Me.m_BaseMethods.SetReadOnly(fk, True)

                'hide fk fields
                Me.m_BaseMethods.GetLabelControl(fk).Visible = False
                ' Foreign key values come from the parent record, so their fields are locked and
                ' hidden instead of typed in.
                Me.m_BaseMethods.GetControl(fk).Visible = False
            Next
        End If

        ' Runs in every mode, including delete and select.
        SetFocusInFirstField()

    End Sub

    Private m_ForeignKeys As DataRow

    ''' <summary>
    ''' Set focus in the first field of the primary table
    ''' </summary>
    Private Sub SetFocusInFirstField()

        Me.textPartCategoryDescription.Focus()

    End Sub

    ''' <summary>
    ''' Register the bindingsources of all other forms and datagrids (other forms and datagrids have a register function exposed to other components)
    ''' </summary>
    Private Sub RegisterBindingSources()
        'register on the controller for other child components
        If Not Me.m_Controller.WorkItem.Items.Contains("aPartCategories|aPartCategories") Then
            ' The key is checked first, so repeated initialization adds no duplicate. The first
            ' binding source registered under this key stays the shared one.
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaPartCategories, "aPartCategories|aPartCategories")
        End If

    End Sub

    ''' <summary>
    ''' Replace the bindingsources in this class with the bindingsources from the controller
    ''' </summary>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourceaPartCategories.DataSource = m_Controller.DataSet  'change binding
        ' Point both the binding source and the field at the controller's dataset. Later calls and
        ' every command read the field, so leaving it on the designer dataset would bind the
        ' editors to data that is never saved.
        Me.dsaPartCategoriesDataSet1 = m_Controller.DataSet 'change binding
    End Sub

    ''' <summary>
    ''' Close the control. If any unsaved changes, user is prompted
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' DialogResult is set only when the state is valid. Otherwise the hosting form stays
            ' open. ParentForm must exist.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub


    ''' <summary>
    ''' Save aPartCategories changes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)


        If InValidState() Then

            ' The form stays open whether or not the update succeeds.
            m_Controller.Update(Me)

        End If

    End Sub

    ''' <summary>
    ''' Save aPartCategories changes and close control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then

            ' The form closes only when the controller reports the save succeeded.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If

        End If
    End Sub

    ''' <summary>
    ''' Save aPartCategories changes and create new instance
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)


        If InValidState() Then

            If m_Controller.Update(Me) Then

                ' Replace dataset with a new PartCategories dataset
                m_Controller.DataSet = New ValtatiaGeneric.aPartCategoriesDataSet

                ' Add blank row to PartCategories dataset
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)

                ' Rebind after the dataset is replaced. Otherwise the editors would keep showing
                ' the record that was just saved.
                MyClass.ChangeBinding()

                ' Row 0 is the blank row added above, so later edits and key copying go to it.
                m_CurrentRow = m_Controller.DataSet.aPartCategories(0)

                'After empty row has been added copy the foreign key values
                ' of the parent record into the new row
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, Me.m_ForeignKeys)

                SetFocusInFirstField()

            End If

        End If
    End Sub


    ''' <summary>
    ''' Delete aPartCategories and close control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        'updates table back to database to delete records
        If InValidState() Then

            ' Marks every row as deleted, so the following Update sends deletes rather than
            ' changes.
            For Each row As System.Data.DataRow In Me.dsaPartCategoriesDataSet1.aPartCategories.Rows
                row.Delete()
            Next

            ' The form closes only when the controller reports the delete succeeded. On failure it
            ' stays open.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If

        End If

    End Sub

    ''' <summary>
    ''' Refresh the form binding
    ''' </summary>
    ''' <remarks>Put definitions in here</remarks>
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        ' if the controller did not throw an exception and complete the save
        ' it is safe to change the mode form insert to update
        ' there is a scenario that a user can add a new Part Categories then open the formusercontrol
        ' and Add another new PartCategories and try to save again. 
        ' Update Mode must be active to prevent second generation of Part Categories datarecord
        ' if n this state and the user alters data happy path is update

        'if the update was successful, the currentrow is the same as the modified row
        ' set the mode to update

        'change the mode to update
        If Me.dsaPartCategoriesDataSet1.aPartCategories.Rows(0) IsNot Nothing Then

            If m_BaseMethods.IsInsert Then

                ' After a successful insert the form switches to update mode, so saving again
                ' updates the same record instead of inserting a second one.
                Me.m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                ' Reapply the load style so the controls match the new mode.
                Me.m_BaseMethods.FormLoadStyle()

            End If

        End If


    End Sub

    ''' <summary>
    ''' Check the state of the dataset
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function InValidState() As Boolean

        ' A work item that is no longer active makes every command do nothing.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' Commits any pending edit in the bound controls before errors are checked. If the
            ' commit fails, the command is cancelled.
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaPartCategories, Me.m_Controller.WorkItem, Me) Then

                'if no errors 
                'or delete
                If Not m_BaseMethods.IsDelete AndAlso Me.errorProviderValidator1.HasErrors Then
                    ' Validation errors block every command except delete, so an invalid record
                    ' can still be removed.
                    Return False
                End If
                Return True
            End If

        End If
        Return False
    End Function

    ''' <summary>
    ''' Displays the message
    ''' </summary>
    ''' <param name="msg">Message to be shown</param>
    ''' <remarks></remarks>
    Private Sub ShowMessage(ByVal msg As String)

        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Handle associations
    ''' </summary>
    ''' <param name="sender">Sender of the command</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("NewaParts")> _
    Public Sub NewaPartsHandler(ByVal sender As Object, ByVal e As EventArgs)

        'update
        If InValidState() Then

            'launch the new form and set it as a child
            Me.m_Controller.NewaParts(Me.m_CurrentRow)

        End If


    End Sub

    ''' <summary>
    ''' Handle associations
    ''' </summary>
    ''' <param name="sender">Sender of the command</param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    <LocalCommandHandler("ViewaParts")> _
    Public Sub ViewaPartsHandler(ByVal sender As Object, ByVal e As EventArgs)

        'update
        If InValidState() Then

            'launch the new form and set it as a child
            Me.m_Controller.ViewaParts(Me.m_CurrentRow)


        End If


    End Sub

    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Depends on Initialize having created the helper and picked the current row.
        Call m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)

    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Gives the helper the menu and the current row each time the menu opens.
        Call m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)

    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        ' Tooltips are built from the current row, so they need Initialize to have run.
        Call m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim edt As UltraWinEditors.UltraNumericEditor = CType(sender, UltraWinEditors.UltraNumericEditor)
        edt.SelectAll()
    End Sub


End Class

End Namespace 'NetAdvantage.SmartParts
