' A WinForms smart part for viewing, inserting, copying, updating and deleting rows of the
' controller's quote materials dataset through one binding source. The controller is injected
' first, then Initialize rebinds to the controller's dataset, registers the binding source in the
' work item, builds a GenericFormClass helper over the form's controls and picks or creates the
' current row for the mode. The Close, Save, SaveAndClose, SaveAndNew and DeleteInstance command
' handlers each pass through InValidState before acting. The part and job section lookup buttons
' write the chosen key into the bound row and refresh the bound controls.
Option Strict Off
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.Runtime.CompilerServices
Imports Deklarit.Practices.CompositeUI
Namespace SmartParts
<SmartPart()> _
Public Class aQuoteMaterialsFormUserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

    ' Fields 
    Private m_Controller As NetAdvantage.Controllers.aQuoteMaterialsController
    ' Mimic Property Injection of the Controller instance.
    Private dsaQuoteMaterialsDataSet1 As ValtatiaGeneric.aQuoteMaterialsDataSet
    ''' <summary>
    ''' Created only in Initialize, so the menu, tooltip and mode handlers below need Initialize to
    ''' have run first.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aQuoteMaterialsDescription
    ''' <summary>
    ''' Set in Initialize, to row 0 of the table or to a newly added row, and replaced by
    ''' SaveAndNew; lookups and the context menu read it.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.aQuoteMaterialsDataSet.aQuoteMaterialsRow
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode

    ' Other magaic grids, comboboxes and others.
    Dim m_DataGrids As ArrayList = New ArrayList()

    ' This variable contains the name of the first level table. Used for Related Fields in Design-Mode
    Private m_FirstLevelName As String = "aQuoteMaterials"
    ' Auto-Numbering Fields
    Private m_AutoNumber As Boolean = True
    ' Foreing Key Column
    Private m_ForeignKeys As DataRow

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Runs after InitializeComponent because it writes to label controls that
        ' InitializeComponent creates.
        Localize()
        SetSize()
    End Sub

    Private Sub Localize()
        Me.label1PartID.Text = StringResources.aQuoteMaterialsPartIDDescription
        Me.label1QuoteMaterialUnit.Text = StringResources.aQuoteMaterialsQuoteMaterialUnitDescription
        Me.label1QuoteMaterialUnitCost.Text = StringResources.aQuoteMaterialsQuoteMaterialUnitCostDescription
        Me.label1QuoteMaterialTotalCost.Text = StringResources.aQuoteMaterialsQuoteMaterialTotalCostDescription
        Me.label1QuoteMaterialSqm.Text = StringResources.aQuoteMaterialsQuoteMaterialSqmDescription
        Me.label1QuoteMaterialTotalSqm.Text = StringResources.aQuoteMaterialsQuoteMaterialTotalSqmDescription
        Me.label1QuoteMaterialIsSelected.Text = StringResources.aQuoteMaterialsQuoteMaterialIsSelectedDescription
        Me.label1QuoteMaterialNotes.Text = StringResources.aQuoteMaterialsQuoteMaterialNotesDescription
        Me.label1QuoteMaterialMarkup.Text = StringResources.aQuoteMaterialsQuoteMaterialMarkupDescription
        Me.label1JobSectionID.Text = StringResources.aQuoteMaterialsJobSectionIDDescription
    End Sub

    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' ObjectBuilder builds a new controller and assigns it here; Initialize, ChangeBinding and
    ''' RegisterBindingSources all dereference m_Controller, so this injection must come first.
    ''' </summary>
    <Browsable(False), Microsoft.Practices.ObjectBuilder.CreateNew()> _
     Public Property aQuoteMaterialsController() As NetAdvantage.Controllers.aQuoteMaterialsController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.aQuoteMaterialsController)
            Me.m_Controller = Value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal Value As DeklaritMode)
            Me.m_Mode = Value
        End Set
    End Property

    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub aQuoteMaterialsFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aQuoteMaterialsDescription
        Me.errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' Order matters: ChangeBinding must replace dsaQuoteMaterialsDataSet1 with the controller's
    ''' dataset before GenericFormClass is built, or the helper would hold the old dataset and its
    ''' columns.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "aQuoteMaterials", Me.m_Mode, Me.dsaQuoteMaterialsDataSet1, Me.dsaQuoteMaterialsDataSet1.aQuoteMaterials.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        ' These modes and copies expect the controller's dataset to already hold at least one row;
        ' row 0 is the one edited.
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsaQuoteMaterialsDataSet1.aQuoteMaterials(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            ' AddNew adds a blank row to the bound table, and that row becomes the current row.
            Me.m_CurrentRow = CType(CType(Me.bindingSourceaQuoteMaterials.AddNew(), DataRowView).Row, ValtatiaGeneric.aQuoteMaterialsDataSet.aQuoteMaterialsRow)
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

    Private Sub RegisterBindingSources()
        ' The Contains check keeps a second Initialize on the same work item from adding the key
        ' twice.
        If Not Me.m_Controller.WorkItem.Items.Contains("aQuoteMaterials|aQuoteMaterials") Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaQuoteMaterials, "aQuoteMaterials|aQuoteMaterials")
        End If
    End Sub

    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        ' The binding source and the dataset field are pointed at the same controller dataset, so
        ' commands and bound controls see the same rows.
        Me.bindingSourceaQuoteMaterials.DataSource = Me.m_Controller.DataSet
        ' This one is used in some commnads like 
        Me.dsaQuoteMaterialsDataSet1 = Me.m_Controller.DataSet
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Closes the dialog with OK without calling Update, after pending edits have been ended
        ' and validated.
        If InValidState() Then
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.m_Controller.Update(Me)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' The dialog stays open when Update returns False, so the user can correct the data.
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If Me.m_Controller.Update(Me) Then
                ' After a successful save a fresh dataset with one empty row replaces the
                ' controller's dataset, and ChangeBinding rebinds to it. The foreign keys passed
                ' to Initialize are copied into the new row so it stays linked to the same parent,
                ' and the mode is forced to Insert.
                Me.m_Controller.DataSet = New ValtatiaGeneric.aQuoteMaterialsDataSet()
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                Me.ChangeBinding()
                Me.m_CurrentRow = Me.m_Controller.DataSet.aQuoteMaterials(0)
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, Me.m_ForeignKeys)
                Me.m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
                Me.SetFocusInFirstField()
            End If
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Dim row As DataRow
            ' Every row in the table is marked deleted, then Update is asked to persist the
            ' deletion.
            For Each row In Me.dsaQuoteMaterialsDataSet1.aQuoteMaterials.Rows
                row.Delete()
            Next row
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    'Called after calling Update method of Controller
    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        ' Row 0 is checked before the mode is read.
        If Not (Me.dsaQuoteMaterialsDataSet1.aQuoteMaterials.Rows(0) Is Nothing) Then
            ' After a successful update the form is switched to update mode and restyled when
            ' the base methods report an insert.
            If (Me.m_BaseMethods.IsInsert()) Then
                ' The saved row now exists, so the mode becomes Update and the helper restyles the
                ' form for editing it.
                Me.m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    'Private methods
    Private Function InValidState() As Boolean
        ' Returns False when the work item is inactive or ending the edit fails. Otherwise it
        ' returns True unless the validator has errors, and in delete mode validator errors are
        ' ignored: delete mode with errors gives True, update mode with errors gives False.
        If (Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active) Then
            If (GenericFormClass.EndEditBindingSource(Me.bindingSourceaQuoteMaterials, Me.m_Controller.WorkItem, Me)) Then
                Return Not (((Not (Me.m_BaseMethods.IsDelete()) AndAlso Me.errorProviderValidator1.HasErrors)))
            End If
            Return False
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        ' The framework description is used as the caption.
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The helper works on m_CurrentRow, so this handler follows whichever row Initialize or
        ' SaveAndNew last chose.
        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
        Me.m_BaseMethods.ContextMenu1PopupBase(contextMenu1, Me.m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        Me.m_BaseMethods.MouseEnterTextBase(toolTip1, Me.m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        'editors/texts
        Dim txt As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' Selecting the whole value on entry lets typing replace the number instead of inserting
        ' into it.
        txt.SelectAll()
    End Sub

    Private Sub CallPromptaPartsPartID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        ' The prompt is called with an empty filter and no foreign keys, so the part lookup is not
        ' narrowed by this row.
        Dim filterExpression As [String]
        Dim foreignKeys As DataRow = Nothing
        filterExpression = ""
        Dim result1 As DataRow = aQuoteMaterialsController.SelectaPartsPartID(filterExpression, foreignKeys)
        Me.UpdateValuesaPartsPartID(result1)
    End Sub

    Private Sub CallViewaPartsPartID(ByVal sender As [Object], ByVal e As EventArgs)
        ' The view is opened for the current row, and any row it returns is applied the same way
        ' as a prompt result.
        Dim result As DataRow = Me.m_Controller.ShowaPartsPartID(Me.m_CurrentRow)
        Me.UpdateValuesaPartsPartID(result)
    End Sub

    Private Sub UpdateValuesaPartsPartID(ByVal result As DataRow)
        ' A Nothing result, such as a cancelled lookup, leaves the row unchanged.
        If Not (result Is Nothing) Then
            ' The value is written straight into the underlying row, so ResetCurrentItem is needed
            ' to make the bound controls show it.
            CType(Me.bindingSourceaQuoteMaterials.Current, DataRowView).Row("PartID") = result("PartID")
            Me.bindingSourceaQuoteMaterials.ResetCurrentItem()
        End If
    End Sub

    Private Sub CallPromptaJobSectionsJobSectionID(ByVal sender As Object, ByVal e As EditorButtonEventArgs)
        ' The job section prompt, like the part prompt, uses an empty filter and no foreign keys.
        Dim filterExpression As [String]
        Dim foreignKeys As DataRow = Nothing
        filterExpression = ""
        Dim result1 As DataRow = aQuoteMaterialsController.SelectaJobSectionsJobSectionID(filterExpression, foreignKeys)
        Me.UpdateValuesaJobSectionsJobSectionID(result1)
    End Sub

    Private Sub CallViewaJobSectionsJobSectionID(ByVal sender As [Object], ByVal e As EventArgs)
        Dim result As DataRow = Me.m_Controller.ShowaJobSectionsJobSectionID(Me.m_CurrentRow)
        Me.UpdateValuesaJobSectionsJobSectionID(result)
    End Sub

    Private Sub UpdateValuesaJobSectionsJobSectionID(ByVal result As DataRow)
        ' A Nothing result leaves JobSectionID unchanged. Otherwise the key is copied into the
        ' bound row and the bound controls are refreshed.
        If Not (result Is Nothing) Then
            CType(Me.bindingSourceaQuoteMaterials.Current, DataRowView).Row("JobSectionID") = result("JobSectionID")
            Me.bindingSourceaQuoteMaterials.ResetCurrentItem()
        End If
    End Sub

End Class
End Namespace
