' A Windows Forms smart part that edits one xDefaults record (a default key and its value) through
' bindingSourcexDefaults, which is bound to the controller's typed dataset. Initialize must run
' after the controller has been injected. It binds to the controller's dataset, registers the
' binding source in the WorkItem, builds the GenericFormClass helper and picks the current row.
' That row is the existing first row for update, delete, select or copy, or a new row for insert.
' Each Save, Close and Delete command first calls InValidState, which commits pending edits and
' checks validation, and then calls the controller's Update with this control. Context menu,
' tooltip and null-item handlers pass the current row to the same helper.
Imports System.ComponentModel

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder

Imports NetAdvantage.Controllers
Imports NetAdvantage.SmartParts.GenericFormClass
Imports DeKlarit.Resources
Imports DeKlarit.Win.Helper

Namespace SmartParts
<SmartPart()> _
Public Class xDefaultsFormUserControl
    Inherits UserControl
    Implements IBusinessComponentUserControl

    ''' <summary>
    ''' Filled by property injection; Initialize, ChangeBinding, RegisterBindingSources and
    ''' InValidState all dereference it, so it must be set before any of them runs.
    ''' </summary>
    Private m_Controller As xDefaultsController
    ''' <summary>
    ''' Stays Nothing until ChangeBinding points it at the controller's dataset.
    ''' </summary>
    Private dsxDefaultsDataSet1 As ValtatiaGeneric.xDefaultsDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.xDefaultsDescription

    ''' <summary>
    ''' The row being edited; set in Initialize and SaveAndNew and handed to the GenericFormClass
    ''' menu, tooltip and null-item helpers.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.xDefaultsDataSet.xDefaultsRow
    Private m_Mode As DeklaritMode
    Dim m_DataGrids As New ArrayList
    Dim m_FirstLevelName As String = "xDefaults"
    Dim m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept so SaveAndNew can copy the same parent key values into each fresh row.
    ''' </summary>
    Dim m_ForeignKeys As DataRow
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        Localize()
        SetSize()
    End Sub

    Private Sub Localize()
        Me.label1DefaultKey.Text = StringResources.xDefaultsDefaultKeyDescription
        Me.label1DefaultValue.Text = StringResources.xDefaultsDefaultValueDescription
    End Sub

    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' CreateNew asks the builder to create and inject a new controller when this control is built
    ''' up; Browsable(False) keeps it out of the designer's property grid.
    ''' </summary>
    <CreateNew(), Browsable(False)> _
    Public Property xDefaultsController() As xDefaultsController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As xDefaultsController)
            m_Controller = value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            Me.m_Mode = value
        End Set
    End Property


    <OnBuiltUp()> _
Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls


    End Sub

    Private Sub xDefaultsFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.xDefaultsDescription
        errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ' ChangeBinding must come before the GenericFormClass constructor, which receives
        ' dsxDefaultsDataSet1 and its column collection and would otherwise get Nothing.
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        m_Mode = mode
        m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "xDefaults", Me.m_Mode, Me.dsxDefaultsDataSet1, Me.dsxDefaultsDataSet1.xDefaults.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        m_BaseMethods.FormLoadStyle()

        'Controls for first level
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse _
            m_BaseMethods.IsSelect() OrElse isCopy Then

            ' Modes that work on an existing record rely on the dataset already holding at least
            ' one row at index 0.
            m_CurrentRow = Me.dsxDefaultsDataSet1.xDefaults(0)


        End If
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then

            ' AddNew appends a row to the bound table; the DataRowView it returns is unwrapped to
            ' the typed row.
            m_CurrentRow = CType(CType(bindingSourcexDefaults.AddNew(), DataRowView).Row, ValtatiaGeneric.xDefaultsDataSet.xDefaultsRow)
            ' Each column name returned by CopyForeignKeyValues is made read-only and has its
            ' label and editor hidden, because its value comes from the parent.
            For Each col As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(col, True)
                m_BaseMethods.GetLabelControl(col).Visible = False
                m_BaseMethods.GetControl(col).Visible = False
            Next
        End If

        SetFocusInFirstField()

    End Sub

    Private Sub SetFocusInFirstField()
        textDefaultKey.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        ' The key check keeps the binding source registered only once under this name when
        ' Initialize runs again in the same WorkItem.
        If Not Me.m_Controller.WorkItem.Items.Contains("xDefaults|xDefaults") Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourcexDefaults, "xDefaults|xDefaults")
        End If
    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourcexDefaults.DataSource = Me.m_Controller.DataSet
        dsxDefaultsDataSet1 = Me.m_Controller.DataSet
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Close")> _
       Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close saves nothing; when the state is valid it only closes the dialog with OK.
        If InValidState() Then
            Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Update's Boolean result is not used here, so the form stays open either way.
            m_controller.Update(Me)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_controller.Update(Me) Then
                Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If m_controller.Update(Me) Then
                ' After a successful save the control is rebound to a new dataset that holds one
                ' empty row. That row becomes the current row and gets the stored foreign keys, so
                ' the next record can be typed in at once.
                m_controller.DataSet = New ValtatiaGeneric.xDefaultsDataSet
                DataSetUtil.AddEmptyRow(m_controller.DataSet)
                ChangeBinding()
                m_CurrentRow = m_controller.DataSet.xDefaults(0)
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                SetFocusInFirstField()
            End If
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandlerAttribute("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then

            ' Every row is marked deleted, so the next Update sends deletions.
            For Each dr As DataRow In Me.dsxDefaultsDataSet1.xDefaults.Rows
                dr.Delete()
            Next

            If m_controller.Update(Me) Then
                Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        ' After an insert has been saved, the form switches to Update mode and restyles, so that
        ' later saves update the same record.
        If Me.dsxDefaultsDataSet1.xDefaults.Rows(0) IsNot Nothing Then
            'Changes Mode in case of update
            If m_BaseMethods.IsInsert Then
                m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()

            End If

        End If

    End Sub

    Private Function InValidState() As Boolean

        ' When the WorkItem is not Active, the If block is skipped and the function returns the
        ' Boolean default, False.
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' Commits pending edits in the binding source; False means the commit did not succeed
            ' and the command is dropped.
            Dim EndEdit = GenericFormClass.EndEditBindingSource(Me.bindingSourcexDefaults, Me.m_Controller.WorkItem, Me)

            If EndEdit Then

                ' Delete mode ignores validation errors, so a record with invalid values can still
                ' be deleted.
                Return (m_BaseMethods.IsDelete() OrElse Not Me.errorProviderValidator1.HasErrors)

            Else

                Return False

            End If

        End If
    End Function

    ''' <summary>
    ''' Uses the localized entity description as the message box caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub


    Private Sub contextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub

    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Selecting all text on entry means typing replaces the whole numeric value.
        Dim theSender As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        theSender.SelectAll()

    End Sub
End Class
End Namespace
