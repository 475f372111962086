' A composite UI smart part that edits one variation materials record held in a data set owned by
' its injected controller. Initialize must run after the controller is set: it binds to the
' controller's data set, registers the binding source in the work item, builds a GenericFormClass
' helper and picks the current row, either row 0 or a newly added row filled with parent key
' values. The Close, Save, SaveAndClose, SaveAndNew and DeleteInstance commands each check
' InValidState before asking the controller to update. The menu, tooltip and job lookup handlers
' go through the helper or the controller, using m_CurrentRow or the binding source's current
' item.
Imports System
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI.WinForms
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.Utility
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.EventBroker
Imports Deklarit.Practices.CompositeUI.Commands
Imports Microsoft.Practices.ObjectBuilder
Imports System.Collections
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports NetAdvantage.Controllers
Imports Infragistics.Win.UltraWinEditors
Imports ValtatiaGeneric
Imports Deklarit.Practices.CompositeUI.DataBase
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.CommandRouting

Namespace SmartParts
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
    Public Class aVariationMaterialsFormUserControl
        Implements IBusinessComponentUserControl

        Public Sub New()

            MyBase.New()


            ' Initializes the designer
            InitializeComponent()

            ' Localizes the text for the form
            Localize()

            SetSize()
        End Sub

        ''' <summary>
        ''' Localize runs after InitializeComponent because the labels it captions are created
        ''' there.
        ''' </summary>
        Private Sub Localize()
            Me.label1VariationMaterialPO.Text = StringResources.aVariationMaterialsVariationMaterialPODescription
            Me.label1VariationMaterialDate.Text = StringResources.aVariationMaterialsVariationMaterialDateDescription
            Me.label1VariationMaterialDD.Text = StringResources.aVariationMaterialsVariationMaterialDDDescription
            Me.label1VariationMaterialSupplierID.Text = StringResources.aVariationMaterialsVariationMaterialSupplierIDDescription
            Me.label1VariationMaterialPart.Text = StringResources.aVariationMaterialsVariationMaterialPartDescription
            Me.label1VariationMaterialHeatNo.Text = StringResources.aVariationMaterialsVariationMaterialHeatNoDescription
            Me.label1VariationMaterialHeatCert.Text = StringResources.aVariationMaterialsVariationMaterialHeatCertDescription
            Me.label1VariationMaterialQuantity.Text = StringResources.aVariationMaterialsVariationMaterialQuantityDescription
            Me.label1VaiationMaterialAmount.Text = StringResources.aVariationMaterialsVaiationMaterialAmountDescription
            Me.label1VariationMaterialCostEx.Text = StringResources.aVariationMaterialsVariationMaterialCostExDescription
            Me.label1VariationMaterialCostInc.Text = StringResources.aVariationMaterialsVariationMaterialCostIncDescription
            Me.label1JobID.Text = StringResources.aVariationMaterialsJobIDDescription
        End Sub

        Private Sub SetSize()

        End Sub


        ' Framework
        Private m_Controller As aVariationMaterialsController
        ''' <summary>
        ''' The builder creates and injects the controller. Initialize, ChangeBinding and
        ''' RegisterBindingSources all dereference m_Controller, so the injection must happen before
        ''' any of them runs.
        ''' </summary>
        <CreateNew()> _
        <System.ComponentModel.Browsable(False)> _
        Public Property aVariationMaterialsController() As aVariationMaterialsController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As aVariationMaterialsController)
                Me.m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Initialize sets this value and ResumeBindingPostUpdate overwrites it; the Mode property
        ''' reads and writes it directly.
        ''' </summary>
        Dim m_Mode As DeklaritMode
        ''' <summary>
        ''' Nothing is created here: ChangeBinding points this at the controller's data set, so it
        ''' is Nothing until ChangeBinding runs.
        ''' </summary>
        Private dsaVariationMaterialsDataSet1 As aVariationMaterialsDataSet
        Private m_BaseMethods As GenericFormClass

        Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As DeklaritMode)
                m_Mode = Value
            End Set
        End Property

        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

        End Sub

        Private m_FrameworkDescription As String = StringResources.aVariationMaterialsDescription
        Private m_CurrentRow As aVariationMaterialsDataSet.aVariationMaterialsRow
        Private m_DataGrids As New ArrayList
        Private m_FirstLevelName As String = "aVariationMaterials"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept from Initialize so that SaveAndNew can copy the same parent key values into each
        ''' fresh row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

        Private Sub aVariationMaterialsFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.Text = StringResources.aVariationMaterialsDescription
            Me.errorProvider1.ContainerControl = Me
        End Sub

        ''' <summary>
        ''' ChangeBinding has to come first, because the helper is built from this data set field
        ''' and its Columns. Mode must be stored before the helper is created, since the helper
        ''' receives it.
        ''' </summary>
        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ChangeBinding()
            Me.m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            Me.m_Mode = mode
            Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aVariationMaterials", Me.m_Mode, Me.dsaVariationMaterialsDataSet1, Me.dsaVariationMaterialsDataSet1.aVariationMaterials.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
            Me.m_BaseMethods.FormLoadStyle()
            ' Update, delete, select or copy work on row 0, which must already exist in the
            ' controller's table. An empty table makes the indexer throw.
            If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
                Me.m_CurrentRow = Me.dsaVariationMaterialsDataSet1.aVariationMaterials(0)
            End If
            If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' AddNew on the binding source adds a row to the bound table and returns its
                ' DataRowView. The underlying row is cast to the typed row. In copy mode this
                ' branch is skipped and row 0 is kept instead.
                Me.m_CurrentRow = CType(CType(Me.bindingSourceaVariationMaterials.AddNew(), DataRowView).Row, aVariationMaterialsDataSet.aVariationMaterialsRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                    Me.m_BaseMethods.SetReadOnly(columnName, True)
                    Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                    Me.m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            Me.textVariationMaterialPO.Focus()

        End Sub

        Private Sub RegisterBindingSources()

            ' The Contains check keeps a second Initialize from adding the same key again. The
            ' binding source is published under the key "aVariationMaterials|aVariationMaterials".
            If Not ((Me.m_Controller.WorkItem.Items.Contains("aVariationMaterials|aVariationMaterials"))) Then
                Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaVariationMaterials, "aVariationMaterials|aVariationMaterials")
            End If


        End Sub

        ''' <summary>
        ''' SaveAndNew calls this after it replaces the controller's DataSet, so both the binding
        ''' source and the field move to the new data set.
        ''' </summary>
        Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            Me.bindingSourceaVariationMaterials.DataSource = Me.m_Controller.DataSet
            Me.dsaVariationMaterialsDataSet1 = Me.m_Controller.DataSet

        End Sub
        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Close commits no data: it only sets the dialog result when the state checks pass.
            ' Setting DialogResult on a modal parent form closes it.
            If (Me.InValidState()) Then

                Me.ParentForm.DialogResult = DialogResult.OK

            End If

        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Me.InValidState()) Then

                ' The result of Update is ignored, so the form stays open whether or not the save
                ' succeeded.
                Me.m_Controller.Update(Me)

            End If

        End Sub

        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Me.InValidState()) Then

                ' The dialog closes only when Update reports success. After a failed save the user
                ' can correct the record.
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK

                End If
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
            If (Me.InValidState()) Then

                If Me.m_Controller.Update(Me) Then

                    ' After a successful save, a fresh data set with one empty row replaces the
                    ' controller's. The form is rebound to it, and that row becomes current with
                    ' the stored parent keys copied in. Key columns hidden by Initialize stay
                    ' hidden.
                    Me.m_Controller.DataSet = New aVariationMaterialsDataSet
                    DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                    Me.ChangeBinding()

                    Me.m_CurrentRow = Me.m_Controller.DataSet.aVariationMaterials.Item(0)
                    DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                    Me.SetFocusInFirstField()


                End If
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
            If (InValidState()) Then

                Dim r As DataRow
                ' Every row in the table is marked deleted. Update then sends the deletions, and
                ' the dialog closes only if that succeeds.
                For Each r In Me.dsaVariationMaterialsDataSet1.aVariationMaterials.Rows

                    r.Delete()

                Next

                If (Me.m_Controller.Update(Me)) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If

            End If
        End Sub
        ''' <summary>
        ''' After an insert has been saved, the mode switches to Update here and in the helper, and
        ''' the form style is reapplied. Later saves of the same record then run as updates rather
        ''' than second inserts.
        ''' </summary>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Not (Me.dsaVariationMaterialsDataSet1.aVariationMaterials.Rows(0) Is Nothing) Then
                If Me.m_BaseMethods.IsInsert() Then
                    Me.m_Mode = DeklaritMode.Update
                    Me.m_BaseMethods.Mode = Me.m_Mode
                    Me.m_BaseMethods.FormLoadStyle()
                End If


            End If
        End Sub


        ''' <summary>
        ''' Returns True when the command may proceed. That requires an active work item and pending
        ''' edits committed by EndEditBindingSource. It also requires either delete mode or no
        ''' validator errors. Delete skips the validator, so a record with invalid fields can still
        ''' be removed.
        ''' </summary>
        Private Function InValidState() As Boolean
            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(Me.bindingSourceaVariationMaterials, Me.m_Controller.WorkItem, Me) Then
                    If Not (Me.m_BaseMethods.IsDelete) AndAlso Me.errorProviderValidator1.HasErrors Then
                        Return False
                    Else
                        Return True
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

        End Function


        ''' <summary>
        ''' Shows an information box whose caption is the form's description.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Sub

        ''' <summary>
        ''' The context menu, null item and tooltip handlers pass m_CurrentRow to the helper, which
        ''' works out the sender's bound column.
        ''' </summary>
        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)

        End Sub

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)

            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)

        End Sub


        ''' <summary>
        ''' Selecting the whole value on entry lets typing replace it. The sender must be an
        ''' UltraNumericEditor, or the cast throws InvalidCastException.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numericEditor As UltraNumericEditor
            numericEditor = CType(sender, UltraNumericEditor)
            numericEditor.SelectAll()
        End Sub


        ''' <summary>
        ''' The lookup is called with an empty criteria string and a Nothing row. Whatever row it
        ''' returns goes through UpdateValuesaJobsJobID, which ignores Nothing.
        ''' </summary>
        Private Sub CallPromptaJobsJobID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

            Dim r As DataRow = Nothing
            Dim Criteria As String = ""
            Dim result As DataRow = Me.aVariationMaterialsController.SelectaJobsJobID(Criteria, r)
            UpdateValuesaJobsJobID(result)

        End Sub

        ''' <summary>
        ''' The view call receives the current row, so it can use that row's JobID.
        ''' </summary>
        Private Sub CallViewaJobsJobID(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim result As DataRow = Me.m_Controller.ShowaJobsJobID(Me.m_CurrentRow)
            UpdateValuesaJobsJobID(result)
        End Sub

        ''' <summary>
        ''' JobID is written to the row behind the binding source's Current item, not to
        ''' m_CurrentRow. ResetCurrentItem then makes the bound controls redisplay the new value. A
        ''' Nothing result leaves the row unchanged.
        ''' </summary>
        Private Sub UpdateValuesaJobsJobID(ByVal result As DataRow)
            If Not (result Is Nothing) Then

                CType(Me.bindingSourceaVariationMaterials.Current, DataRowView).Row.Item("JobID") = result.Item("JobID")
                Me.bindingSourceaVariationMaterials.ResetCurrentItem()

            End If
        End Sub


    End Class


End Namespace
