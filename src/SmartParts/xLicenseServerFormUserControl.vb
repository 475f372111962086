Imports NetAdvantage.Controllers
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Microsoft.Practices.CompositeUI.Commands
Imports Microsoft.Practices.ObjectBuilder
Imports System.ComponentModel
Imports System.Data

Namespace SmartParts
<SmartPart()> _
Partial Public Class xLicenseServerFormUserControl
    Inherits System.Windows.Forms.UserControl
    Implements IBusinessComponentUserControl

#Region "Attributes"

    ''' <summary>
    ''' Controller reference.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private m_Controller As Controllers.xLicenseServerController
    ''' <summary>
    ''' Declared here rather than with the designer fields. ChangeBinding replaces it with the
    ''' controller's dataset.
    ''' </summary>
    Private dsxLicenseServerDataSet1 As ValtatiaGeneric.xLicenseServerDataSet

    ''' <summary>
    ''' Class with the generic methods to operate in the form.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private m_BaseMethods As GenericFormClass

    ''' <summary>
    ''' Text in the title bar of the message boxes
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private m_FrameworkDescription As String = StringResources.xLicenseServerDescription

    ''' <summary>
    ''' xLicenseServer Row object to manipulate the bindingsource xLicenseServer
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private m_CurrentRow As ValtatiaGeneric.xLicenseServerDataSet.xLicenseServerRow

    ''' <summary>
    ''' Control the state of the modes but not define the work flow.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private m_Mode As DeklaritMode

    ''' <summary>
    ''' Collection of the datagrids in the form.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private m_DataGrids As ArrayList = New ArrayList()

    ''' <summary>
    ''' The first level is used to load the DataSet sorted.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private m_FirstLevelName As String = "xLicenseServer"

    ''' <summary>
    ''' Is the primary key AutoNumber an Identity column in the database.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private m_AutoNumber As Boolean = False

    ''' <summary>
    ''' In a Create mode keep the value of the FK when the user click save and new button.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private m_ForeignKeys As System.Data.DataRow

#End Region

    Public Sub New()

        MyBase.New()


        ' InitializeComponent must run first because Localize writes to the labels it creates.
        Me.InitializeComponent()
        Me.Localize()
        Me.SetSize()

    End Sub


#Region "Initialization"
    Private Sub Localize()
        label1LicenseServerKey.Text = StringResources.xLicenseServerLicenseServerKeyDescription
        label1LicenseServerValue.Text = StringResources.xLicenseServerLicenseServerValueDescription
        label1LicenseServerDate.Text = StringResources.xLicenseServerLicenseServerDateDescription
    End Sub

    Private Sub SetSize()

    End Sub

#End Region


#Region "Properties"

    ''' <summary>
    ''' Responsible for access to the Business layer.
    ''' </summary>
    ''' <value>The Value set in the property is store
    ''' in the attribute m_Controller</value>
    ''' <date>03/27/2009</date>
    <Browsable(False)> _
    <CreateNew()> _
    Public Property xLicenseServerController() As Controllers.xLicenseServerController
        Get
            Return m_Controller
        End Get
        Set(ByVal value As Controllers.xLicenseServerController)
            ' With the CreateNew attribute, ObjectBuilder supplies a new controller instance when
            ' the SmartPart is built.
            m_Controller = value
        End Set
    End Property

    ''' <summary>
    ''' Property to control the mode of the form
    ''' </summary>
    ''' <date>03/27/2009</date>
    Public Property Mode() As DeklaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return m_Mode
        End Get
        Set(ByVal value As DeklaritMode)
            m_Mode = value
        End Set
    End Property

#End Region

#Region "Controls"

#End Region


    ''' <summary>
    ''' It is used to Register the User control and be able to add 
    ''' events to the user control in the designer.
    ''' </summary>
    ''' <date>03/27/2009</date>
    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub

    ''' <summary>
    ''' Work around to put a title to message boxes in the framework.
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub xLicenseServerFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.xLicenseServerDescription
        ' Error icons from errorProvider1 are drawn on this control once it has loaded.
        errorProvider1.ContainerControl = Me
    End Sub

    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        ChangeBinding()
        Me.m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        Me.m_Mode = mode
        Me.m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "xLicenseServer", Me.m_Mode, Me.dsxLicenseServerDataSet1, Me.dsxLicenseServerDataSet1.xLicenseServer.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        Me.m_BaseMethods.FormLoadStyle()
        If Me.m_BaseMethods.IsUpdate() OrElse Me.m_BaseMethods.IsDelete() OrElse Me.m_BaseMethods.IsSelect() OrElse isCopy Then
            Me.m_CurrentRow = Me.dsxLicenseServerDataSet1.xLicenseServer(0)
        End If
        If Me.m_BaseMethods.IsInsert() AndAlso Not isCopy Then
            Me.m_CurrentRow = CType(CType(Me.bindingSourcexLicenseServer.AddNew(), DataRowView).Row, ValtatiaGeneric.xLicenseServerDataSet.xLicenseServerRow)
            ' The columns filled from the parent's keys are hidden: the link is not edited here.
            For Each columnName As String In DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                Me.m_BaseMethods.SetReadOnly(columnName, True)
                Me.m_BaseMethods.GetLabelControl(columnName).Visible = False
                Me.m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If
        SetFocusInFirstField()
    End Sub

    ''' <summary>
    ''' Set the focus in the first field in the form to start data entry.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private Sub SetFocusInFirstField()
        textLicenseServerKey.Focus()
    End Sub

    ''' <summary>
    ''' Register the BindingSource of the SmartPart in the WorkItem.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private Sub RegisterBindingSources()
        ' The Contains check stops the same binding source from being added twice under this ID.
        If Not m_Controller.WorkItem.Items.Contains("xLicenseServer|xLicenseServer") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourcexLicenseServer, "xLicenseServer|xLicenseServer")
        End If
    End Sub

    ''' <summary>
    ''' Method to change the DataSource for the BindingSources
    ''' </summary>
    ''' <date>03/27/2009</date>
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' Both the binding source and dsxLicenseServerDataSet1 must point at the controller's
        ' dataset. Delete and ResumeBindingPostUpdate read the field, so updating only one would
        ' act on a stale dataset.
        Me.bindingSourcexLicenseServer.DataSource = m_Controller.DataSet
        Me.dsxLicenseServerDataSet1 = m_Controller.DataSet
    End Sub

    ''' <summary>
    ''' Method associated with the Close toolbar button, to hide the SmartPart
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            ' Close does not call Update. It only checks the state and then closes with OK.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Save changes, invokes validations
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            Me.m_Controller.Update(Me)
        End If
    End Sub

    ''' <summary>
    ''' Save changes, invokes validations, and closes the form
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)

        If InValidState() Then
            ' A failed Update leaves the form open so the user can correct the data.
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save and create a new record in the dataSource
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If InValidState() Then
            If Me.m_Controller.Update(Me) Then
                ' The order matters here. Build a fresh dataset and give it one empty row, then
                ' rebind, and only then take row 0. This keeps m_CurrentRow and the bound controls
                ' on the same new row.
                m_Controller.DataSet = New ValtatiaGeneric.xLicenseServerDataSet
                DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                Me.ChangeBinding()
                m_CurrentRow = m_Controller.DataSet.xLicenseServer(0)
                ' Foreign key values held in m_ForeignKeys carry over from the saved record into
                ' the new one.
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                ' The new record is an insert, so its key can be typed (Update mode keeps it read-only).
                Me.m_Mode = DeklaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
                SetFocusInFirstField()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete the record, invoke validations, save and close the form
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        'Check if the Form is in a valid state.
        If Me.InValidState() Then
            ' Every row in the table is marked, not just the current one. Nothing reaches the
            ' database until Update runs.
            For Each rowMark As DataRow In Me.dsxLicenseServerDataSet1.xLicenseServer.Rows
                rowMark.Delete()
            Next
            ' The dialog closes only when Update returns True. On failure the form stays open with
            ' the rows still marked deleted.
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' Base form call this public method to reset the binding with 
    ''' the BusinessEntity updated during the Save process.
    ''' </summary>
    ''' <date>03/27/2009</date>
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Me.dsxLicenseServerDataSet1.xLicenseServer.Rows(0) IsNot Nothing Then
            ' After an insert the mode becomes Create. It is copied to m_BaseMethods so its form
            ' styling matches this control.
            If m_BaseMethods.IsInsert Then
                m_Mode = DeklaritMode.Insert
                m_BaseMethods.Mode = m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Check if the form is Valid  taking into account the status 
    ''' in the WorkItem and if exist errors in the errorProvider
    ''' </summary>
    ''' <date>03/27/2009</date>
    Private Function InValidState() As Boolean
        ' Commands go ahead only while the WorkItem status is active. Any other status refuses
        ' Close, Save, SaveAndClose, SaveAndNew and Delete.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            ' If ending the edit on the binding source fails, the command is refused before any
            ' validator errors are checked.
            If GenericFormClass.EndEditBindingSource(Me.bindingSourcexLicenseServer, Me.m_Controller.WorkItem, Me) Then
                ' While m_BaseMethods reports a delete, validator errors are ignored, so a record
                ' with invalid fields can still be deleted.
                If Not m_BaseMethods.IsDelete AndAlso errorProviderValidator1.HasErrors Then
                    ' The integers 0 and 1 are converted to False and True by the Boolean return
                    ' type.
                    Return 0
                End If
                Return 1
            End If
            Return 0
        End If
        Return 0
    End Function

    ''' <summary>
    ''' To show message with a general title for Database Connection.
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <date>03/27/2009</date>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Set the textbox in Null.
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender">textbox</param>
    ''' <param name="e">Event arguments</param>
    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' m_CurrentRow must be the row the controls are bound to. Otherwise Set Null clears a
        ' field on a different row.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub

    ''' <summary>
    ''' Context Menu to select the Set Null Option.
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender">context menu </param>
    ''' <param name="e">Event arguments</param>
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, m_CurrentRow)
    End Sub

    ''' <summary>
    ''' Put the tooltip to show the value in full in the screen.
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender">textbox</param>
    ''' <param name="e">Event arguments</param>
    Private Sub mouseEnter_Text(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The tooltip text is taken from m_CurrentRow, so it is only right after SaveAndNew has
        ' reassigned it.
        m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)
    End Sub

    ''' <summary>
    ''' Select all the information when enter in a numeric control.
    ''' </summary>
    ''' <date>03/27/2009</date>
    ''' <param name="sender">Numeric control</param>
    ''' <param name="e">Event arguments</param>
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The sender must be an UltraNumericEditor, or the cast throws.
        CType(sender, UltraNumericEditor).SelectAll()
    End Sub

End Class
End Namespace
