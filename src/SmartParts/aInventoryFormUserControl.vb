' Edits one aInventory row held in a dataset supplied by an injected controller. Initialize
' depends on the controller already being set. It binds the form to the controller's DataSet,
' registers the binding source in the work item, builds a GenericFormClass helper over the form's
' controls and picks the current row according to the mode. The Save, SaveAndClose, SaveAndNew,
' DeleteInstance and Close handlers each first check InValidState, then call the controller's
' Update and may set the parent form's DialogResult. The prompt and view handlers for PartID and
' LocationID copy the key of a returned row into the bound row.
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaGeneric
Imports NetAdvantage.Controllers
Namespace SmartParts

    <SmartPart()> _
    Partial Public Class aInventoryFormUserControl
        Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

#Region "BuiltIn code"
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
            Localize()
            SetSize()
        End Sub

        ''' <summary>
        ''' Fills each caption label from StringResources; it runs after InitializeComponent because
        ''' the labels are created there.
        ''' </summary>
        Private Sub Localize()
            Me.label1PartID.Text = StringResources.aInventoryPartIDDescription
            Me.label1InventoryQuantityOnHand.Text = StringResources.aInventoryInventoryQuantityOnHandDescription
            Me.label1InventoryOnOrder.Text = StringResources.aInventoryInventoryOnOrderDescription
            Me.label1InventoryAssigned.Text = StringResources.aInventoryInventoryAssignedDescription
            Me.label1InventoryMinimumLevel.Text = StringResources.aInventoryInventoryMinimumLevelDescription
            Me.label1InventoryMaximumLevel.Text = StringResources.aInventoryInventoryMaximumLevelDescription
            Me.label1LocationID.Text = StringResources.aInventoryLocationIDDescription
            Me.label1InventoryHeatNo.Text = StringResources.aInventoryInventoryHeatNoDescription
            Me.label1InventoryHeatCert.Text = StringResources.aInventoryInventoryHeatCertDescription
            Me.label1InventoryBatchNo.Text = StringResources.aInventoryInventoryBatchNoDescription
        End Sub
        Private Sub SetSize()
        End Sub

        ' Holds a reference to the controller.
        Dim m_Controller As NetAdvantage.Controllers.aInventoryController

        'The dataset.
        Private dsaInventoryDataSet1 As ValtatiaGeneric.aInventoryDataSet


        ' Reference to the BasicFunctions Class
        Private m_BaseMethods As GenericFormClass

        ' Form name
        Private m_FrameworkDescription As String = StringResources.aInventoryDescription
        ''' <summary>
        ''' Row that the Set Null, tooltip and view handlers act on; it is Nothing until Initialize
        ''' runs and is replaced by SaveAndNew.
        ''' </summary>
        Private m_CurrentRow As ValtatiaGeneric.aInventoryDataSet.aInventoryRow


        ' Holds the mode in which the user control should work in.
        Private m_Mode As DeklaritMode
        Private m_DataGrids As New ArrayList



        ' Alias for the root table.
        Private m_FirstLevelName As String = "aInventory"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Parent key values kept from Initialize so that SaveAndNew can copy them into each new
        ''' row again.
        ''' </summary>
        Private m_ForeignKeys As DataRow


        ''' <summary>
        ''' CreateNew makes ObjectBuilder create and inject a new controller when the control is
        ''' built up; Browsable(False) keeps the property out of the designer's property grid.
        ''' </summary>
        <CreateNew() _
        , System.ComponentModel.Browsable(False)> _
        Public Property aInventoryController() As Controllers.aInventoryController
            Get
                Return Me.m_Controller
            End Get
            Set(ByVal Value As Controllers.aInventoryController)
                Me.m_Controller = Value
            End Set
        End Property

        Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
            Get
                Return Me.m_Mode
            End Get
            Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
                Me.m_Mode = Value
            End Set
        End Property
        <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls

        End Sub
        Private Sub aInventoryFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.Text = StringResources.aInventoryDescription

            ' Errors from errorProvider1 are shown against this control's child controls.
            Me.errorProvider1.ContainerControl = Me

        End Sub

        ''' <summary>
        ''' Order matters: ChangeBinding must run first so that dsaInventoryDataSet1 is the
        ''' controller's dataset before GenericFormClass receives it and its aInventory columns.
        ''' </summary>
        Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
            ChangeBinding()
            Me.m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            Me.m_Mode = mode
            Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aInventory", Me.m_Mode, Me.dsaInventoryDataSet1, Me.dsaInventoryDataSet1.aInventory.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
            Me.m_BaseMethods.FormLoadStyle()
            ' In update, delete, select or copy mode the controller's table must already hold the
            ' row at index 0; an empty table throws here.
            If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
                Me.m_CurrentRow = Me.dsaInventoryDataSet1.aInventory(0)
            End If
            If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
                ' AddNew appends a row to the bound table and makes it current; the underlying
                ' typed row becomes m_CurrentRow.
                Me.m_CurrentRow = CType(CType(Me.bindingSourceaInventory.AddNew(), DataRowView).Row, ValtatiaGeneric.aInventoryDataSet.aInventoryRow)
                ' The columns filled from the parent's keys are hidden: the link is not edited here.
                For Each columnName As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                    Me.m_BaseMethods.SetReadOnly(columnName, True)
                    Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                    Me.m_BaseMethods.GetControl(columnName).Visible = False
                Next
            End If
            SetFocusInFirstField()
        End Sub

        Private Sub SetFocusInFirstField()
            Me.textPartID.Focus()

        End Sub
        'Call Register Managed Object. Registers the DataTables if they are not 
        'already registered. Used to ensure the data retrieved by this control can 
        'by used by others
        Private Sub RegisterBindingSources()
            ' The key is checked first because adding an existing key to the work item's Items
            ' would fail, so the first binding source registered under this key stays.
            If Not Me.m_Controller.WorkItem.Items.Contains("aInventory|aInventory") Then
                Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaInventory, "aInventory|aInventory")
            End If

        End Sub
        ''' <summary>
        ''' Must be called whenever the controller's DataSet object is replaced, as SaveAndNew does,
        ''' or the binding source and dsaInventoryDataSet1 would keep pointing at the old dataset.
        ''' </summary>
        Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
            Me.bindingSourceaInventory.DataSource = Me.m_Controller.DataSet
            Me.dsaInventoryDataSet1 = Me.m_Controller.DataSet

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The parent form is closed with OK only when the state check passes; otherwise it
            ' stays open.
            If Me.InValidState = True Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)


            If Me.InValidState = True Then
                ' The result of Update is not checked, so the form stays open whether or not the
                ' save succeeds.
                Me.m_Controller.Update(Me)
            End If


        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)


            If Me.InValidState = True Then
                If Me.m_Controller.Update(Me) = True Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If

        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)


            If Me.InValidState = True Then
                If Me.m_Controller.Update(Me) = True Then
                    ' After a successful save, a new dataset with one empty row replaces the saved
                    ' one, the form is rebound, and row 0 (the empty row) becomes current with the
                    ' parent keys copied in.
                    Me.m_Controller.DataSet = New ValtatiaGeneric.aInventoryDataSet
                    'Add an empty row.
                    Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)

                    Me.ChangeBinding()
                    Me.m_CurrentRow = Me.m_Controller.DataSet.aInventory(0)
                    'Copies the values of the foreign keys to the new row.
                    Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                    Me.SetFocusInFirstField()
                End If
            End If
        End Sub

        <Deklarit.Practices.CompositeUI.LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.InValidState = True Then
                Dim dr As DataRow
                ' Marks the rows of the table for deletion; Update then sends them, and the form
                ' closes only when it returns True.
                For Each dr In Me.dsaInventoryDataSet1.aInventory.Rows
                    dr.Delete()
                Next
                If Me.m_Controller.Update(Me) = True Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub

        'Rebind in case of insertion.
        Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
            ' After an insert is saved, the mode switches to Update so that a later save updates
            ' the stored row instead of inserting it again; FormLoadStyle restyles the controls
            ' for the new mode.
            Dim dr As DataRow = Me.dsaInventoryDataSet1.aInventory.Rows(0)
            If Not dr Is Nothing Then
                If Me.m_BaseMethods.IsInsert Then
                    Me.m_Mode = DeklaritMode.Update
                    Me.m_BaseMethods.Mode = Me.m_Mode
                    Me.m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub

        'Are there any errors in the data?
        Private Function InValidState() As Boolean
            ' True means the data may be saved: the work item is active, pending edits were
            ' committed, and in any mode other than delete the validator reports no errors.
            If (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) Then
                ' Commits pending edits in the binding source; if that fails the result is False
                ' and no command writes data.
                If GenericFormClass.EndEditBindingSource(Me.bindingSourceaInventory, Me.m_Controller.WorkItem, Me) = True Then
                    If Not Me.m_BaseMethods.IsDelete Then

                        ' Verify the DataSet that is bound to grid control. If it have errors, then don't let save the data. 
                        If Me.errorProviderValidator1.HasErrors = True Then
                            Return False
                        End If

                    End If
                    Return True
                Else
                    Return False
                End If
            End If

            ' An inactive work item makes every command handler do nothing.
            Return False
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            ' The message box is titled with the form description.
            MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End Sub

        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Set Null applies to m_CurrentRow, so it needs Initialize to have run.
            Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
        End Sub
        'Switch the "Set Null" visibility of menu item depending on the presence of a 
        'datafield. 
        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
        End Sub

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ' Selecting the whole value on entry lets typing replace it instead of adding to it.
            numericEditor.SelectAll()
        End Sub

        'Whenever the partid is clicked, the prompt screen of partid will be loaded.
        Private Sub CallPromptaPartsPartID(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim datarow As DataRow = Nothing
            Dim strRestriction As String
            ' The prompt is called with an empty restriction and Nothing as the row; a Nothing
            ' result leaves the form unchanged.
            strRestriction = ""
            datarow = aInventoryController.SelectaPartsPartID(strRestriction, datarow)
            UpdateValuesaPartsPartID(datarow)
        End Sub
        'Shows the part of the current row.
        Private Sub CallViewaPartsPartID(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The view is built from m_CurrentRow, and any row it returns is written back into the
            ' form the same way a prompt result is.
            Dim datarow As DataRow = Me.m_Controller.ShowaPartsPartID(Me.m_CurrentRow)
            UpdateValuesaPartsPartID(datarow)
        End Sub
        'Updates the values of the form from the values provided by the partid datarow.
        Private Sub UpdateValuesaPartsPartID(ByVal result As DataRow)
            If Not result Is Nothing Then
                ' Writes into the binding source's current row, which after Initialize is the same
                ' row as m_CurrentRow; ResetCurrentItem refreshes the bound controls because the
                ' row was changed outside the binding.
                CType(Me.bindingSourceaInventory.Current, DataRowView).Row("PartID") = result("PartID")
                Me.bindingSourceaInventory.ResetCurrentItem()
            End If
        End Sub
        'Whenever the locationid is clicked, the prompt screen of locationid will be loaded.
        Private Sub CallPromptaLocationsLocationID(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim datarow As DataRow = Nothing
            Dim strRestriction As String
            strRestriction = ""
            ' Works the same way as the PartID prompt, but selects a location.
            datarow = aInventoryController.SelectaLocationsLocationID(strRestriction, datarow)
            UpdateValuesaLocationsLocationID(datarow)
        End Sub
        'Shows the location of the current row.
        Private Sub CallViewaLocationsLocationID(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim datarow As DataRow = Me.m_Controller.ShowaLocationsLocationID(Me.m_CurrentRow)
            UpdateValuesaLocationsLocationID(datarow)
        End Sub
        'Updates the values of the form from the values provided by the locationid datarow.
        Private Sub UpdateValuesaLocationsLocationID(ByVal result As DataRow)
            If Not result Is Nothing Then
                ' Same pattern as UpdateValuesaPartsPartID, with LocationID as the only column
                ' copied.
                CType(Me.bindingSourceaInventory.Current, DataRowView).Row("LocationID") = result("LocationID")
                Me.bindingSourceaInventory.ResetCurrentItem()
            End If
        End Sub

#End Region
    End Class
End Namespace
