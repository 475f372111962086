' A Windows Forms smart part that edits one aQuotes record held in a dataset owned by
' aQuotesController. Initialize rebinds the binding source to that dataset and registers the
' binding source in the controller's work item. It then builds a GenericFormClass that styles the
' controls for the current mode, and picks or creates the row being edited. The controller must be
' assigned before Initialize, because ChangeBinding and RegisterBindingSources dereference it. The
' Close, Save, SaveAndClose, SaveAndNew and DeleteInstance commands each pass through InValidState
' before calling m_Controller.Update, and the lookup buttons write a chosen key into the bound
' row.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinEditors
Imports DeKlarit.Win.Helper
Imports DeKlarit.Practices.CompositeUI
Imports DeKlarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports DeKlarit.Resources
Imports NetAdvantage.Controllers

Namespace SmartParts
''' <summary>
''' Implementing IBusinessComponentUserControl lets a host drive the control through Initialize,
''' Mode, ChangeBinding and ResumeBindingPostUpdate.
''' </summary>
<SmartPart()> Public Class aQuotesFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Localize runs after InitializeComponent because it overwrites the label texts that the
    ''' designer code has just set.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Localize()
        SetSize()
    End Sub

#End Region

    ''' <summary>
    ''' Assigned through the aQuotesController property; ChangeBinding and RegisterBindingSources
    ''' use it, so it must be set before Initialize.
    ''' </summary>
    Private m_Controller As aQuotesController
    ''' <summary>
    ''' Not created here; ChangeBinding points it at the controller's dataset, so the form and the
    ''' controller share one dataset.
    ''' </summary>
    Private dsaQuotesDataSet1 As ValtatiaGeneric.aQuotesDataSet
    ''' <summary>
    ''' Rebuilt on every Initialize with the current mode and dataset, and restyled in
    ''' ResumeBindingPostUpdate.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass

    Private m_FrameworkDescription As String = StringResources.aQuotesDescription
    ''' <summary>
    ''' The record being edited; it is set in Initialize and SaveAndNew and is passed to the
    ''' context-menu, tooltip, null-item and view handlers.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aQuotesDataSet.aQuotesRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New System.Collections.ArrayList
    Private m_FirstLevelName As String = "aQuotes"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so that SaveAndNew can copy the same parent key values into each fresh
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As System.Data.DataRow

    Private Sub Localize()
        Me.label1QuoteDescription.Text = _
                    StringResources.aQuotesQuoteDescriptionDescription
        Me.label1QuoteOperation.Text = _
                    StringResources.aQuotesQuoteOperationDescription
        Me.label1QuoteRate.Text = _
                    StringResources.aQuotesQuoteRateDescription
        Me.label1QuoteUnit.Text = _
                    StringResources.aQuotesQuoteUnitDescription
        Me.label1QuoteExt.Text = _
                    StringResources.aQuotesQuoteExtDescription
        Me.label1QuoteExtValue.Text = _
                    StringResources.aQuotesQuoteExtValueDescription
        Me.label1QuoteSubbie.Text = _
                    StringResources.aQuotesQuoteSubbieDescription
        Me.label1QuoteERW.Text = _
                    StringResources.aQuotesQuoteERWDescription
        Me.label1QuoteLabour.Text = _
                    StringResources.aQuotesQuoteLabourDescription
        Me.label1QuoteGroup.Text = _
                    StringResources.aQuotesQuoteGroupDescription
        Me.label1QuoteOrder.Text = _
                    StringResources.aQuotesQuoteOrderDescription
        Me.label1QuoteSectionID.Text = _
                    StringResources.aQuotesQuoteSectionIDDescription
        Me.label1JobSectionID.Text = _
                    StringResources.aQuotesJobSectionIDDescription
    End Sub

    Private Sub SetSize()

    End Sub

    ''' <summary>
    ''' CreateNew has ObjectBuilder create and inject a new controller when the smart part is built,
    ''' and Browsable(False) hides the property from the designer grid.
    ''' </summary>
    <CreateNew()> <Browsable(False)> Public Property aQuotesController() As aQuotesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aQuotesController)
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

    <OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub


    Private Sub aQuotesFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aQuotesDescription
        ' Setting ContainerControl tells the ErrorProvider which container's child controls it
        ' shows error icons for.
        errorProvider1.ContainerControl = Me
    End Sub


    ''' <summary>
    ''' ChangeBinding must run first, because GenericFormClass receives dsaQuotesDataSet1 and its
    ''' column collection, which only ChangeBinding assigns.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As System.Data.DataRow, _
                                        ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' Re-register data component controller 
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        'Register base bindingSource
        RegisterBindingSources()

        'set the mode in the user control and in the generic form class
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aQuotes", m_Mode, _
                                             dsaQuotesDataSet1, Me.dsaQuotesDataSet1.aQuotes.Columns, _
                                             Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()

        ' Update, delete, select and copy all expect the controller's dataset to already hold the
        ' record at index 0.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsaQuotesDataSet1.aQuotes(0)
        End If

        ' A plain insert adds the row through the binding source so that it becomes the bound
        ' current item. Each foreign-key column filled from the parent row is made read-only and
        ' hidden together with its label; for example, a parent JobSectionID is set and its field
        ' disappears from the form.
        If m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            m_CurrentRow = CType(CType(bindingSourceaQuotes.AddNew(), System.Data.DataRowView).Row, ValtatiaGeneric.aQuotesDataSet.aQuotesRow)
            For Each name As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(name, True)
                m_BaseMethods.GetLabelControl(name).Visible = False
                m_BaseMethods.GetControl(name).Visible = False
            Next
        End If

        SetFocusInFirstField()
    End Sub


    ' Handles Go to field when form is loades
    Private Sub SetFocusInFirstField()
        Me.textQuoteDescription.Focus()
    End Sub
    ''' <summary>
    ''' The key is fixed, and the Contains check stops a second Initialize from adding the same item
    ''' twice.
    ''' </summary>
    Private Sub RegisterBindingSources()

        If Not Me.m_Controller.WorkItem.Items.Contains("aQuotes|aQuotes") Then
            m_Controller.WorkItem.Items.Add(bindingSourceaQuotes, "aQuotes|aQuotes")
        End If
    End Sub

    ''' <summary>
    ''' Must be called again whenever the controller's DataSet is replaced, as SaveAndNew does;
    ''' otherwise the controls and dsaQuotesDataSet1 keep the old dataset.
    ''' </summary>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        bindingSourceaQuotes.DataSource = m_Controller.DataSet
        Me.dsaQuotesDataSet1 = m_Controller.DataSet
    End Sub


    <LocalCommandHandler("Close")> _
       Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting DialogResult closes the modal parent form without calling Update.
        If InValidState() Then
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
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' After a successful update, the form starts over on a fresh dataset that holds one
            ' empty row, with the saved parent keys copied back in.
            If m_Controller.Update(Me) Then
                'Prepare a new dataset to start a new entry
                m_Controller.DataSet = New ValtatiaGeneric.aQuotesDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.aQuotes(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' Every row in the table is marked deleted, and Update then applies those deletions.
            For Each row As System.Data.DataRow In dsaQuotesDataSet1.aQuotes.Rows
                row.Delete()
            Next
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    ' Called after each update: an inserted record switches the form to update mode
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Not dsaQuotesDataSet1.aQuotes.Rows(0) Is Nothing Then
            ' If an insert Resume a Select Setup
            If m_BaseMethods.IsInsert Then
                ' After an insert has been stored, the mode moves to Update in both the control
                ' and GenericFormClass, and FormLoadStyle restyles the controls for that mode.
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    Private Function InValidState() As Boolean
        ' Every command does nothing unless the work item status is active and the pending edit
        ' can be ended on the binding source.
        If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            ' If the pending edit cannot be ended, the method returns False and the command does
            ' nothing.
            If GenericFormClass.EndEditBindingSource(bindingSourceaQuotes, Me.m_Controller.WorkItem, Me) Then
                ' The Boolean is compared with 0, so the result is True only when the inner
                ' expression is False. In update mode with validator errors, True AndAlso True
                ' gives True, which is not 0, so the command is blocked. In delete mode the inner
                ' expression is False whatever the errors are, so deletion proceeds.
                Return (Not m_BaseMethods.IsDelete AndAlso Me.errorProviderValidator1.HasErrors) = 0
            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' These handlers pass the current row to GenericFormClass, which does the null-item,
        ' context-menu and tooltip work.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, m_CurrentRow, sender)
    End Sub


    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting the whole value on entry makes typing replace it; the sender must be an
        ' UltraNumericEditor or CType throws.
        Dim numEditor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numEditor.SelectAll()
    End Sub

    Private Sub CallPromptaQuoteSectionsQuoteSectionID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim row As System.Data.DataRow = Nothing
        Dim filter As String = ""
        ' The prompt passes an empty filter and a Nothing row; a Nothing result leaves the record
        ' unchanged.
        Dim result As System.Data.DataRow = _
                    aQuotesController.SelectaQuoteSectionsQuoteSectionID _
                           (filter, row)
        UpdateValuesaQuoteSectionsQuoteSectionID(result)
    End Sub


    Private Sub CallViewaQuoteSectionsQuoteSectionID(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The view handler passes the current row, and whatever row comes back is applied the same
        ' way as a prompt result.
        Dim result As System.Data.DataRow = m_Controller.ShowaQuoteSectionsQuoteSectionID(m_CurrentRow)
        UpdateValuesaQuoteSectionsQuoteSectionID(result)
    End Sub

    Private Sub UpdateValuesaQuoteSectionsQuoteSectionID(ByVal result As System.Data.DataRow)
        If Not result Is Nothing Then
            ' The value goes into the row behind bindingSourceaQuotes.Current, and
            ' ResetCurrentItem makes the bound controls reread it so the new key shows at once.
            CType(bindingSourceaQuotes.Current, System.Data.DataRowView).Row.Item("QuoteSectionID") = result("QuoteSectionID")
            bindingSourceaQuotes.ResetCurrentItem()
        End If
    End Sub

    Private Sub CallPromptaJobSectionsJobSectionID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        Dim row As System.Data.DataRow = Nothing
        Dim filter As String = ""
        Dim result As System.Data.DataRow = _
                    aQuotesController.SelectaJobSectionsJobSectionID _
                           (filter, row)
        UpdateValuesaJobSectionsJobSectionID(result)
    End Sub


    Private Sub CallViewaJobSectionsJobSectionID(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim result As System.Data.DataRow = m_Controller.ShowaJobSectionsJobSectionID(m_CurrentRow)
        UpdateValuesaJobSectionsJobSectionID(result)
    End Sub

    Private Sub UpdateValuesaJobSectionsJobSectionID(ByVal result As System.Data.DataRow)
        If Not result Is Nothing Then
            ' Same pattern as the QuoteSectionID update: copy the key into the current bound row,
            ' then refresh the bound controls.
            CType(bindingSourceaQuotes.Current, System.Data.DataRowView).Row.Item("JobSectionID") = result("JobSectionID")
            bindingSourceaQuotes.ResetCurrentItem()
        End If
    End Sub

End Class
End Namespace
