' Edits one xConfigurations row in a smart part whose single binding source points at the
' controller's data set. The controller property must be set before Initialize, which rebinds to
' the controller's data set and registers the binding source in the work item. Initialize then
' builds a GenericFormClass helper that styles controls for the mode and picks or adds the current
' row. Each command handler first passes InValidState, then calls the controller's Update and may
' close the parent form with OK or start a fresh insert. ResumeBindingPostUpdate turns insert mode
' into update mode after a save.
Imports ValtatiaGeneric
Imports Infragistics.Win.UltraWinEditors
Imports DeKlarit.Win.Helper
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.Misc

Imports Microsoft.Practices.ObjectBuilder
Imports Microsoft.Practices.CompositeUI

Namespace SmartParts

    <SmartPart()> _
    Public Class xConfigurationsFormUserControl
        Implements IBusinessComponentUserControl

        ''' <summary>
        ''' Nearly every method reads this controller's DataSet or WorkItem, so any of them fails
        ''' while it is still Nothing.
        ''' </summary>
        Private m_Controller As Controllers.xConfigurationsController

        ''' <summary>
        ''' Holds the same data set the binding source shows; ChangeBinding reassigns it whenever
        ''' the controller's data set is replaced.
        ''' </summary>
        Private dsxConfigurationsDataSet1 As xConfigurationsDataSet
        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.xConfigurationsDescription 'set also in the constructor first lines before the call to LOcalize()
        ''' <summary>
        ''' Set by Initialize and SaveAndNew; the context menu, tooltip and set-null handlers pass
        ''' it to the helper.
        ''' </summary>
        Private m_CurrentRow As xConfigurationsDataSet.xConfigurationsRow
        Private m_Mode As DeklaritMode
        Private m_DataGrids As New ArrayList

        Private m_FirstLevelName As String = "xConfigurations"
        Private m_AutoNumber As Boolean = False

        Private m_ForeignKeys As DataRow

#Region "Constructor"
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call.
            Localize()
            SetSize()

        End Sub

#End Region

        ''' <summary>
        ''' Runs after InitializeComponent because the labels must already exist.
        ''' </summary>
        Private Sub Localize()
            Me.label1ConfigurationKey.Text = StringResources.xConfigurationsConfigurationKeyDescription
            Me.label1ConfigurationValue.Text = StringResources.xConfigurationsConfigurationValueDescription
            Me.label1ConfigurationPC.Text = StringResources.xConfigurationsConfigurationPCDescription
        End Sub

        Private Sub SetSize()
        End Sub

        <System.ComponentModel.Browsable(False)> _
        <CreateNew()> _
        Public Property xConfigurationsController() As Controllers.xConfigurationsController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.xConfigurationsController)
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

        <OnBuiltUp()> _
        Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
        End Sub

        Private Sub xConfigurationsFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.Text = StringResources.xConfigurationsDescription
            errorProvider1.ContainerControl = Me
        End Sub

        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ChangeBinding()

            m_ForeignKeys = foreignKeys ' remember the keys to use them in the SaveAndNew command

            'Register Binding Source Items in the WorkItem
            RegisterBindingSources()

            'Set the Mode
            m_Mode = mode

            ' The helper gets the table's columns, this control's Controls collection and the grid
            ' list, and it is created only here. Handlers that use it fail if they fire before
            ' Initialize.
            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xConfigurations", m_Mode, dsxConfigurationsDataSet1, dsxConfigurationsDataSet1.xConfigurations.Columns, Me.Controls, m_DataGrids, m_AutoNumber)

            ' Aply Mode for Controls in this Form
            m_BaseMethods.FormLoadStyle()

            'Select First Row if Update Mode
            If (m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect()) OrElse isCopy Then
                m_CurrentRow = dsxConfigurationsDataSet1.xConfigurations(0)
            End If

            ' For a plain insert, AddNew creates the row through the binding source so the bound
            ' controls show it at once.
            If (m_BaseMethods.IsInsert AndAlso Not isCopy) Then
                'Add record to BindingSource
                m_CurrentRow = CType(CType(bindingSourcexConfigurations.AddNew, DataRowView).Row, xConfigurationsDataSet.xConfigurationsRow)

                ' Each string CopyForeignKeyValues returns is used as a field name; that field is
                ' made read-only and its label and control are hidden. For example, with one key
                ' column in foreignKeys, exactly one field disappears.
                For Each fk As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(fk, True)
                    m_BaseMethods.GetLabelControl(fk).Visible = False
                    m_BaseMethods.GetControl(fk).Visible = False
                Next
            End If

            SetFocusInFirstField()
        End Sub
        Private Sub SetFocusInFirstField()
            Me.textConfigurationKey.Focus()
        End Sub

        Private Sub RegisterBindingSources()
            ' The check keeps a second Initialize call from adding the same key twice.
            If Not m_Controller.WorkItem.Items.Contains("xConfigurations|xConfigurations") Then
                m_Controller.WorkItem.Items.Add(bindingSourcexConfigurations, "xConfigurations|xConfigurations")

            End If
        End Sub

        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            ' The binding source and the local field must both point at the controller's current
            ' data set. SaveAndNew relies on this after it replaces that data set.
            Me.bindingSourcexConfigurations.DataSource = m_Controller.DataSet
            Me.dsxConfigurationsDataSet1 = m_Controller.DataSet
        End Sub

#Region "Commands"

        ' Commands' 
        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            ' Close only commits pending edits and validates; it never calls Update.
            If InValidState() Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                m_Controller.Update(Me)
            End If
        End Sub

        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                ' The form closes only when Update returns True, so a failed save leaves it open
                ' for correction.
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub
        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                If m_Controller.Update(Me) Then
                    ' A new data set with one empty row replaces the saved one. The stored foreign
                    ' keys are then copied into that row, as Initialize did for the first record.
                    m_Controller.DataSet = New xConfigurationsDataSet
                    DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                    ChangeBinding()
                    m_CurrentRow = m_Controller.DataSet.xConfigurations(0)
                    DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                    ' The new record is an insert, so its key can be typed (Update mode keeps it read-only).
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
                ' Every row is marked deleted so that Update sends deletions. In delete mode
                ' InValidState ignores validator errors, so invalid field values cannot block a
                ' delete.
                For Each row As DataRow In dsxConfigurationsDataSet1.xConfigurations.Rows
                    row.Delete()
                Next
                If m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub
#End Region

        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Me.dsxConfigurationsDataSet1.xConfigurations.Rows(0) IsNot Nothing Then
                ' Once an insert is saved, the mode becomes Update and the control styles are
                ' reapplied.
                If Me.m_BaseMethods.IsInsert Then

                    Me.m_Mode = DeklaritMode.Update
                    Me.m_BaseMethods.Mode = Me.m_Mode
                    Me.m_BaseMethods.FormLoadStyle()

                End If
            End If
        End Sub

        Private Function InValidState() As Boolean
            ' Returns True only when the work item is active and EndEditBindingSource commits the
            ' pending edit. It also needs delete mode or no validator errors. For example, in
            ' insert mode one field error gives False, so no command acts.
            If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(bindingSourcexConfigurations, m_Controller.WorkItem, Me) Then
                    Return (m_BaseMethods.IsDelete OrElse Not errorProviderValidator1.HasErrors)
                End If
            End If
            Return False
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

#Region "Handlers"
        'Handlers' 
        Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' These handlers only forward to the helper, passing the current row so that it acts
            ' on the record shown.
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub

        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Selecting all text on entry makes typing replace the whole number instead of
            ' inserting into it.
            Dim ctrl As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            ctrl.SelectAll()
        End Sub
#End Region

    End Class

End Namespace
