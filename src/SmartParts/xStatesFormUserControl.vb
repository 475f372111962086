' Edits a single xStates record that lives in the controller's dataset, as a smart part inside a
' CompositeUI work item. The controller must be injected before Initialize runs, because
' Initialize calls ChangeBinding and RegisterBindingSources, and both read it. Initialize then
' builds a GenericFormClass helper, which styles the controls for the current mode, and picks or
' creates the current row. The Save, Close, Delete, SaveAndNew and xAddresses commands all pass
' through InValidState first. The save commands then hand the work to the controller's Update.
' ResumeBindingPostUpdate switches a freshly inserted record into update mode.
Option Strict On
Option Explicit On

Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinToolTip
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Namespace SmartParts
<SmartPart()> _
Partial Public Class xStatesFormUserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

#Region "Attributes"

    ''' <summary>
    ''' Filled in by the xStatesController property when the part is built, and read by almost every
    ''' method, so it must be set before Initialize.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.xStatesController
    ''' <summary>
    ''' Replaced by ChangeBinding so that it always points at the controller's current dataset.
    ''' </summary>
    Private dsxStatesDataSet1 As ValtatiaGeneric.xStatesDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.xStatesDescription
    ''' <summary>
    ''' Row under edit, which the context menu, tooltip and xAddresses commands all act on.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.xStatesDataSet.xStatesRow
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "xStates"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so that SaveAndNew can copy the same parent key values into each new
    ''' row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

#End Region

#Region "New"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Localize()
        SetSize()

    End Sub

    Private Sub Localize()
        'form controls
        label1StateName.Text = StringResources.xStatesStateNameDescription
      
    End Sub

    Private Sub SetSize()

    End Sub
#End Region

#Region "Controller Creation"
    ''' <summary>
    ''' CreateNew makes ObjectBuilder create a fresh controller and assign it through this setter
    ''' during build-up.
    ''' </summary>
    <CreateNew()> _
    <Browsable(False)> _
    Public Property xStatesController() As NetAdvantage.Controllers.xStatesController 
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xStatesController )
            m_Controller = Value
        End Set
    End Property
#End Region

#Region "Mode from controller"
    Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode  Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
            Me.m_Mode = Value
        End Set
    End Property
#End Region

#Region "User Control Registry"
    ''' <summary>
    ''' Runs after build-up because of OnBuiltUp; the body is empty.
    ''' </summary>
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls

    End Sub

#End Region


#Region "User control Initialization"

    Private Sub xStatesFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.xStatesDescription
        ' Lets the error provider locate the bound controls inside this control.
        Me.errorProvider1.ContainerControl = Me
    End Sub

    ''' <summary>
    ''' For update, delete, select or copy, the dataset must already hold at least one row, because
    ''' Item(0) is taken as the record. For a plain insert, a new row is added through the binding
    ''' source instead.
    ''' </summary>
    Public Overloads Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize
        'get a reference to the dataset
        ChangeBinding()
        'get a reference to the foreigh keys row
        m_ForeignKeys = foreignKeys
        'register binding sources
        RegisterBindingSources()
        Me.m_Mode = mode
        ' The helper gets the dataset, its columns and the control collection, so it can apply
        ' mode-specific styling and look up controls by name.
        m_BaseMethods = New GenericFormClass(Me.m_FrameworkDescription, Me.m_FirstLevelName, "xStates", Me.m_Mode, Me.dsxStatesDataSet1, dsxStatesDataSet1.xStates.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)

        m_BaseMethods.FormLoadStyle()

        ' load or create the current row
        If m_BaseMethods.IsUpdate OrElse m_BaseMethods.IsDelete OrElse m_BaseMethods.IsSelect OrElse isCopy Then
            m_CurrentRow = dsxStatesDataSet1.xStates.Item(0)
        End If
        If m_BaseMethods.IsInsert AndAlso Not isCopy Then
            m_CurrentRow = DirectCast(DirectCast(bindingSourcexStates.AddNew(), DataRowView).Row, ValtatiaGeneric.xStatesDataSet.xStatesRow)
            ' set the foreign keys values 
            For Each aControlName As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(aControlName, True)
                m_BaseMethods.GetLabelControl(aControlName).Visible = False
                m_BaseMethods.GetControl(aControlName).Visible = False
            Next
        End If
        Me.SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textStateName.Focus()
    End Sub

  ''' <summary>
  ''' The Contains check avoids adding the same key twice when Initialize runs again.
  ''' </summary>
  Private Sub RegisterBindingSources()
        If Not m_Controller.WorkItem.Items.Contains("xStates|xStates") Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourcexStates, "xStates|xStates")
        End If
    End Sub

    ''' <summary>
    ''' Points the binding source and the local field at one dataset object, so edits in the
    ''' controls land in the rows the controller saves.
    ''' </summary>
    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        bindingSourcexStates.DataSource = m_Controller.DataSet
        Me.dsxStatesDataSet1 = m_Controller.DataSet
    End Sub
#End Region

#Region "Frame Commands"

    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only closes the dialog with OK; nothing is saved here.
        If InValidState() Then
            'notify the the DialogResult to OK
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' The result of Update is not checked, so the form stays open whether or not the save
            ' worked.
            m_Controller.Update(Me)
        End If
    End Sub

    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            'if the user chose to save
            If m_Controller.Update(Me) Then
                'notify the the DialogResult to OK
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        ' After a successful save, the form starts a new record: a new dataset with one empty row,
        ' a rebinding, the foreign keys copied again and Insert mode restyled.
        If InValidState() Then
            'update the data
            If m_Controller.Update(Me) Then
                'reinitialized for new data insertion
                m_Controller.DataSet = New ValtatiaGeneric.xStatesDataSet
                DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                ' get a reference to the dataset
                ChangeBinding()
                'asign the current row (for treatment of errors)
                m_CurrentRow = m_Controller.DataSet.xStates(0)
                ' set the foreign keys values 
                DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                Me.m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Insert
                m_BaseMethods.Mode = Me.m_Mode
                m_BaseMethods.FormLoadStyle()
                Me.SetFocusInFirstField()
            End If
        End If
    End Sub

    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Every row in the table is marked deleted before Update, and the dialog closes only if
        ' Update reports success.
        If InValidState() Then
            'mark the record to be deleted
            For Each aRowinxStates As DataRow In dsxStatesDataSet1.xStates.Rows
                aRowinxStates.Delete()
            Next
            'update the data
            If m_Controller.Update(Me) Then
                'notify the the DialogResult to OK
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If

        End If
    End Sub

#End Region

#Region "Resume binding post update"
    ''' <summary>
    ''' Called after an update. If the form was inserting, it switches to Update mode so that a
    ''' later save changes the stored row instead of inserting it again.
    ''' </summary>
    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        If dsxStatesDataSet1.xStates.Rows.Item(0) IsNot Nothing Then
            If m_BaseMethods.IsInsert Then
                Me.m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update
                m_BaseMethods.Mode = Me.m_Mode
                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub
#End Region

#Region "Validations"
    ''' <summary>
    ''' Returns True only when the work item is active and EndEditBindingSource commits pending
    ''' edits. It also needs either Delete mode or no errors on the validator. Delete mode skips the
    ''' error check, because no controls log errors in that mode.
    ''' </summary>
    Private Function InValidState() As Boolean
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(Me.bindingSourcexStates, m_Controller.WorkItem, Me) Then
                'if the mode is delete the error provider has no controls logged
                Return (m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors)
            End If
        End If
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Uses the xStates description as the message box caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#Region "Ownings"

    ''' <summary>
    ''' Passes the current row to the controller as the parent of the new xAddresses record.
    ''' </summary>
    <LocalCommandHandler("NewxAddresses")> _
    Public Sub NewxAddressesHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.NewxAddresses(m_CurrentRow)
        End If
    End Sub

    <LocalCommandHandler("ViewxAddresses")> _
    Public Sub ViewxAddressesHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.ViewxAddresses(m_CurrentRow)
        End If
    End Sub

#End Region

#Region "Context Menu"
    ''' <summary>
    ''' The base helper receives the clicked item and the current row, so it can null out the
    ''' matching field.
    ''' </summary>
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    ''' <summary>
    ''' Lets the helper build the menu items that fit the current row before the menu shows.
    ''' </summary>
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)
    End Sub
#End Region

    ''' <summary>
    ''' The tooltip text comes from the helper, based on the hovered control and the current row.
    ''' </summary>
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
       m_BaseMethods.MouseEnterTextBase(toolTip1, Me.m_CurrentRow, sender)
    End Sub

    ''' <summary>
    ''' Selecting all text on entry lets typing replace the whole value.
    ''' </summary>
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim numericEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        numericEditor.SelectAll()
    End Sub
End Class
End Namespace
