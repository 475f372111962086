' Provides an editing form for a single postcode record, bound to the dataset owned by an injected
' controller and exposed as a composite UI smart part. The controller must be assigned before
' Initialize, which binds to the controller's dataset, registers the binding source in the work
' item, and builds a GenericFormClass helper that drives styling, read-only state and control
' lookup for the current mode. Initialize also picks the row being edited: an existing first row,
' or a fresh row carrying copied parent foreign keys. Every command handler first calls
' InValidState to commit pending edits and check validation, then delegates the save, delete or
' child-navigation work to the controller.
#Region "Namespace"

Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Collections
Imports System.Security
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports SteelManufacturingSystemBusinessFramework
Imports DeKlarit.WinForms.Helper
Imports Infragistics.Win.UltraWinPrintPreview
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport

#End Region

Namespace SmartParts

<SmartPart()> _
Partial Public Class xPostcodesFormUserControl
    Implements IBusinessComponentUserControl


#Region "Declarations/Attributes"
    ''' <summary>
    ''' Set through the xPostcodesController property; ChangeBinding and RegisterBindingSources
    ''' dereference it, so it must be assigned before Initialize runs.
    ''' </summary>
    Private m_Controller As Controllers.xPostcodesController
    ''' <summary>
    ''' Always the controller's current DataSet after ChangeBinding; SaveAndNew swaps in a new
    ''' dataset and rebinds so this field follows it.
    ''' </summary>
    Private dsxPostcodesDataSet1 As ValtatiaGeneric.xPostcodesDataSet
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.xPostcodesDescription
    ''' <summary>
    ''' Row 0 of the table for update, delete, select or copy, or the row created by AddNew on a
    ''' plain insert; child commands, the context menu and tooltips all work against it.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.xPostcodesDataSet.xPostcodesRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "xPostcodes" 'DataTable's name that is represented in the Child DataGrids (Without extension)
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can copy the same parent key values into each fresh row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

#End Region

#Region "Zone Controls"
    Public Sub New()
        ' This call is required by the Windows Form Designer. 
        InitializeComponent()
        'Localize the component
        Localize()
        SetSize()
    End Sub
#End Region

#Region "Localization"
    Private Sub Localize()
        label1PostcodeNumber.Text = StringResources.xPostcodesPostcodeNumberDescription
    End Sub

#End Region

#Region "Set Size"
    Private Sub SetSize()
    End Sub

#End Region

#Region "Properties"

    <Browsable(False), CreateNew()> _
    Public Property xPostcodesController() As Controllers.xPostcodesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As Controllers.xPostcodesController)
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

#Region "User Controls Registration"
    <OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
    End Sub
#End Region

#Region "Form Events"
    Private Sub xPostcodesFormUserControl_Load(ByVal sender As Object, ByVal e As EventArgs)
        Me.Text = StringResources.xPostcodesDescription
        errorProvider1.ContainerControl = Me
    End Sub


#End Region

#Region "Binding Operations"

    ''' <summary>
    ''' ChangeBinding must run before the GenericFormClass constructor, which takes
    ''' dsxPostcodesDataSet1 and its columns; until ChangeBinding runs, that field is Nothing.
    ''' </summary>
    Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
        'Fill UserControl initialization 
        ChangeBinding()
        m_ForeignKeys = foreignKeys
        RegisterBindingSources()
        'Mode 
        m_Mode = mode
        'CreateBaseClass instance 
        m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xPostcodes", m_Mode, dsxPostcodesDataSet1, dsxPostcodesDataSet1.xPostcodes.Columns, Me.Controls, m_DataGrids, m_AutoNumber)
        m_BaseMethods.FormLoadStyle()
        ' For existing records and copies the dataset is expected to already hold the record as
        ' its first row; an empty table here fails on the index.
        If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
            m_CurrentRow = dsxPostcodesDataSet1.xPostcodes(0)
        End If

        ' On a plain insert AddNew appends a row through the binding source so the bound controls
        ' show it; CopyForeignKeyValues fills the columns supplied by the parent and returns their
        ' names, which are locked and hidden so the user cannot change the link.
        If (m_BaseMethods.IsInsert() AndAlso (isCopy = False)) Then
            m_CurrentRow = CType(CType(Me.bindingSourcexPostcodes.AddNew(), DataRowView).Row, ValtatiaGeneric.xPostcodesDataSet.xPostcodesRow)
            'hide the foreign columns labels and controls 
            Dim columnName As String
            For Each columnName In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(columnName, True)
                m_BaseMethods.GetLabelControl(columnName).Visible = False
                m_BaseMethods.GetControl(columnName).Visible = False
            Next
        End If

        'positions the focus in the first textbox 
        SetFocusInFirstField()

    End Sub

#End Region

#Region "Set focus in first textbox"
    Private Sub SetFocusInFirstField()
        textPostcodeNumber.Focus()
    End Sub

#End Region

#Region "Register Binding Sources"
    Private Sub RegisterBindingSources()
        ' The item ID is fixed, so only the first control on a work item registers its binding
        ' source; later calls leave the existing entry in place.
        If (Not m_Controller.WorkItem.Items.Contains("xPostcodes|xPostcodes")) Then
            m_Controller.WorkItem.Items.Add(Me.bindingSourcexPostcodes, "xPostcodes|xPostcodes")
        End If
    End Sub
#End Region

#Region "Change binding to avoid new"
    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        ' Also called from SaveAndNew after the controller's dataset is replaced, so the controls
        ' bind to the new empty row.
        Me.bindingSourcexPostcodes.DataSource = m_Controller.DataSet
        dsxPostcodesDataSet1 = m_Controller.DataSet
    End Sub
#End Region

#Region "Component Handlers"

#Region "LocalCommandHandler for Close Command"
    <LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close saves nothing, but still commits pending edits and refuses to close while
        ' validation errors remain.
        If Not InValidState() Then Return
        Me.ParentForm.DialogResult = DialogResult.OK
        Return
    End Sub
#End Region

#Region "LocalCommandHandler for Save Command"
    <LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return
        'Save the new or modified data 
        m_Controller.Update(Me)
    End Sub
#End Region

#Region "LocalCommandHandler for Save and Close Command"
    <LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return
        'Save the new or modified data 
        Dim result As Boolean = False
        ' Update returns whether the save succeeded; the dialog closes only on success, so a
        ' failed save keeps the user's edits on screen.
        result = m_Controller.Update(Me)
        If result Then Me.ParentForm.DialogResult = DialogResult.OK
    End Sub
#End Region

#Region "LocalCommandHandler for Save and New Command"
    <LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return
        'Save the new or modified data 
        Dim result As Boolean = False
        result = m_Controller.Update(Me)
        If Not result Then Return
        'Create a new dataset 
        m_Controller.DataSet = New ValtatiaGeneric.xPostcodesDataSet
        Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
        'Set the binding again 
        ChangeBinding()
        'Get a new empty row 
        m_CurrentRow = m_Controller.DataSet.xPostcodes(0)
        'Copy Foreign Key Values 
        Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
        'set focus on the first control 
        SetFocusInFirstField()
    End Sub
#End Region

#Region "LocalCommandHandler for Delete Command"
    <LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return
        'Delete the current instance 
        For Each row As DataRow In dsxPostcodesDataSet1.xPostcodes.Rows
            row.Delete()
        Next
        'Save the modified dataset 
        Dim result As Boolean
        result = m_Controller.Update(Me)
        If result Then Me.ParentForm.DialogResult = DialogResult.OK
    End Sub
#End Region

#Region "ResumeBindingPostUpdate"
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
        If (dsxPostcodesDataSet1.xPostcodes.Rows(0) Is Nothing) Then
            Return
        End If
        ' After the first successful insert the mode switches to update, so a second Save updates
        ' the stored record instead of inserting it again; FormLoadStyle reapplies the control
        ' styling for the new mode.
        If m_BaseMethods.IsInsert() Then
            m_Mode = DeklaritMode.Update
            m_BaseMethods.Mode = m_Mode
            m_BaseMethods.FormLoadStyle()
        End If
    End Sub
#End Region

#End Region

#Region "OveridedSaveAndClose"

    ''' <summary>
    ''' Returns True only when the work item is active, ending the edit on the binding source
    ''' succeeds, and either the form is in delete mode or the validator reports no errors. Delete
    ''' mode skips field validation so a record with invalid fields can still be removed.
    ''' </summary>
    Private Function InValidState() As Boolean
        If m_Controller.WorkItem.Status = WorkItemStatus.Active Then
            If GenericFormClass.EndEditBindingSource(bindingSourcexPostcodes, m_Controller.WorkItem, Me) Then
                If (m_BaseMethods.IsDelete() OrElse Not errorProviderValidator1.HasErrors) Then
                    Return True
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If
        ' Reached when the edit ended cleanly but validation errors remain outside delete mode.
        Return False
    End Function
#End Region

#Region "Private Methods"

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, _
            m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Command Handlers"
#Region " For Commands in First Level Child Grids "

#Region "LocalCommandHandler for xAddresses Command"

    <LocalCommandHandler("NewxAddresses")> _
    Public Sub NewxAddressesHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return
        ' The pending edit is committed first, and the current postcode row is passed so the
        ' controller can tie the new address to it.
        m_Controller.NewxAddresses(m_CurrentRow)
    End Sub

    <LocalCommandHandler("ViewxAddresses")> _
    Public Sub ViewxAddressesHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Not InValidState() Then Return
        ' Same validation gate as the new-address command; the controller receives the current row
        ' to choose which addresses to show.
        m_Controller.ViewxAddresses(m_CurrentRow)
    End Sub

#End Region

#End Region
#End Region

#Region "Control Events"

#Region "SetNullItem_Click"
    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The shared helper clears the field chosen from the context menu in the current row.
        m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
    End Sub
#End Region

#Region "ContextMenu1_Popup"
    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
        ' The helper adjusts the context menu items from the current row's state before the menu
        ' opens.
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
    End Sub
#End Region

#Region "MouseEnter_Text"
    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        ' The tooltip text is worked out by the helper from the current row and the control under
        ' the mouse.
        m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
    End Sub
#End Region

#Region "NumericEditor_Enter"
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim textEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        textEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        ' Selecting the whole value on entry lets typing replace the number instead of inserting
        ' into it.
        textEditor.SelectAll()
    End Sub
#End Region

#End Region

End Class

End Namespace
