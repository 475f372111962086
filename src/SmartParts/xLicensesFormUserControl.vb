Imports System.Collections
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Collections
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports System.Windows.Forms

Imports NetAdvantage.Controllers

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Namespace SmartParts
<SmartPart( )> _
Partial Public Class xLicensesFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

    Private m_Controller As xLicensesController
    Private dsxLicensesDataSet1 As ValtatiaGeneric.xLicensesDataSet

    Private m_BaseMethods As GenericFormClass

    Private m_FrameworkDescription As String

    Private m_CurrentRow As ValtatiaGeneric.xLicensesDataSet.xLicensesRow
    Private m_Mode As DeklaritMode

    Private m_DataGrids As ArrayList

    Private m_FirstLevelName As String
    Private m_AutoNumber As Boolean

    Private m_ForeignKeys As DataRow

    ''Code Format Constructor
    Public Sub New()
        MyBase.New()

        ''Code Format Control Component Initialization
        Me.components = Nothing

        ''Code Format Localized Name property
        Me.m_FrameworkDescription = NetAdvantage.StringResources.xLicensesDescription
        ''Code Format Create Control Arrays
        Me.m_DataGrids = New ArrayList
        ''Code Format Change the name to m_firstLevelName (Singular name of the table)
        Me.m_FirstLevelName = "xLicenses"
        Me.m_AutoNumber = False
        ''End of variables

        InitializeComponent()
        ''Code Format SetSize routine created for changing property values of the controls that are not resized correctly when this control is used as a smart part.
        Me.Localize()
        Me.SetSize()
    End Sub

    ''' <summary>
    ''' Runs after InitializeComponent; otherwise the designer's fixed label texts would overwrite
    ''' the localized ones.
    ''' </summary>
    Private Sub Localize()
        Me.label1LicenseKey.Text = StringResources.xLicensesLicenseKeyDescription
        Me.label1LicenseValue.Text = StringResources.xLicensesLicenseValueDescription
        Me.label1LicenseDate.Text = StringResources.xLicensesLicenseDateDescription

    End Sub

    ''Code Format SetSize routine created for changing property values of the controls that are not resized correctly when this control is used as a smart part.
    Private Sub SetSize()
    End Sub

    ''' <summary>
    ''' The CreateNew attribute has the builder supply a new controller when this smart part is
    ''' built.
    ''' </summary>
    <CreateNew( ), Browsable(False)> _
    Public Property xLicensesController() As xLicensesController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal value As xLicensesController)
            Me.m_Controller = value
        End Set
    End Property

    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            Me.m_Mode = value
        End Set
    End Property

    <OnBuiltUp( )> _
    Public Sub RegisterUserControls( ) Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

    Private Sub xLicensesFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.xLicensesDescription
        ''Code Format-Insert line: Set the containercontrol in the error provider in order to attach the errors to the control
        Me.errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "xLicenses", Me.m_Mode, dsxLicensesDataSet1, dsxLicensesDataSet1.xLicenses.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = dsxLicensesDataSet1.xLicenses(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            Me.m_CurrentRow = CType(CType(Me.bindingSourcexLicenses.AddNew(), DataRowView).Row, ValtatiaGeneric.xLicensesDataSet.xLicensesRow)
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
        Me.textLicenseKey.Focus()

    End Sub

    Private Sub RegisterBindingSources()
        ' This check registers the binding source under this key only once per work item.
        If Not Me.xLicensesController.WorkItem.Items.Contains("xLicenses|xLicenses") Then
            Me.xLicensesController.WorkItem.Items.Add(Me.bindingSourcexLicenses, "xLicenses|xLicenses")
        End If
    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' The binding source and dsxLicensesDataSet1 must be swapped together, because Delete and
        ' ResumeBindingPostUpdate read the field, not the binding source.
        Me.bindingSourcexLicenses.DataSource = m_Controller.DataSet
        dsxLicensesDataSet1 = m_Controller.DataSet
    End Sub

    <LocalCommandHandler("Close")> _
    Public Sub [Close](ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState( ) Then
            ' Setting DialogResult closes the parent form when it is shown modally. This needs the
            ' control to be hosted in a form.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub [Save](ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState( ) Then
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub [SaveAndClose](ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState( ) Then
            ' A failed update leaves the form open with the user's input intact.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub [SaveAndNew](ByVal sender As Object, ByVal e As EventArgs)
        ' Order matters: a fresh data set gets one empty row, ChangeBinding then points both the
        ' binding source and dsxLicensesDataSet1 at it, and only then is row 0 taken as the
        ' current row. Set Null, the popup menu and the field tips all read that row.
        If Me.InValidState( ) Then
            If m_Controller.Update(Me) Then
                m_Controller.DataSet = New ValtatiaGeneric.xLicensesDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                Me.ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.xLicenses(0)

                ' Carries the saved foreign key values into the new row, so save-and-new stays
                ' under the same parent.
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
        If Me.InValidState( ) Then
            ' Marks every row as deleted; nothing is removed from the store until Update succeeds.
            ' The form closes only when Update returns True.
            For Each erow As DataRow In dsxLicensesDataSet1.xLicenses.Rows
                erow.Delete()
            Next

            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If

    End Sub


    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Me.dsxLicensesDataSet1.xLicenses.Rows.Item(0) IsNot Nothing Then
            ' After a successful insert, the mode switches to Update so that the next save changes
            ' the same record instead of inserting it again.
            If Me.m_BaseMethods.IsInsert Then
                Me.m_Mode = DeklaritMode.Update
                m_BaseMethods.Mode = Me.m_Mode
                'sets the state of the form
                m_BaseMethods.FormLoadStyle()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when the work item is Active, the pending edit in the binding source could
    ''' be ended, and either the form is in delete mode or the validator holds no errors. Delete
    ''' mode skips the field checks so a record with invalid fields can still be removed.
    ''' </summary>
    Private Function InValidState( ) As Boolean
        ' ''paso 1: El estado del workitem debe ser workitemstatus.active
        If (Me.m_Controller.WorkItem.Status = WorkItemStatus.Active) Then

            ' '' if editing cannot be stopped --> possibly invalid state
            If GenericFormClass _
                   .EndEditBindingSource(Me.bindingSourcexLicenses, Me.m_Controller.WorkItem, Me) Then

                If Me.m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'METHODS - SetNull Item Click
        'Next Line: change the m_CurrentRow type according to the working table: If it is a sub form, just address
        'the current row (check the base class in order to see in which object it is defined).
        'Otherwise, indicate the DataSet where it can find the working table + current row
        Me.m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        'METHODS - Popup event
        'Next Line: change the m_CurrentRow type according to the working table: If it is a sub form, just address
        'the current row (check the base class in order to see in which object it is defined).
        'Otherwise, indicate the DataSet where it can find the working table + current row
        Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        'Next Line:The first argument should be the Tooltip's name
        'the second argument is the same used in the Popup event
        'the third argument is the control whose MouseEnter event was raised
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)

    End Sub

    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim numericEnter As UltraNumericEditor = CType(sender, UltraNumericEditor)
        numericEnter.SelectAll()
    End Sub

End Class

End Namespace
