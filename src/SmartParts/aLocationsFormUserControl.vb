' A Windows Forms smart part that edits one aLocations record inside a composite UI work item,
' binding its controls to the data set owned by its controller. Initialize has to run once the
' controller is injected: it rebinds to the controller's data set, registers the binding source
' with the work item, builds the GenericFormClass helper for the requested mode, and picks or
' creates the current row. Each command handler first checks InValidState and then calls the
' controller's Update, closing the parent form with OK where the handler does so on success. After
' a successful insert, ResumeBindingPostUpdate switches the form into Update mode. The context
' menu, tooltip and null-item handlers pass the current row to the helper.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports SteelManufacturingSystemBusinessFramework
Imports Microsoft.Practices.CompositeUI.Commands
Imports Deklarit.Practices.CompositeUI
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.Misc
Imports Deklarit.Resources
Imports Deklarit.Win
Imports Deklarit.Practices.CompositeUI.Collections
Imports System

Namespace SmartParts

<SmartPart()> _
Partial Public Class aLocationsFormUserControl

    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl


    ''' <summary>
    ''' Localize and SetSize run after InitializeComponent because they work on controls that
    ''' InitializeComponent creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.

        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        Localize()
        SetSize()

    End Sub

    Private Sub Localize()
        Me.label1LocationDescription.Text = StringResources.aLocationsLocationDescriptionDescription

    End Sub
    Private Sub SetSize()


    End Sub
#Region "Variables"

    ''' <summary>
    ''' Every handler casts this to Controller to reach its WorkItem, so it must be set before
    ''' Initialize or any command runs.
    ''' </summary>
    Private m_Controller As aLocationsController

    ''' <summary>
    ''' CreateNew makes the object builder create a fresh controller when this smart part is built,
    ''' and Browsable(False) keeps it out of the designer's property grid.
    ''' </summary>
    <CreateNew(), Browsable(False)> _
    Public Property aLocationsController() As aLocationsController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aLocationsController)
            m_Controller = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter changes only m_Mode, so m_BaseMethods keeps its own mode until something assigns
    ''' it, as ResumeBindingPostUpdate does.
    ''' </summary>
    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until Initialize runs, so the handlers that use it depend on Initialize having
    ''' been called.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aLocationsDescription
    Private m_CurrentRow As aLocationsDataSet.aLocationsRow

    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aLocations"

    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept so that SaveAndNew can copy the parent's key values into the replacement row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

#End Region


    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub aLocationsFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aLocationsDescription
        ' Sets this control as the error provider's container, which lets the error provider place
        ' its icons beside the controls.
        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, _
                         ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize

        ' ChangeBinding runs first so the helper built below gets the controller's data set
        ' instead of the one the designer created.
        Me.ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        Me.RegisterBindingSources()

        m_Mode = mode
        m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, _
                                            "aLocations", m_Mode, Me.dsaLocationsDataSet1, _
                                            Me.dsaLocationsDataSet1.aLocations.Columns, _
                                            Me.Controls, m_DataGrids, Me.m_AutoNumber)

        m_BaseMethods.FormLoadStyle()

        ' In Update, Delete and Select modes, and for a copy, the record is already loaded, so the
        ' first row is used and at least one row must exist.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() _
          OrElse m_BaseMethods.IsSelect() OrElse (isCopy) Then
            m_CurrentRow = dsaLocationsDataSet1.aLocations(0)
        End If

        If (m_BaseMethods.IsInsert()) AndAlso ((isCopy) = False) Then

            ' AddNew adds a row through the binding source, and the row behind the returned
            ' DataRowView becomes the record being edited.
            m_CurrentRow = CType(bindingSourceaLocations.AddNew(), System.Data.DataRowView).Row

            Dim columnName As String

            ' Each column whose value is copied from the parent keys is made read-only and hidden
            ' along with its label, because the user shouldn't set it.
            For Each columnName In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)

                m_BaseMethods.SetReadOnly(columnName, True)
                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False

            Next

        End If

        Me.SetFocusInFirstField()

    End Sub

    Private Sub SetFocusInFirstField()
        Me.textLocationDescription.Focus()
    End Sub

#Region "Databinding"

    Private Sub RegisterBindingSources()
        ' The Contains check stops a second Initialize from adding the binding source twice under
        ' the same key.
        If Not CType(m_Controller, Microsoft.Practices.CompositeUI.Controller).WorkItem.Items.Contains("aLocations|aLocations") Then
            CType(m_Controller, Microsoft.Practices.CompositeUI.Controller).WorkItem.Items.Add(Me.bindingSourceaLocations, "aLocations|aLocations")
        End If
    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' Both the binding source and the field are pointed at the controller's current data set,
        ' which SaveAndNew depends on after it replaces that data set.
        Me.bindingSourceaLocations.DataSource = m_Controller.DataSet
        Me.dsaLocationsDataSet1 = m_Controller.DataSet
    End Sub

#End Region

#Region "Command Handlers"

    <LocalCommandHandler("Close")> _
    Public Sub [Close](ByVal sender As Object, ByVal e As System.EventArgs)
        ' Close saves nothing; it only closes the form when the current edits are valid.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK

        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            Me.m_Controller.Update(Me)
        End If

    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK

            End If
        End If

    End Sub

    <LocalCommandHandler("SaveAndNew")> _
   Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)

        If InValidState() Then
            If Me.m_Controller.Update(Me) Then

                ' Rather than adding a row, SaveAndNew replaces the whole data set with a new one
                ' holding one empty row, rebinds to it, and copies the parent keys into it again.
                Me.m_Controller.DataSet = New aLocationsDataSet
                DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                Me.ChangeBinding()
                Me.m_CurrentRow = Me.m_Controller.DataSet.aLocations(0)
                DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, m_ForeignKeys)

                Me.SetFocusInFirstField()
            End If

        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
       Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState() Then

            Dim currentRow As DataRow
            ' Every row is marked deleted before Update sends the deletions; in Delete mode
            ' InValidState ignores validation errors.
            For Each currentRow In Me.dsaLocationsDataSet1.aLocations.Rows
                currentRow.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub
#End Region

#Region "Updating records"
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        ' After a successful insert the form switches to Update mode and reapplies its style, so
        ' later saves update the same record instead of inserting it again.
        If Not Me.dsaLocationsDataSet1.aLocations.Rows(0) Is Nothing Then
            If Me.m_BaseMethods.IsInsert() Then
                Me.m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' The result is True only when the work item is active, pending edits commit through
        ' EndEditBindingSource, and the mode is Delete or there are no validation errors. If the
        ' work item isn't active, no Return runs and the function yields the default False.
        If CType(m_Controller, Microsoft.Practices.CompositeUI.Controller).WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaLocations, _
                        CType(m_Controller, Microsoft.Practices.CompositeUI.Controller).WorkItem, _
                        Me) Then

                Return ((m_BaseMethods.IsDelete()) OrElse (Not Me.errorProviderValidator1.HasErrors))

            Else
                Return False
            End If
        End If
    End Function

#End Region

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    <LocalCommandHandler("NewaInventory")> _
    Public Sub NewaInventoryHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' The current row is handed to the controller, which opens a new inventory record for
            ' this location once validation passes.
            m_Controller.NewaInventory(Me.m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewaInventory")> _
    Public Sub ViewaInventoryHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.ViewaInventory(Me.m_CurrentRow)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)

    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)

    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The cast assumes this handler is wired only to UltraNumericEditor controls; selecting
        ' all the text on entry makes typing replace the whole value.
        Dim uNE As UltraNumericEditor = CType(sender, UltraNumericEditor)
        uNE.SelectAll()

    End Sub


End Class

End Namespace
