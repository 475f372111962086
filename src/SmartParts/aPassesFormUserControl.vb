' Edits one record of the aPasses data set in a composite UI form, with validation and save,
' delete and close commands. The injected aPassesController supplies the data set, the work item
' and persistence. Initialize must be called after injection: it binds to the controller's data
' set, builds a GenericFormClass helper and picks or creates the current row. The command handlers
' validate through InValidState and then call the controller's Update. ResumeBindingPostUpdate
' switches a saved insert into update mode.
Option Explicit On 

Imports DeKlarit.Practices.CompositeUI
Imports NetAdvantage.Controllers
Imports Microsoft.Practices.ObjectBuilder
Imports ValtatiaGeneric.aPassesDataSet
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports DeKlarit.Win.Helper
Imports DeklaritLibrary
Imports Infragistics.Win
Imports Deklarit.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Infragistics.Win.Misc
Imports Deklarit.Practices.CompositeUI.CommandAdapter
Imports Deklarit.Resources
Imports System.ComponentModel

Namespace SmartParts

    <SmartPart()> _
    Partial Public Class aPassesFormUserControl
        Implements IBusinessComponentUserControl

        ''' <summary>
        ''' Set by the object builder through the aPassesController property. Every command, and
        ''' Initialize itself, dereferences it, so it must be injected before any of them run.
        ''' </summary>
        Private m_Controller As aPassesController

#Region " My Variables "

#Region "Constructors"

        Public Sub New()
            MyBase.New()

            'This call is required by the Win Form Designer.
            InitializeComponent()
            Localize()
            SetSize()
        End Sub

#End Region
#Region " Localize Strings "

        Private Sub Localize()
          Me.label1PassDescription.Text = NetAdvantage.StringResources.aPassesPassDescriptionDescription
        End Sub

#End Region
#Region " SetSize "

        Private Sub SetSize()

        End Sub

#End Region
#End Region

#Region "Dependency injection"
        <CreateNew()> _
        <Browsable(False)> _
        Public Property aPassesController() As aPassesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As aPassesController)
                m_Controller = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Initialize overwrites the stored mode with its own argument, so setting this property
        ''' beforehand has no lasting effect on the form.
        ''' </summary>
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

        ''' <summary>
        ''' This handler has no Handles clause here, so it only runs if it is attached elsewhere.
        ''' Making the control its ErrorProvider's container lets error icons be placed on this
        ''' control's child controls.
        ''' </summary>
        Private Sub aPassesFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            Me.Text = NetAdvantage.StringResources.aPassesDescription
            Me.errorProvider1.ContainerControl = Me
        End Sub

#Region " Required variables "
        ''' <summary>
        ''' Created in Initialize, so the context menu, tooltip and null-item handlers need
        ''' Initialize to have run first.
        ''' </summary>
        Dim m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = NetAdvantage.StringResources.aPassesDescription
        Private dsaPassesDataSet1 As ValtatiaGeneric.aPassesDataSet
        Private m_CurrentRow As aPassesRow
        Private m_Mode As DeklaritMode
        ''' <summary>
        ''' Passed to GenericFormClass as an empty list, because this form has no child grids.
        ''' </summary>
        Private m_DataGrids As New ArrayList
        Private m_FirstLevelName As String = "aPasses"
        Private m_AutoNumber As Boolean = True
        ''' <summary>
        ''' Kept from Initialize so that SaveAndNew can copy the same foreign key values into each
        ''' new row.
        ''' </summary>
        Private m_ForeignKeys As DataRow
        Private bindingSourceaPasses As BindingSource
#End Region

        ''' <summary>
        ''' ChangeBinding runs first because dsaPassesDataSet1 is Nothing until it does, and the
        ''' GenericFormClass constructor reads that data set's columns. In update, delete or select
        ''' mode, or when copying, the form edits the first existing row. Only a plain insert adds a
        ''' new row through the binding source.
        ''' </summary>
        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize
            ChangeBinding()

            m_ForeignKeys = foreignKeys

            'modal whenever in this form does not use DeklaritViewFactory
            'to open another windows (instead do it using Activator),
            'so every opened window should register binding sources in state
            'that handles form's controls. (All controls accessed by names)
            RegisterBindingSources()

            m_Mode = mode
            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, _
                                                m_FirstLevelName, _
                                                "aPasses", m_Mode, _
                                                dsaPassesDataSet1, _
                                                dsaPassesDataSet1.aPasses.Columns, Controls, m_DataGrids, m_AutoNumber)

            m_BaseMethods.FormLoadStyle()

            ' Select Case True takes the first case whose expression is True, so any one of these
            ' flags selects row 0.
            Select Case True
                Case m_BaseMethods.IsUpdate, m_BaseMethods.IsDelete, m_BaseMethods.IsSelect, isCopy
                    m_CurrentRow = dsaPassesDataSet1.aPasses(0)
            End Select

            If m_BaseMethods.IsInsert AndAlso Not isCopy Then
                ' If IsCopy Is called when mode Is insert
                ' this form instance (and controls values) is build with the same values
                ' than copied form
                m_CurrentRow = CType(bindingSourceaPasses.AddNew(), DataRowView).Row

                ' CopyForeignKeyValues returns the names of the columns it filled from
                ' foreignKeys. Those values come from the caller, so their editors and labels are
                ' locked and hidden to keep the user from changing them.
                For Each column As String In DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(column, True)
                    m_BaseMethods.GetLabelControl(column).Visible = False
                    m_BaseMethods.GetControl(column).Visible = False
                Next
            End If

            SetFocusInFirstField()

        End Sub

        Private Sub SetFocusInFirstField()
          Me.textPassDescription.Focus()
        End Sub

        ''' <summary>
        ''' The key joins the data set name and the table name. The Contains check keeps a second
        ''' call on the same work item from adding a duplicate entry.
        ''' </summary>
        Private Sub RegisterBindingSources()
            If Not Me.m_Controller.WorkItem.Items.Contains("aPasses|aPasses") Then
                Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaPasses, "aPasses|aPasses")
            End If
        End Sub

        ''' <summary>
        ''' Both the binding source and the local field have to point at the controller's current
        ''' data set. SaveAndNew calls this after replacing that data set.
        ''' </summary>
        Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
            Me.bindingSourceaPasses.DataSource = Me.m_Controller.DataSet
            Me.dsaPassesDataSet1 = Me.m_Controller.DataSet
        End Sub

        <LocalCommandHandler("Close")> _
        Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Setting DialogResult on the modal parent form closes it. Validation must pass first.
            If Me.InValidState() Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End Sub

        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.InValidState() Then
                Me.m_Controller.Update(Me)
            End If
        End Sub


        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.InValidState() Then
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub


        ''' <summary>
        ''' After a successful save, the controller gets a fresh data set holding one empty row, and
        ''' the form rebinds to it. That row becomes the current row and gets the original foreign
        ''' keys. The helper's mode is not changed here.
        ''' </summary>
        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
            If Me.InValidState() Then
                If Me.m_Controller.Update(Me) Then
                    Me.m_Controller.DataSet = New ValtatiaGeneric.aPassesDataSet
                    Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                    Me.ChangeBinding()

                    m_CurrentRow = Me.m_Controller.DataSet.aPasses(0)

                    Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)

                    Me.SetFocusInFirstField()
                End If
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
            ' InValidState returns True in delete mode even when there are validation errors.
            ' Every row is marked deleted before a single Update call sends the deletions.
            If Me.InValidState() Then

                For Each dr As DataRow In dsaPassesDataSet1.aPasses.Rows
                    dr.Delete()
                Next
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = DialogResult.OK
                End If
            End If
        End Sub


        ''' <summary>
        ''' After the first successful save of an inserted row, the form moves to update mode.
        ''' FormLoadStyle then restyles the controls, so later saves update that row instead of
        ''' inserting it again.
        ''' </summary>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            'Hacer bind de nuevo del DS con los datos que acaban de ser borrados
            If dsaPassesDataSet1.aPasses.Rows(0) IsNot Nothing Then
                If m_BaseMethods.IsInsert Then
                    m_Mode = DeklaritMode.Update
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns False when the work item is not active or when pending binding-source edits
        ''' cannot be ended. Otherwise it returns True in delete mode, and in other modes only when
        ''' errorProviderValidator1 reports no errors.
        ''' </summary>
        Private Function InValidState() As Boolean
            If Me.m_Controller.WorkItem.Status = WorkItemStatus.Active Then
                If GenericFormClass.EndEditBindingSource(bindingSourceaPasses, Me.m_Controller.WorkItem, Me) Then
                    Return (Me.m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors)
                End If
            End If
            Return False
        End Function

        Private Sub ShowMessage(ByVal msg As String)
            MessageBox.Show( _
                msg, _
                Me.m_FrameworkDescription, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information _
            )
        End Sub

        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub


        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub

        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub

        ''' <summary>
        ''' Selecting the whole value on entry lets typing replace it. The cast means this handler
        ''' may only be attached to UltraNumericEditor controls.
        ''' </summary>
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim nEditor As UltraNumericEditor
            nEditor = CType(sender, UltraNumericEditor)
            nEditor.SelectAll()
        End Sub

    End Class

End Namespace
