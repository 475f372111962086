' A Windows Forms smart part that edits one aNDTRequest row held in the dataset its controller
' owns. Initialize needs the controller set first: it rebinds to the controller's dataset,
' registers the binding source on the work item, builds a GenericFormClass helper over the columns
' and child controls, and picks the current row. That row is the first existing one for update,
' delete, select or copy, or a freshly added one with the parent's key values for insert. Command
' handlers check InValidState and then hand persistence to the controller's Update. After a
' successful insert, ResumeBindingPostUpdate moves the form into update mode.
Option Strict On
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports NetAdvantage.Controllers


Namespace SmartParts
<SmartPart()> _
Partial Public Class aNDTRequestFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

    ''' <summary>
    ''' Reassigned in ChangeBinding, so it follows m_Controller.DataSet even after SaveAndNew swaps
    ''' in a new dataset.
    ''' </summary>
    Private dsaNDTRequestDataSet1 As ValtatiaGeneric.aNDTRequestDataSet
    ''' <summary>
    ''' Created in Initialize; until then it is Nothing, so every handler that uses it depends on
    ''' Initialize having run.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
#Region "Variable & constant declarations"

    '--- member variables

    Private m_FrameworkDescription As String = StringResources.aNDTRequestDescription
    ''' <summary>
    ''' The row being edited; the context menu, tooltip, null-item and weld view handlers all read
    ''' it.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aNDTRequestDataSet.aNDTRequestRow
    ''' <summary>
    ''' Kept equal to m_BaseMethods.Mode; each mode change sets both.
    ''' </summary>
    Private m_Mode As DeklaritMode

    ''' <summary>
    ''' Grid list handed to GenericFormClass along with the form's controls.
    ''' </summary>
    Private m_DataGrids As New ArrayList

    Private m_FirstLevelName As String = "aNDTRequest"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can copy the parent's key values into each fresh row.
    ''' </summary>
    Private m_ForeignKeys As DataRow
#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Builds the designer controls before Localize, which writes into those controls' labels.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        Localize()
        SetSize()

    End Sub

    ''' <summary>
    ''' Each field caption comes from StringResources, so the labels follow the resource culture,
    ''' not designer text.
    ''' </summary>
    Private Sub Localize()

        label1NDTRequestIsComplete.Text = StringResources.aNDTRequestNDTRequestIsCompleteDescription

        label1NDTRequestDate.Text = StringResources.aNDTRequestNDTRequestDateDescription

        label1WeldID.Text = StringResources.aNDTRequestWeldIDDescription

        label1NDTRequestIsCancelled.Text = StringResources.aNDTRequestNDTRequestIsCancelledDescription

        label1NDTRequestComment.Text = StringResources.aNDTRequestNDTRequestCommentDescription

        label1NDTRequestWeldNo.Text = StringResources.aNDTRequestNDTRequestWeldNoDescription

        label1NDTRequestSpoolNo.Text = StringResources.aNDTRequestNDTRequestSpoolNoDescription

        label1NDTRequestDrawing.Text = StringResources.aNDTRequestNDTRequestDrawingDescription

        label1NDTRequestOD.Text = StringResources.aNDTRequestNDTRequestODDescription

        label1NDTRequestWT.Text = StringResources.aNDTRequestNDTRequestWTDescription

        label1NDTRequestMaterial.Text = StringResources.aNDTRequestNDTRequestMaterialDescription

        label1NDTRequestWPS.Text = StringResources.aNDTRequestNDTRequestWPSDescription

        label1NDTRequestWelderCode.Text = StringResources.aNDTRequestNDTRequestWelderCodeDescription

        label1NDTRequestWeldPass.Text = StringResources.aNDTRequestNDTRequestWeldPassDescription

        label1NDTRequestNDTType.Text = StringResources.aNDTRequestNDTRequestNDTTypeDescription

        label1NDTRequestJobID.Text = StringResources.aNDTRequestNDTRequestJobIDDescription

        label1NDTRequestLocation.Text = StringResources.aNDTRequestNDTRequestLocationDescription

        label1NDTRequestVisual.Text = StringResources.aNDTRequestNDTRequestVisualDescription

        label1NDTRequestProductionTest.Text = StringResources.aNDTRequestNDTRequestProductionTestDescription

        label1NDTRequestCode.Text = StringResources.aNDTRequestNDTRequestCodeDescription

        label1NDTRequestType.Text = StringResources.aNDTRequestNDTRequestTypeDescription

    End Sub

    Private Sub SetSize()

    End Sub

    ' --- Controllers

    <CreateNew()> _
    <Browsable(False)> _
    Public Property aNDTRequestController() As aNDTRequestController
        Get
            ' Injected by the object builder, which creates a new controller for this control
            ' because of CreateNew.
            Return m_Controller
        End Get
        Set(ByVal value As aNDTRequestController)
            m_Controller = value
        End Set
    End Property

    Private m_Controller As NetAdvantage.Controllers.aNDTRequestController

    ' --- Deklarit Mode

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode

        Get
            Return m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            m_Mode = value
        End Set

    End Property

    ''' <summary>
    ''' Called by the object builder once the control is built up; nothing is registered because the
    ''' form has no nested user controls.
    ''' </summary>
    <OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

        ' Register nested UserControls

    End Sub
    ' -- action is invoked after the form is loaded

    Private Sub aNDTRequestFormUserControl_Load(ByVal sender As Object, _
    ByVal e As EventArgs)
        Me.Text = StringResources.aNDTRequestDescription
        ' Binding the error provider to this control lets it show errors on the child controls.
        errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' Must come first: the binding source and dsaNDTRequestDataSet1 have to point at the
        ' controller's dataset before the helper is built and before rows are read.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aNDTRequest", m_Mode, dsaNDTRequestDataSet1, dsaNDTRequestDataSet1.aNDTRequest.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' In these modes, and for a copy, the dataset is expected to already hold the record at
        ' index 0.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsaNDTRequestDataSet1.aNDTRequest(0)
        End If
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew creates the row inside the controller's dataset through the binding source;
            ' the DataRowView's Row is cast to the typed row.
            m_CurrentRow = CType(CType(bindingSourceaNDTRequest.AddNew(), DataRowView).Row, ValtatiaGeneric.aNDTRequestDataSet.aNDTRequestRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(columnName, True)
                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        ' Called again by SaveAndNew so each new record starts at the same field.
        SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.checkNDTRequestIsComplete.Focus()
    End Sub

    ' --- Register objects on the WorkItem

    Private bindingSourceaNDTRequest As BindingSource

    Private Sub RegisterBindingSources()
        ' The key check stops the binding source from being added twice when Initialize runs again
        ' on the same work item; the first registration stays.
        If Not m_Controller.WorkItem.Items.Contains("aNDTRequest|aNDTRequest") Then
            m_Controller.WorkItem.Items.Add(bindingSourceaNDTRequest, "aNDTRequest|aNDTRequest")
        End If

    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding

        ' Also called by SaveAndNew after the controller gets a new dataset, so both references
        ' move to it.
        bindingSourceaNDTRequest.DataSource = m_Controller.DataSet
        dsaNDTRequestDataSet1 = m_Controller.DataSet

    End Sub

#End Region

#Region "Action Methods"

    <LocalCommandHandler("Close")> _
      Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close makes no update; it only returns OK when pending edits commit and validation
        ' passes.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
     Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' The form stays open whatever Update returns.
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' OK is set only when Update reports success; on failure the form stays open with the
            ' edits.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_Controller.Update(Me) Then
                ' After a successful save the form starts again on a new dataset. It adds an empty
                ' row, rebinds, takes row 0, copies the parent keys, and switches to insert mode
                ' so the helper restyles the controls.
                m_Controller.DataSet = New ValtatiaGeneric.aNDTRequestDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aNDTRequest(0)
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
            ' Every row is marked deleted, and Update then sends the deletions. InValidState skips
            ' the validator check in delete mode, so a record with field errors can still be
            ' deleted.
            For Each row As DataRow In dsaNDTRequestDataSet1.aNDTRequest.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        Dim row As DataRow = dsaNDTRequestDataSet1.aNDTRequest.Rows(0)
        If row Is Nothing Then
            Exit Sub
        End If
        ' After the first successful save of a new record, the form switches to update mode. A
        ' later Save then updates that same record instead of inserting it again.
        If m_BaseMethods.IsInsert() Then
            m_Mode = DeklaritMode.Update
            m_BaseMethods.Mode = m_Mode
            m_BaseMethods.FormLoadStyle()
        End If
    End Sub

#End Region
#Region "Events"

    ''' <summary>
    ''' True only when the work item is Active, the binding source's pending edit commits, and
    ''' either the form is in delete mode or the validator has no errors. For example, an Active
    ''' work item with a committed edit but one validator error in insert mode returns False.
    ''' </summary>
    Private Function InValidState() As Boolean
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaNDTRequest, _
                Me.m_Controller.WorkItem, Me) = False Then
                Return False
            Else
                If Not m_BaseMethods.IsDelete() AndAlso _
                        Me.errorProviderValidator1.HasErrors Then
                    Return False
                Else
                    Return True
                End If
            End If
        Else
            Return False
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' The form's description is the message box caption.
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Clears the field tied to the sender on the current row.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
        ' The helper builds the menu from the current row's state.
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        ' The tooltip text for the hovered control comes from the current row.
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        numericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' Selecting the whole value on entry makes typing replace it rather than append to it.
        numericEditor.SelectAll()
    End Sub

    Private Sub CallPromptaWeldsWeldID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim result As DataRow = Nothing
        Dim returnDescription As String
        returnDescription = ""
        ' Opens the weld lookup through the controller property; a Nothing result leaves WeldID
        ' unchanged.
        result = aNDTRequestController.SelectaWeldsWeldID(returnDescription, result)
        UpdateValuesaWeldsWeldID(result)
    End Sub

    Private Sub CallViewaWeldsWeldID(ByVal sender As Object, ByVal e As EventArgs)
        ' Shows the weld linked to the current row; the returned row, if any, is applied like a
        ' lookup result.
        Dim result As DataRow = m_Controller.ShowaWeldsWeldID(m_CurrentRow)
        UpdateValuesaWeldsWeldID(result)
    End Sub

    Private Sub UpdateValuesaWeldsWeldID(ByVal result As DataRow)
        If Not result Is Nothing Then
            ' The value goes through the binding source's current row, and ResetCurrentItem then
            ' refreshes the bound controls so they show the new WeldID.
            CType(Me.bindingSourceaNDTRequest.Current, DataRowView).Row.Item("WeldID") = result.Item("WeldID")
            Me.bindingSourceaNDTRequest.ResetCurrentItem()
        End If

    End Sub

#End Region

End Class
End Namespace
