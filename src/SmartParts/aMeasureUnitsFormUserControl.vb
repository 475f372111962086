Imports Infragistics.Win.UltraWinGrid


Imports System.Data.OleDb

Imports DeKlarit.Win.Helper



Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI
Imports Infragistics.Win.UltraWinEditors

Imports Deklarit.Practices.CompositeUI

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class aMeasureUnitsFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Localize()
        SetSize()

    End Sub

    Private Sub Localize()
        Me.label1MeasureUnitDescription.Text = StringResources.aMeasureUnitsMeasureUnitDescriptionDescription
    End Sub
    Private Sub SetSize()
        'Will not be implemented

    End Sub

    'Injects the CV object into the Presenter
    Private m_Controller As NetAdvantage.Controllers.aMeasureUnitsController
    ''' <summary>
    ''' CreateNew makes ObjectBuilder supply a new controller at build-up. Before that the field is
    ''' Nothing.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <CreateNew()> _
    Public Property aMeasureUnitsController() As NetAdvantage.Controllers.aMeasureUnitsController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aMeasureUnitsController)
            Me.m_Controller = Value
        End Set
    End Property

    Private dsaMeasureUnitsDataSet1 As ValtatiaGeneric.aMeasureUnitsDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aMeasureUnitsDescription
    Private m_CurrentRow As ValtatiaGeneric.aMeasureUnitsDataSet.aMeasureUnitsRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aMeasureUnits"
    Private m_AutoNumber As Boolean = True
    Private m_ForeignKeys As DataRow

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls

    End Sub

    Private Sub aMeasureUnitsFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)

        Me.Text = StringResources.aMeasureUnitsDescription

        ' The error provider needs this control as its container to place error icons beside the
        ' bound editors.
        Me.errorProvider1.ContainerControl = Me

    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, _
                               ByVal foreignKeys As DataRow, _
                               ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize

        ' ChangeBinding must run first. It replaces dsaMeasureUnitsDataSet1 with the controller's
        ' dataset, and GenericFormClass below is built from that field. The controller must
        ' already be injected, or this line throws.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()

        Me.m_Mode = mode

        Me.m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aMeasureUnits", m_Mode, Me.dsaMeasureUnitsDataSet1, Me.dsaMeasureUnitsDataSet1.aMeasureUnits.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()

        'If the mode is update or delete or select or isCopy then fill the form fields with the values
        If Me.m_BaseMethods.IsUpdate OrElse Me.m_BaseMethods.IsDelete OrElse Me.m_BaseMethods.IsSelect OrElse isCopy Then
            ' Update, delete, select and copy modes need the controller's dataset to hold at least
            ' one aMeasureUnits row, or indexing row 0 fails.
            Me.m_CurrentRow = Me.dsaMeasureUnitsDataSet1.aMeasureUnits(0)
        End If

        'If the mode is insert then add a new row to the binding source
        If Me.m_BaseMethods.IsInsert AndAlso Not isCopy Then
            ' AddNew goes through the rebound binding source, so the new row is added to the
            ' controller's dataset.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaMeasureUnits.AddNew, DataRowView).Row, ValtatiaGeneric.aMeasureUnitsDataSet.aMeasureUnitsRow)
            'Copy the foreign key values and hide their fields.
            Dim fieldName As String
            ' The returned names are the foreign-key fields that were filled from foreignKeys.
            ' They are made read-only and hidden so the parent link cannot be edited.
            For Each fieldName In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                Me.m_BaseMethods.SetReadOnly(fieldName, True)
                Me.m_BaseMethods.GetLabelControl(fieldName).Visible = False
                Me.m_BaseMethods.GetControl(fieldName).Visible = False
            Next
        End If

        SetFocusInFirstField()

    End Sub

    Private Sub SetFocusInFirstField()
        Me.textMeasureUnitDescription.Focus()
    End Sub

    Private Sub RegisterBindingSources()

        ' Register this binding source on the work item and controller.
        If Not Me.m_Controller.WorkItem.Items.Contains("aMeasureUnits|aMeasureUnits") Then
            ' The key check stops a duplicate add on a second Initialize. Later rebinding swaps
            ' only the DataSource, so the registered item stays valid.
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaMeasureUnits, "aMeasureUnits|aMeasureUnits")
        End If

    End Sub

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourceaMeasureUnits.DataSource = m_Controller.DataSet()
        Me.dsaMeasureUnitsDataSet1 = m_Controller.DataSet()
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)

        'Validates that the dataset is in valid state
        If Me.InValidState Then
            ' Close does not save. It only ends the dialog when the pending edits pass validation.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If

    End Sub 'Close

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)

        'Validates that the dataset is in valid state
        If Me.InValidState Then
            m_Controller.Update(Me)

        End If
    End Sub 'Save


    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

        'Validates that the dataset is in valid state
        If Me.InValidState Then
            ' The dialog closes only when the update reports success, so a failed save leaves the
            ' form open with its edits.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub 'SaveAndClose

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

        'Validates that the dataset is in valid state
        If Me.InValidState Then
            'Saves the record
            If m_Controller.Update(Me) Then
                'Clears the dataset and binds the form to a new blank row
                m_Controller.DataSet = New ValtatiaGeneric.aMeasureUnitsDataSet
                ' The row must be added before row 0 is read, and the form must be rebound to the
                ' new dataset. Otherwise the form would stay on the saved record.
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                Me.ChangeBinding()
                Me.m_CurrentRow = m_Controller.DataSet.aMeasureUnits(0)
                ' The foreign keys kept from Initialize are copied onto each new blank row, so
                ' rows made by repeated SaveAndNew keep the same parent link.
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                'Sets the focus in the first field of the form
                SetFocusInFirstField()
            End If

        End If
    End Sub 'SaveAndNew

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

        'Validates that the dataset is in valid state
        If Me.InValidState Then
            'Deletes all the row(s)
            Dim oRow As DataRow
            For Each oRow In Me.dsaMeasureUnitsDataSet1.aMeasureUnits.Rows
                ' Rows are only marked as deleted here. The controller's Update sends the
                ' deletions.
                oRow.Delete()
            Next
            'Saves the changes
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If

        End If
    End Sub 'Delete


    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        If Not Me.dsaMeasureUnitsDataSet1.aMeasureUnits.Rows(0) Is Nothing Then
            If Me.m_BaseMethods.IsInsert Then
                ' After a successful insert the form switches to Update, so the next save updates
                ' this row instead of inserting it again.
                m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If

    End Sub

    Private Function InValidState() As Boolean

        ' Whenever the work item is not active this returns False, and every command handler then
        ' does nothing.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            'Re-render the textbox binded to MandatoryField and EndEdit the bindingsource
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaMeasureUnits, Me.m_Controller.WorkItem, Me) Then
                'Check that there are no Null value in Controls with MandatoryField set to True or some another error
                Return Not ((Not Me.m_BaseMethods.IsDelete() AndAlso Me.errorProviderValidator1.HasErrors))
            Else
                Return False
            End If
        End If
        Return False

    End Function

    Private Sub ShowMessage(ByVal msg As String)

        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub 'ShowMessage

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("NewaParts")> _
    Public Sub NewaPartsHandler(ByVal sender As Object, ByVal e As EventArgs)

        'Validates that the dataset is in valid state
        If Me.InValidState Then
            ' Validation first runs EndEdit, so the current row passed on holds the committed
            ' values.
            Me.m_Controller.NewaParts(Me.m_CurrentRow)
        End If

    End Sub 'NewaParts

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ViewaParts")> _
    Public Sub ViewaPartsHandler(ByVal sender As Object, ByVal e As EventArgs)

        'Validates that the dataset is in valid state
        If Me.InValidState Then
            Me.m_Controller.ViewaParts(Me.m_CurrentRow)
        End If

    End Sub 'ViewaParts

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)

    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)

    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)

        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)

    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim numericEditor1 As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numericEditor1.SelectAll()

    End Sub
End Class
End Namespace
