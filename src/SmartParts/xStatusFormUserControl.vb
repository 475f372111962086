' Edit form for a single xStatus record, hosted as a smart part. Initialize binds the form to the
' controller's dataset and registers the binding source in the controller's work item. It then
' builds a GenericFormClass helper for the current mode and either picks the existing row or adds
' a new one. Every command handler first passes InValidState, then calls the controller's Update
' or a related controller method. ResumeBindingPostUpdate moves an inserted record into update
' mode. The controller must be set before Initialize runs, because ChangeBinding and
' RegisterBindingSources both read it.
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports DeKlarit.Resources
Imports NetAdvantage.Controllers
Imports ValtatiaGeneric
Imports Deklarit.Win

Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Public Class xStatusFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Localize must follow InitializeComponent, because the label it sets only exists after that
    ''' call.
    ''' </summary>
    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call

        ' Localization
        Localize()
        SetSize()
    End Sub

    Private Sub Localize()
        label1StatusName.Text = StringResources.xStatusStatusNameDescription
    End Sub

    Private Sub SetSize()
    End Sub
#End Region

#Region "Variables"
    Private m_Controller As NetAdvantage.Controllers.xStatusController
    Private dsxStatusDataSet1 As ValtatiaGeneric.xStatusDataSet
    Private m_BaseMethods As GenericFormClass
    ''' <summary>
    ''' Used as the caption of message boxes and passed to the helper class.
    ''' </summary>
    Private m_FrameworkDescription As String = StringResources.xStatusDescription
    ''' <summary>
    ''' Row the form is editing; it stays Nothing until Initialize runs, and it is handed to the
    ''' jobs commands and the context-menu and tooltip helpers.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.xStatusDataSet.xStatusRow
    Private m_Mode As DeklaritMode

    ''' <summary>
    ''' Passed empty to GenericFormClass; nothing in this class adds grids to it.
    ''' </summary>
    Private m_DataGrids As New System.Collections.ArrayList

    ' First level is first level related to form fields, perhaps the  first tab 
    Private m_FirstLevelName As String = "xStatus"
    Private m_AutoNumber As Boolean = True

    ' Foreign keys when the form is linked with parent dataset
    Private m_ForeignKeys As DataRow

#End Region

#Region "Properties"
    <Microsoft.Practices.ObjectBuilder.CreateNew()> _
    <Browsable(False)> _
    Public Property xStatusController() As NetAdvantage.Controllers.xStatusController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xStatusController)
            m_Controller = Value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            m_Mode = Value
        End Set
    End Property

#End Region

#Region "Event Handlers"

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
        ' Code in smart part Designer 

    End Sub


    ''' <summary>
    ''' Makes this control the error provider's container, so validation icons are placed on its
    ''' fields.
    ''' </summary>
    Private Sub xStatusFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.xStatusDescription

        errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' ChangeBinding runs first so that dsxStatusDataSet1 is set before the helper is built from
    ''' its xStatus columns.
    ''' </summary>
    Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As System.Data.DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize

        ChangeBinding()

        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode

        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xStatus", m_Mode, dsxStatusDataSet1, dsxStatusDataSet1.xStatus.Columns, Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()

        ' Current row

        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            ' In these modes, and when copying, the record is expected to be loaded already as row
            ' 0 of the xStatus table.
            m_CurrentRow = dsxStatusDataSet1.xStatus(0)
        End If

        If m_BaseMethods.IsInsert() AndAlso (Not isCopy) Then

            ' AddNew appends a blank row to the bound xStatus table, and that row becomes the
            ' current one.
            m_CurrentRow = CType(bindingSourcexStatus.AddNew(), DataRowView).Row

            ' hide the controls of the foreign key columns filled from the parent row
            For Each subForeign As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(subForeign, True)
                m_BaseMethods.GetLabelControl(subForeign).Visible = False
                m_BaseMethods.GetControl(subForeign).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        textStatusName.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The check keeps the binding source from being added twice under the same key if
        ' Initialize runs again on the same work item.
        If Not m_Controller.WorkItem.Items.Contains("xStatus|xStatus") Then
            m_Controller.WorkItem.Items.Add(bindingSourcexStatus, "xStatus|xStatus")
        End If
    End Sub

    ''' <summary>
    ''' Re-points the binding source and the local dataset field at the controller's current
    ''' dataset; SaveAndNew calls it again after replacing that dataset.
    ''' </summary>
    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        bindingSourcexStatus.DataSource = m_Controller.DataSet
        dsxStatusDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then

            ' Closes with OK without calling Update, so unsaved edits are not sent.
            Me.ParentForm.DialogResult = DialogResult.OK

        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' The form closes only when Update reports success; on failure it stays open with the
            ' data intact.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then

                ' Data set preparation
                m_Controller.DataSet = New ValtatiaGeneric.xStatusDataSet()
                ' A fresh dataset holding one empty row replaces the saved one, so the next record
                ' starts blank. Its parent keys are then copied in and the mode is reset to
                ' Insert.
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)

                ChangeBinding()


                ' Current row
                m_CurrentRow = m_Controller.DataSet.xStatus(0)

                ' copy the foreign key values into the new row
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()

                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim rowxStatus As DataRow

        If InValidState() Then
            ' Every row in the table is marked deleted, and Update then sends those deletions. The
            ' form closes only if Update succeeds.
            For Each rowxStatus In dsxStatusDataSet1.xStatus.Rows
                rowxStatus.Delete()
            Next
            If m_Controller.Update(Me) Then

                Me.ParentForm.DialogResult = DialogResult.OK

            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' After a new record has been saved, the mode changes to Update, so the form treats that
        ' record as existing from then on.
        If Not dsxStatusDataSet1.xStatus.Rows(0) Is Nothing Then
            If m_BaseMethods.IsInsert() Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' Returns True only while the work item is Active and pending edits on the binding source
        ' could be ended. In delete mode, validator errors are then ignored; in any other mode
        ' there must be none.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active AndAlso (GenericFormClass.EndEditBindingSource(Me.bindingSourcexStatus, m_Controller.WorkItem, Me)) Then
            Return (m_BaseMethods.IsDelete OrElse Not errorProviderValidator1.HasErrors)
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub



    <LocalCommandHandler("NewaJobs")> _
    Public Sub NewaJobsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            ' Both jobs commands pass the current xStatus row to the controller as the context for
            ' the related records.
            m_Controller.NewaJobs(m_CurrentRow)
        End If
    End Sub
    <LocalCommandHandler("ViewaJobs")> _
    Public Sub ViewaJobsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.InValidState Then
            m_Controller.ViewaJobs(m_CurrentRow)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Selecting the whole value on entry means typing replaces the number instead of inserting
        ' into it.
        Dim numberEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numberEditor.SelectAll()
    End Sub


#End Region

End Class
End Namespace
