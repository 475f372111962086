' A Windows Forms user control that edits one suburb record bound to the controller's data set,
' with command handlers for closing, saving, deleting and opening related addresses. The
' controller must be set before Initialize runs. Initialize rebinds to the controller's data set,
' registers the binding source in the work item, builds the GenericFormClass helper for the
' current mode, and then picks or creates the row being edited. Every command handler first calls
' InValidState, which ends pending edits and checks the validator. The handlers then pass this
' control to the controller's Update. m_CurrentRow and m_BaseMethods are shared by the handlers
' and the menu, tooltip and null-item helpers, so those stay unset until Initialize has run.
#Region " Imports "
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Resources
Imports Deklarit.Win.Validator
Imports Deklarit.Win
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.WinForms
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.SmartParts

Imports SteelManufacturingSystemBusinessFramework
Imports ValtatiaGeneric
Imports NetAdvantage.Controllers

#End Region

Namespace SmartParts
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Partial Public Class xSuburbsFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements IBusinessComponentUserControl

        ''' <summary>
        ''' Set through the xSuburbsController property. ChangeBinding reads its DataSet, so it must
        ''' be assigned before Initialize or any command runs.
        ''' </summary>
        Private m_Controller As xSuburbsController
        ''' <summary>
        ''' ChangeBinding reassigns this to the controller's data set, so it always names the set
        ''' the binding source shows.
        ''' </summary>
        Private dsxSuburbsDataSet1 As xSuburbsDataSet
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.xSuburbsDescription
        ''' <summary>
        ''' The edited row: row 0 of the table for update, delete, select or copy, or a row newly
        ''' added through the binding source for a plain insert.
        ''' </summary>
        Private m_CurrentRow As xSuburbsDataSet.xSuburbsRow
        Private m_Mode As DeklaritMode
        Private m_DataGrids As New ArrayList
        Private m_FirstLevelName As String = "xSuburbs"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept from Initialize so SaveAndNew can copy the same foreign-key values into each fresh
        ''' row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

#Region " Constructor "
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            Localize()
            SetSize()

        End Sub
#End Region

#Region " Localize "
        Private Sub Localize()
            Me.label1SuburbName.Text = StringResources.xSuburbsSuburbNameDescription
        End Sub
#End Region

#Region " SetSize "
        Private Sub SetSize()
        End Sub
#End Region

#Region " Properties "
        ''' <summary>
        ''' Get/set the controller
        ''' </summary>
        ''' <value>The controller.</value>
        <System.ComponentModel.Browsable(False), Microsoft.Practices.ObjectBuilder.CreateNew()> _
        Public Property xSuburbsController() As xSuburbsController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As xSuburbsController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Get/set the Mode of the form
        ''' </summary>
        ''' <value>The mode.</value>
        Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As DeklaritMode)
                m_Mode = Value
            End Set
        End Property
#End Region

        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

        End Sub

        Private Sub xSuburbsFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The caption and the error provider's container are set here, so validation icons
            ' attach to controls inside this control.
            Me.Text = StringResources.xSuburbsDescription
            Me.errorProvider1.ContainerControl = Me
        End Sub

        ''' <summary>
        ''' Order matters: ChangeBinding must come first, because RegisterBindingSources and the
        ''' GenericFormClass constructor both use the data set it installs.
        ''' </summary>
        Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ChangeBinding()
            m_ForeignKeys = foreignKeys
            RegisterBindingSources()

            m_Mode = mode

            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xSuburbs", m_Mode, Me.dsxSuburbsDataSet1, Me.dsxSuburbsDataSet1.xSuburbs.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
            m_BaseMethods.FormLoadStyle()

            ' Existing or copied data is already in the data set, so row 0 is taken. For example,
            ' Update mode, or Insert with isCopy True, both use row 0, and this needs at least one
            ' xSuburbs row.
            If m_BaseMethods.IsUpdate OrElse m_BaseMethods.IsDelete OrElse m_BaseMethods.IsSelect OrElse isCopy Then
                m_CurrentRow = Me.dsxSuburbsDataSet1.xSuburbs(0)
            End If

            ' For a plain insert, a new row is added through the binding source, so the bound
            ' controls show it at once.
            If m_BaseMethods.IsInsert AndAlso (Not isCopy) Then
                m_CurrentRow = CType(CType(Me.bindingSourcexSuburbs.AddNew, DataRowView).Row, xSuburbsDataSet.xSuburbsRow)
                ' Each field name returned by CopyForeignKeyValues is filled from the parent row.
                ' That field is made read-only and its label and editor are hidden, so the user
                ' cannot alter the parent link.
                For Each field As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(field, True)
                    m_BaseMethods.GetLabelControl(field).Visible = False
                    m_BaseMethods.GetControl(field).Visible = False
                Next
            End If

            Me.SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()

            'Set focus to the first-level entity field

            Me.textSuburbName.Focus()

        End Sub

        Private Sub RegisterBindingSources()
            ' The check on the key "xSuburbs|xSuburbs" stops a repeated Initialize from adding the
            ' same item twice.
            If Not Me.m_Controller.WorkItem.Items.Contains("xSuburbs|xSuburbs") Then
                Me.m_Controller.WorkItem.Items.Add(Me.bindingSourcexSuburbs, "xSuburbs|xSuburbs")
            End If
        End Sub

        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            ' The binding source and the field must point at the same data set, or edits would not
            ' reach what InValidState and Delete read.
            Me.bindingSourcexSuburbs.DataSource = Me.m_Controller.DataSet
            Me.dsxSuburbsDataSet1 = Me.m_Controller.DataSet
        End Sub

        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

            If Not Me.InValidState Then
                Exit Sub
            End If

            ' Closes with OK without calling Update, so only validated, unsaved edits remain in
            ' the data set.
            Me.ParentForm.DialogResult = DialogResult.OK
        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.InValidState Then
                Exit Sub
            End If

            Me.m_Controller.Update(Me)
        End Sub

        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

            If Not Me.InValidState Then
                Exit Sub
            End If

            ' The dialog closes only when Update returns True; on failure the form stays open with
            ' the user's data.
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

            If Not Me.InValidState() Then
                Exit Sub
            End If

            If Me.m_Controller.Update(Me) Then
                ' After a successful save, a new data set with one empty row replaces the old one.
                ' It is rebound and given the parent's foreign keys, and the form is restyled for
                ' Insert mode.
                Me.m_Controller.DataSet = New xSuburbsDataSet
                DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                Me.ChangeBinding()
                m_CurrentRow = Me.m_Controller.DataSet.xSuburbs(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                Me.m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = Me.m_Mode
                m_BaseMethods.FormLoadStyle()
                Me.SetFocusInFirstField()
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

            If Me.InValidState() Then
                ' Every row in the table is marked deleted before Update sends the deletions. The
                ' dialog closes only if Update succeeds.
                For Each row As DataRow In Me.dsxSuburbsDataSet1.xSuburbs.Rows
                    row.Delete()
                Next
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If

        End Sub

        ''' <summary>
        ''' Runs after an update: an inserted record now exists, so an Insert-mode form switches to
        ''' Update and reapplies its styling.
        ''' </summary>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Me.dsxSuburbsDataSet1.xSuburbs.Rows(0) IsNot Nothing Then
                If m_BaseMethods.IsInsert Then
                    Me.m_Mode = DeklaritMode.Update
                    m_BaseMethods.Mode = Me.m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns True only when the work item is Active and EndEditBindingSource succeeds. Delete
        ''' mode then ignores validator errors. For example, in Insert mode with an error on the
        ''' suburb name, the result is False and the calling handler exits.
        ''' </summary>
        Private Function InValidState() As Boolean
            Dim res As Boolean = False

            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

                If GenericFormClass.EndEditBindingSource(Me.bindingSourcexSuburbs, Me.m_Controller.WorkItem, Me) Then
                    Return (m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors)
                End If

            End If

            Return res
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        <LocalCommandHandler("NewxAddresses")> _
        Public Sub NewxAddressesHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.InValidState Then
                Exit Sub
            End If

            ' The current suburb row is handed to the controller for the new-address command.
            Me.m_Controller.NewxAddresses(Me.m_CurrentRow)
        End Sub

        <LocalCommandHandler("ViewxAddresses")> _
        Public Sub ViewxAddressesHandler(ByVal sender As Object, ByVal e As EventArgs)
            If Not Me.InValidState Then
                Exit Sub
            End If

            ' The current suburb row is handed to the controller for the view-addresses command.
            Me.m_Controller.ViewxAddresses(Me.m_CurrentRow)
        End Sub

#Region " SetNullItem_Click "
        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Sets the sender's field to null on m_CurrentRow through the helper.
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub
#End Region

#Region " contextMenu1_Popup Event "
        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The helper builds the context menu for the current row.
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub
#End Region

#Region " mouseEnter Event "
        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The helper fills the tooltip for the hovered control from the current row.
            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub
#End Region

#Region " Numeric Editor Enter "
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim finalEdit As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ' Selecting all the text on entry lets typing replace the whole number instead of
            ' inserting into it.
            finalEdit.SelectAll()
        End Sub
#End Region

    End Class
End Namespace
