' A Windows Forms smart part that edits one aReceivedOrder row, bound through
' bindingSourceaReceivedOrder to the controller's dataset. Initialize must run after the
' controller is injected. It first calls ChangeBinding to point the binding source and the local
' dataset at the controller's DataSet, then registers the binding source in the work item and
' builds a GenericFormClass over the dataset and controls. It then either takes the table's first
' row or adds a new row filled with the parent keys. The Close, Save, SaveAndClose, SaveAndNew and
' DeleteInstance handlers all act only when InValidState returns True, and all but Close then call
' the controller's Update. The order-ID prompt and view handlers write the chosen OrderID into the
' current bound row.
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies

Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports GenericCode

Namespace SmartParts

<SmartPart()> _
Partial Public Class aReceivedOrderFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

#Region "private fields..."

    ''' <summary>
    ''' Filled through the CreateNew property; Initialize, ChangeBinding, RegisterBindingSources and
    ''' every command handler dereference it, so it must be set before Initialize runs.
    ''' </summary>
    Private m_Controller As aReceivedOrderController
    Private dsaReceivedOrderDataSet1 As ValtatiaGeneric.aReceivedOrderDataSet

    Private m_BaseMethods As GenericFormClass

    Private m_FrameworkDescription As String = StringResources.aReceivedOrderDescription
    ''' <summary>
    ''' The row being edited; it is set in Initialize and SaveAndNew and handed to the context menu,
    ''' tooltip, null-item and view-order helpers.
    ''' </summary>
    Private m_CurrentRow As aReceivedOrderDataSet.aReceivedOrderRow
    Private m_Mode As DeklaritMode

    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aReceivedOrder"
    Private m_AutoNumber As Boolean = True


    ''' <summary>
    ''' Kept from Initialize so that SaveAndNew can copy the same parent key values into each fresh
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

#End Region

    Sub New()
        Me.InitializeComponent()
        Localize()
        SetSize()
    End Sub

    Private Sub Localize()
        Me.label1OrderID.Text = StringResources.aReceivedOrderOrderIDDescription
        Me.label1ReceivedOrderQuantity.Text = StringResources.aReceivedOrderReceivedOrderQuantityDescription
        Me.label1ReceiveOrderDate.Text = StringResources.aReceivedOrderReceiveOrderDateDescription
        Me.label1ReceivedOrderBackOrder.Text = StringResources.aReceivedOrderReceivedOrderBackOrderDescription
        Me.label1ReceivedOrderETADate.Text = StringResources.aReceivedOrderReceivedOrderETADateDescription
    End Sub

    Private Sub SetSize()
    End Sub

#Region "Properties..."

    <CreateNew(), Browsable(False)> _
    Public Property aReceivedOrderController() As aReceivedOrderController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aReceivedOrderController)
            m_Controller = Value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property
#End Region

    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub

    Private Sub aReceivedOrderFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aReceivedOrderDescription
        ' Setting the container lets the error provider place its icons beside this control's
        ' child editors.
        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' ChangeBinding has to come before the GenericFormClass is built, because that constructor
        ' receives dsaReceivedOrderDataSet1 and its columns, which ChangeBinding reassigns.
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aReceivedOrder", Me.m_Mode, Me.dsaReceivedOrderDataSet1, Me.dsaReceivedOrderDataSet1.aReceivedOrder.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            ' The record is read from index 0, so in these modes the controller's table must
            ' already hold at least one row.
            Me.m_CurrentRow = Me.dsaReceivedOrderDataSet1.aReceivedOrder(0)
        End If
        ' An insert made as a copy skips this branch and edits the copied first row instead of
        ' adding one.
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew appends a row to the bound table and returns its DataRowView; the typed row
            ' beneath it becomes the current row.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaReceivedOrder.AddNew(), DataRowView).Row, aReceivedOrderDataSet.aReceivedOrderRow)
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
        textOrderID.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' Checking the key first means that a repeated Initialize against the same work item adds
        ' no second entry.
        If Not Me.m_Controller.WorkItem.Items.Contains("aReceivedOrder|aReceivedOrder") Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaReceivedOrder, "aReceivedOrder|aReceivedOrder")
        End If
    End Sub

#Region "Command handler methods..."

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' The binding source and the local field both switch to the controller's current dataset;
        ' SaveAndNew relies on this after it swaps the dataset.
        Me.bindingSourceaReceivedOrder.DataSource = Me.m_Controller.DataSet
        Me.dsaReceivedOrderDataSet1 = Me.m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        ' Save leaves the dialog open whether or not Update succeeds.
        If InValidState() Then
            m_controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            If m_controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_controller.Update(Me) Then
                ' After a successful save, a new dataset holding one empty row replaces the old
                ' one, is rebound, gets the stored parent keys and is shown in Insert style.
                m_Controller.DataSet = New aReceivedOrderDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                Me.ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aReceivedOrder(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
                SetFocusInFirstField()
            End If
        End If
    End Sub


    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            Dim row As DataRow
            ' Every row in the table is marked deleted, so that the following Update sends the
            ' removals.
            For Each row In dsaReceivedOrderDataSet1.aReceivedOrder.Rows
                row.Delete()
            Next row
            If m_controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        If Me.dsaReceivedOrderDataSet1.aReceivedOrder.Rows(0) IsNot Nothing Then
            ' The mode switches to Update only when the base methods report an insert.
            If m_BaseMethods.IsInsert Then
                ' Once an inserted row has been saved, the form treats it as an existing record
                ' and restyles for Update.
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

#End Region

#Region "Private methods..."
    Private Function InValidState() As Boolean
        ' The method returns False when the work item is not active or when ending the edit fails,
        ' so no command runs in those cases.
        If m_controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource( _
                        Me.bindingSourceaReceivedOrder, _
                        Me.m_Controller.WorkItem, _
                        Me) Then
                ' In delete mode validator errors are ignored and the result is True; in any other
                ' mode it is True only when errorProviderValidator1 reports no errors.
                Return Not (Not m_BaseMethods.IsDelete AndAlso Me.errorProviderValidator1.HasErrors)
            Else
                Return False
            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

#End Region

    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The three handlers from here on delegate to GenericFormClass and pass the current row,
        ' so they need Initialize to have run first.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub


    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub


    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Selecting all the text on entry lets typing replace the whole number at once.
        Dim editor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        editor.SelectAll()
    End Sub

    Private Sub CallPromptaOrdersOrderID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        Dim KeyP As String
        Dim parentP As DataRow = Nothing
        ' The prompt gets an empty key and no parent row; a Nothing result leaves the bound row
        ' unchanged.
        KeyP = ""
        Dim result As DataRow = aReceivedOrderController.SelectaOrdersOrderID(KeyP, parentP)
        Me.UpdateValuesaOrdersOrderID(result)
    End Sub

    Private Sub CallViewaOrdersOrderID(ByVal sender As Object, ByVal e As EventArgs)
        Dim result As DataRow = m_Controller.ShowaOrdersOrderID(m_CurrentRow)
        Me.UpdateValuesaOrdersOrderID(result)
    End Sub

    Private Sub UpdateValuesaOrdersOrderID(ByVal result As DataRow)
        If result IsNot Nothing Then
            ' The value is written through the binding source's current row view, and
            ' ResetCurrentItem makes the bound controls show the new OrderID.
            CType(bindingSourceaReceivedOrder.Current, DataRowView).Row("OrderID") = result("OrderID")
            bindingSourceaReceivedOrder.ResetCurrentItem()
        End If
    End Sub

End Class
End Namespace
