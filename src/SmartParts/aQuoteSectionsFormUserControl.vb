' Hosts the edit form for a single quote-section record, whose description and code fields are
' bound through one binding source to the dataset the injected controller holds. Initialize must
' run after the controller is injected. It binds to the controller's dataset, registers the
' binding source in the work item, builds a GenericFormClass helper for the requested mode and
' picks or creates the current row. Every command handler here first calls InValidState, which
' commits pending edits and checks validation. The handlers that persist data then pass this
' control to the controller's Update. The current row, the mode and the helper are shared state
' that SaveAndNew and ResumeBindingPostUpdate reset together.
Imports NetAdvantage.Const
Imports NetAdvantage.SmartParts
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Deklarit.Resources
Imports System.Data.SqlClient
Imports DeklaritLibrary
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports NetAdvantage.StringResources
Imports ValtatiaGeneric

Namespace SmartParts

''' <summary>
''' Marked as a smart part for the composite UI framework; its Initialize, ChangeBinding,
''' RegisterUserControls and ResumeBindingPostUpdate members implement
''' IBusinessComponentUserControl.
''' </summary>
<SmartPart()> _
Public Class aQuoteSectionsFormUserControl
  Implements IBusinessComponentUserControl

#Region "Class Members"

  ' ---------------------------------------------------------------------------
  '     Constructor
  ' ---------------------------------------------------------------------------

  Public Sub New()
    ' Localize must follow InitializeComponent, because the labels it captions do not exist before
    ' that call.
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()
    'Add any initialization after the InitializeComponent() call

    Localize()
    SetSize()
  End Sub

  ''' <summary>
  ''' Takes the two field captions from StringResources, so the displayed text follows the resource
  ''' culture rather than designer text.
  ''' </summary>
  Private Sub Localize()
    Me.label1QuoteSectionDescription.Text = StringResources.aQuoteSectionsQuoteSectionDescriptionDescription
    Me.label1QuoteSectionCode.Text = StringResources.aQuoteSectionsQuoteSectionCodeDescription
  End Sub
  Private Sub SetSize()
  End Sub
#Region "Properties"

  ''' <summary>
  ''' CreateNew has ObjectBuilder create and inject a fresh controller, which ChangeBinding,
  ''' RegisterBindingSources and InValidState all dereference, so it must be set before Initialize.
  ''' </summary>
  <CreateNew(), System.ComponentModel.Browsable(False)> _
  Public Property aQuoteSectionsController() As NetAdvantage.Controllers.aQuoteSectionsController
    Get
      Return m_Controller
    End Get
    Set(ByVal Value As NetAdvantage.Controllers.aQuoteSectionsController)
      m_Controller = Value
    End Set
  End Property

  ''' <summary>
  ''' Setting this property alone does not update m_BaseMethods.Mode; SaveAndNew and
  ''' ResumeBindingPostUpdate change both together and then reapply FormLoadStyle.
  ''' </summary>
  Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
    Get
      Return m_Mode
    End Get
    Set(ByVal Value As DeklaritMode)
      m_Mode = Value
    End Set
  End Property

#End Region

  ' ---------------------------------------------------------------------------
  '     Handlers for OnBuiltUp Method of the controller
  ' ---------------------------------------------------------------------------

  '   Adds items that has to be added in the OnBuiltUp method of the Controller.
#Region "OnBuildUp Handlers"

  ''' <summary>
  ''' Marked to run once object building completes; this form registers no child user controls, so
  ''' the body is empty.
  ''' </summary>
  <OnBuiltUp()> _
  Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

  End Sub

#End Region

#End Region

  ' ---------------------------------------------------------------------------
  '     Event Handlers
  ' ---------------------------------------------------------------------------

#Region " Event Handlers "

  ''' <summary>
  ''' The error provider uses this control as its container, so validation icons appear next to the
  ''' fields of this form.
  ''' </summary>
  Private Sub aQuoteSectionsFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    Me.Text = StringResources.aQuoteSectionsDescription
    Me.errorProvider1.ContainerControl = Me
  End Sub

#End Region

  ' ---------------------------------------------------------------------------
  '     Methods
  ' ---------------------------------------------------------------------------

#Region "Methods"

  Private m_Controller As NetAdvantage.Controllers.aQuoteSectionsController
  ''' <summary>
  ''' Replaced by ChangeBinding with the controller's dataset, so after that call it is the same
  ''' dataset the binding source shows.
  ''' </summary>
  Private dsaQuoteSectionsDataSet1 As aQuoteSectionsDataSet
  Private m_BaseMethods As GenericFormClass
  Private m_FrameworkDescription As String = StringResources.aQuoteSectionsDescription
  ''' <summary>
  ''' The row being edited, set by Initialize and SaveAndNew; the relation commands and the context
  ''' menu and tooltip handlers all act on it.
  ''' </summary>
  Private m_CurrentRow As aQuoteSectionsDataSet.aQuoteSectionsRow
  Private m_Mode As DeklaritMode
  ''' <summary>
  ''' Passed to the helper empty, because this form has no grids.
  ''' </summary>
  Private m_DataGrids As New System.Collections.ArrayList
  Private m_FirstLevelName As String = "aQuoteSections"
  Private m_AutoNumber As Boolean = True
  ''' <summary>
  ''' Kept so SaveAndNew can copy the same parent key values into each fresh row.
  ''' </summary>
  Private m_ForeignKeys As DataRow


  ''' <summary>
  ''' ChangeBinding must run first, so the dataset field is not Nothing when the helper is built
  ''' from it and its columns. For example, Update mode uses row 0 of the loaded data. Insert mode
  ''' without a copy adds a new row and hides the fields filled from foreignKeys. Insert mode with
  ''' isCopy reuses row 0 and skips the second branch.
  ''' </summary>
  Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
    ChangeBinding()
    m_ForeignKeys = foreignKeys
    RegisterBindingSources()

    m_Mode = mode
    m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "aQuoteSections", m_Mode, _
               Me.dsaQuoteSectionsDataSet1, Me.dsaQuoteSectionsDataSet1.aQuoteSections.Columns, Me.Controls, _
               m_DataGrids, m_AutoNumber)

    Me.m_BaseMethods.FormLoadStyle()
    ' In these modes the dataset must already hold at least one row; otherwise Item(0) throws.
    If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
      Me.m_CurrentRow = Me.dsaQuoteSectionsDataSet1.aQuoteSections.Item(0)
    End If
    If Me.m_BaseMethods.IsInsert AndAlso Not isCopy Then
      ' AddNew on the binding source returns a DataRowView, and Row unwraps it to the typed table
      ' row.
      Me.m_CurrentRow = CType(Me.bindingSourceaQuoteSections.AddNew, DataRowView).Row
      ' check for child forms ( grids ) loaded from another form or grid 
      ' in this situation set the foreign key values in the child form 
      For Each element As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(CType(Me.m_CurrentRow, DataRow), foreignKeys)
        Me.m_BaseMethods.SetReadOnly(element, True)
        Me.m_BaseMethods.GetLabelControl(element).Visible = False
        Me.m_BaseMethods.GetControl(element).Visible = False
      Next
    End If
    SetFocusInFirstField()
  End Sub

  Private Sub SetFocusInFirstField()
    Me.textQuoteSectionDescription.Focus()
  End Sub

  Private Sub RegisterBindingSources()
    ' The check stops a second Add under the same ID when Initialize runs again for this work
    ' item.
    If Not m_Controller.WorkItem.Items.Contains("aQuoteSections|aQuoteSections") Then
      m_Controller.WorkItem.Items.Add(Me.bindingSourceaQuoteSections, "aQuoteSections|aQuoteSections")
    End If
  End Sub

  ''' <summary>
  ''' Rebinds both the binding source and the field; SaveAndNew calls it after replacing the
  ''' controller's dataset, so the controls follow the new one.
  ''' </summary>
  Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
    Me.bindingSourceaQuoteSections.DataSource = m_Controller.DataSet
    Me.dsaQuoteSectionsDataSet1 = m_Controller.DataSet
  End Sub


#End Region

  ' ---------------------------------------------------------------------------
  '     Commands
  ' ---------------------------------------------------------------------------

#Region "Commands"

  ' ----------------------------------------------------
  ' Handler for 'Close' Command
  ' ----------------------------------------------------
  <LocalCommandHandler("Close")> _
  Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
    ' DialogResult is only set when edits commit and validate; on a modal parent form, setting it
    ' closes the dialog.
    If Me.InValidState Then
      Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
    End If
  End Sub

  ' ----------------------------------------------------
  ' Handler for 'Save' Command
  ' ----------------------------------------------------
  <LocalCommandHandler("Save")> _
  Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)

    If Me.InValidState Then
      ' The Update result is ignored here, and the form stays open either way.
      m_Controller.Update(Me)
    End If
  End Sub

  ' ----------------------------------------------------
  ' Handler for 'Save and Close' Command
  ' ----------------------------------------------------
  <LocalCommandHandler("SaveAndClose")> _
  Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
    If Me.InValidState Then
      ' The dialog closes only when the controller reports a successful update.
      If m_Controller.Update(Me) Then
        Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
      End If
    End If
  End Sub

  ' ----------------------------------------------------
  ' Handler for 'Save and New' Command
  ' ----------------------------------------------------
  <LocalCommandHandler("SaveAndNew")> _
  Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)

    If Me.InValidState Then
      If m_Controller.Update(Me) Then
        ' A new dataset with one empty row replaces the saved one. The binding moves to it, and
        ' row 0 becomes the current row. The parent keys are copied again, and the form returns to
        ' Insert mode, so the next Save inserts rather than updates.
        Me.m_Controller.DataSet = New aQuoteSectionsDataSet
        Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
        ChangeBinding()
        Me.m_CurrentRow = m_Controller.DataSet.aQuoteSections.Item(0)

        ' setting the foreign key values
        Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(CType(m_CurrentRow, DataRow), m_ForeignKeys)
        m_Mode = DeklaritMode.Insert
        m_BaseMethods.Mode = m_Mode
        m_BaseMethods.FormLoadStyle()
        SetFocusInFirstField()
      End If
    End If
  End Sub


  <LocalCommandHandler("DeleteInstance")> _
  Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
    ' Every row in the table is marked deleted before Update runs. In delete mode InValidState
    ' ignores validator errors, so deleting a record with invalid field values still proceeds.
    If Me.InValidState Then
      Dim deletedRows As System.Collections.IEnumerator
      Try

        deletedRows = Me.dsaQuoteSectionsDataSet1.aQuoteSections.Rows.GetEnumerator
        Dim tempRow As DataRow
        While deletedRows.MoveNext
          tempRow = CType(deletedRows.Current, DataRow)
          tempRow.Delete()
        End While
      Finally
        If TypeOf deletedRows Is IDisposable Then
          ' The enumerator is disposed in Finally, so it is released even if a Delete call throws.
          CType(deletedRows, IDisposable).Dispose()
        End If
      End Try
      If m_Controller.Update(Me) Then
        Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
      End If
    End If

  End Sub


  ' ---------------------------------------------------------------------------
  '     Method to resume databinding after an update.
  '     This method has to be there because after the update of a new row,
  '     the data have to be acepted, to avoid that the row of the data set
  '     stay as a new row.
  '     If the rows stay as new row, the command handlers for save and save and close doesn't
  '     work (get an error in the binding source with the open column to avoid update)
  ' ---------------------------------------------------------------------------
  Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
    ' After an insert, the form switches to Update mode and restyles, so a later Save updates the
    ' row that now exists instead of inserting it again.
    If Me.dsaQuoteSectionsDataSet1.aQuoteSections.Rows(0) IsNot Nothing Then
      If m_BaseMethods.IsInsert() Then
        m_Mode = DeklaritMode.Update
        m_BaseMethods.Mode = m_Mode
        m_BaseMethods.FormLoadStyle()
      End If
    End If
  End Sub

  ' ---------------------------------------------------------------------------
  '     Method to end the current editing process before doing an update.
  ' ---------------------------------------------------------------------------
  ' Returns True if the EndEdit was executed successfully and if the data in 
  ' the set are valid to perform specific business logic and/or to execute an
  ' update.
  ' ---------------------------------------------------------------------------

  Private Function InValidState() As Boolean
    ' Returns False when the work item is inactive or ending the edit fails. Otherwise, delete
    ' mode returns True. Any other mode returns True only with no validator errors. For example,
    ' Update mode with one field error returns False, and Delete mode with the same error returns
    ' True.
    If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
      If GenericFormClass.EndEditBindingSource(Me.bindingSourceaQuoteSections, Me.m_Controller.WorkItem, Me) Then
        Return (Not Me.m_BaseMethods.IsDelete AndAlso Not Me.errorProviderValidator1.HasErrors) OrElse _
          Me.m_BaseMethods.IsDelete()
      Else
        Return False
      End If
    End If
    Return False
  End Function

  Private Sub ShowMessage(ByVal msg As String)
    MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub


#Region "Local Command Handlers For Relations"

  ' ---------------------------------------------------------------------------
  '     Relations
  ' ---------------------------------------------------------------------------
  ' a_QuoteSectionsaQuotes Relations
  ' ---------------------------------------------------------------------------

 <LocalCommandHandler("NewaQuotes")> _
    Public Sub NewaQuotesHandler(ByVal sender As Object, ByVal e As EventArgs)
        ' Pending edits are committed and validated first, so the controller receives the current
        ' row with its latest values.
        If InValidState() Then
            m_Controller.NewaQuotes(Me.m_CurrentRow)
        End If
    End Sub

 <LocalCommandHandler("ViewaQuotes")> _
    Public Sub ViewaQuotesHandler(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            m_Controller.ViewaQuotes(Me.m_CurrentRow)
        End If
    End Sub

#End Region

  '  ---------------------------------------------------------------------------
  '    Menu Handlers
  '  ---------------------------------------------------------------------------

  Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetNullItem.Click
    ' The helper works out the target field from the menu sender and sets it to null on the
    ' current row.
    Me.m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
  End Sub

  Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles contextMenu1.Popup
    ' The helper decides the context menu state from the current row before it is shown.
    Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
  End Sub
  Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs) Handles textQuoteSectionDescription.MouseEnter, textQuoteSectionCode.MouseEnter
    ' Both text fields share this handler, and the helper builds the tooltip from the sender and
    ' the current row.
    Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
  End Sub

  Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
    Dim editor = CType(sender, UltraNumericEditor)
    editor.SelectAll()
  End Sub

#End Region


End Class
End Namespace
