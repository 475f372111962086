Option Strict On
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Win
Imports DeKlarit.Win.Helper
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data
Imports Infragistics.Win.UltraWinEditors
Imports ValtatiaGeneric
Imports ValtatiaGeneric.aTestTypesDataSet
Imports ValtatiaGeneric.aTestTypesDataSetTableAdapters
Imports NetAdvantage.Controllers


Namespace SmartParts


<SmartPartAttribute()> Public Class aTestTypesFormUserControl : Inherits UserControl
Implements IBusinessComponentUserControl

    Private m_Controller As aTestTypesController
    Private dsaTestTypesDataSet1 As aTestTypesDataSet
    Private m_BaseMethods As DeKlarit.Win.Helper.GenericFormClass
    Private m_FrameworkDescription As String = StringResources.aTestTypesDescription
    Private m_CurrentRow As aTestTypesDataSet.aTestTypesRow
    Private m_Mode As DeklaritMode
    Private m_DataGrids As New ArrayList
    Private m_FirstLevelName As String = "aTestTypes"
    Private m_AutoNumber As Boolean = True
    Private m_ForeignKeys As DataRow

#Region "Form"
    ''' <summary>
    ''' Constructor de la clase
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Localize()
        SetSize()
        
    End Sub

    ''' <summary>
    ''' Localiza (pone a mano) aquellos items de UI que todavia no han sido
    ''' incluidos en el buildup de la aplicacion. Se llama desde el contructor.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Localize()


        ' This replaces the designer's fixed label text with the resource string.
        label1TestTypeDescription.Text = StringResources.aTestTypesTestTypeDescriptionDescription

    End Sub

    Private Sub SetSize()

    End Sub

    ''' <summary>
    ''' Utilizada para pasar la referencia del controlador
    ''' </summary>
    ''' <value>Referencia al Controlador(aTestTypesController)</value>
    ''' <returns>Referencia al Controlador(aTestTypesController)</returns>
    ''' <remarks></remarks>
    <CreateNew(), System.ComponentModel.Browsable(False)> Public Property aTestTypesController() As aTestTypesController
        Get
            Return m_Controller
        End Get
        Set(ByVal Value As aTestTypesController)
            m_Controller = Value
        End Set
    End Property


    ''' <summary>
    ''' Obtiene o establece si es formulario de ALTA, BAJA, SELECT o UPDATE.
    ''' </summary>
    Public Property Mode() As DeKlaritMode Implements IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal Value As DeKlaritMode)
            Me.m_Mode = Value
        End Set
    End Property

    ''' <summary>
    ''' Registro de Controles, no necesario en esta version
    ''' </summary>
    ''' <remarks>Registro de Controles, no necesario en esta version</remarks>
    ''' 
    <OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls

    End Sub

    ''' <summary>
    ''' Se produce cuando se carga el formulario
    ''' </summary>
    Private Sub aTestTypesFormUserControl_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Text = StringResources.aTestTypesDescription
        ' The error provider needs its container to place error icons beside the bound controls.
        Me.errorProvider1.ContainerControl = Me

    End Sub

    Private Sub SetFocusInFirstField()
        Me.textTestTypeDescription.Focus()

    End Sub

    ''' <summary>
    ''' Inicializa el control. Este metodo se invoca al visualizar el panel
    ''' En este punto se produce el asociar las BindingSources del panel 
    ''' con los Data Sources. Realiza la carga del Data Set.
    ''' </summary>
    ''' <remarks></remarks>
        Public Sub Initialize(ByVal mode As DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements IBusinessComponentUserControl.Initialize

            ' ChangeBinding must run first. It replaces dsaTestTypesDataSet1 with the controller's
            ' DataSet, and GenericFormClass and the row lookups below read that field.
            ChangeBinding()

            m_ForeignKeys = foreignKeys
            RegisterBindingSources()
            ' The mode is set before GenericFormClass is built because its constructor takes
            ' m_Mode.
            m_Mode = mode
      
            m_BaseMethods = New DeKlarit.Win.Helper.GenericFormClass(m_FrameworkDescription, m_FirstLevelName, _
                                                            "aTestTypes", m_Mode, Me.dsaTestTypesDataSet1, _
                                                            Me.dsaTestTypesDataSet1.aTestTypes.Columns, Me.Controls, m_DataGrids, m_AutoNumber)

            m_BaseMethods.FormLoadStyle()
      
            If m_BaseMethods.IsUpdate() OrElse m_BaseMethods.IsDelete() OrElse m_BaseMethods.IsSelect() OrElse isCopy Then
                ' Update, delete, select and copy assume the controller's DataSet already holds
                ' the record as row 0. An empty table makes this index fail.
                Me.m_CurrentRow = Me.dsaTestTypesDataSet1.aTestTypes(0)
            End If

            ' A copy in Insert mode keeps the loaded row 0 instead of adding a blank row.
            If m_BaseMethods.IsInsert AndAlso Not (isCopy) Then
                ' The row is added through the BindingSource so the bound editor points at it as
                ' the current item.
                m_CurrentRow = CType(CType(Me.bindingSourceaTestTypes.AddNew(), DataRowView).Row, aTestTypesDataSet.aTestTypesRow)
                ' Foreign key values come from the caller and cannot be edited here. Their fields
                ' are made read-only and hidden together with their labels.
                For Each fkField As String In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, foreignKeys)
                    m_BaseMethods.SetReadOnly(fkField, True)
                    m_BaseMethods.GetLabelControl(fkField).Visible = False
                    m_BaseMethods.GetControl(fkField).Visible = False
                Next
            End If
            'Focus
            SetFocusInFirstField()
        End Sub

    ''' <summary>
    ''' Registra la BindingSource del Controller para que pueda ser utilizada en los DataBindings
    ''' del DesingTime de la herramienta de generacion
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RegisterBindingSources()
        ' This check keeps a second Initialize call from adding the BindingSource to the WorkItem
        ' again under the same key.
        If Not Me.m_Controller.WorkItem.Items.Contains("aTestTypes|aTestTypes") Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourceaTestTypes, "aTestTypes|aTestTypes")
        End If
    End Sub

    Public Sub ChangeBinding() Implements IBusinessComponentUserControl.ChangeBinding
        bindingSourceaTestTypes.DataSource = Me.m_Controller.DataSet
        Me.dsaTestTypesDataSet1 = Me.m_Controller.DataSet
    End Sub
#End Region

    '----------------------------------------------
    '   TOOLBAR ACTIONS HANDLERS                   
    '----------------------------------------------

#Region "TOOLBAR ACTIONS HANDLERS"

    '------------------------------------------------
    '  CopyGrid Action Handler Section               
    '------------------------------------------------
    ''' <summary>
    ''' Close Grid Action Handler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("Close")> Public Sub Close(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' Close sets DialogResult to OK without saving, so any pending changes are not
            ' written.
            Me.ParentForm.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Save Grid Action Handler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("Save")> Public Sub Save(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.Update(Me)
        End If
    End Sub

    ''' <summary>
    ''' Save And Close Grid Action Handler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("SaveAndClose")> Public Sub SaveAndClose(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' The dialog closes only when Update reports success.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' Save And New Grid Action Handler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("SaveAndNew")> Public Sub SaveAndNew(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            If Me.m_Controller.Update(Me) Then
                ' A fresh DataSet drops the saved row instead of editing it. AddEmptyRow puts a
                ' blank row at index 0, and the controls rebind to it.
                Me.m_Controller.DataSet = New aTestTypesDataSet

                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)

                Me.ChangeBinding()

                m_CurrentRow = CType(Me.m_Controller.DataSet.aTestTypes(0), aTestTypesDataSet.aTestTypesRow)

                ' The new blank row gets the same parent keys as the first record. The field
                ' visibility set in Initialize is left as it was.
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(Me.m_CurrentRow, m_ForeignKeys)

                SetFocusInFirstField()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Remove Grid Action Handler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("DeleteInstance")> Public Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' Every row in the table is marked deleted, and nothing is removed from the database
            ' until Update succeeds below.
            For Each row As DataRow In Me.dsaTestTypesDataSet1.aTestTypes.Rows
                row.Delete()
            Next

            ' The dialog closes only when the delete was saved. On failure the form stays open.
            If m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resume Binding Post Update
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate

        If Not Me.dsaTestTypesDataSet1.aTestTypes.Rows(0) Is Nothing Then

            ' After a new record has been saved, the form switches to Update mode and is restyled,
            ' so later saves update that row instead of inserting another.
            If Me.m_BaseMethods.IsInsert Then
                Me.m_Mode = DeklaritMode.Update
                Me.m_BaseMethods.Mode = Me.m_Mode
                Me.m_BaseMethods.FormLoadStyle()
            End If

        End If

    End Sub

    Private Function InValidState() As Boolean
        ' When the WorkItem is not Active, every toolbar action and link handler does nothing.
        If m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            ' Pending edits are committed to the row before the error check. If the commit fails,
            ' the action is cancelled.
            If GenericFormClass.EndEditBindingSource(Me.bindingSourceaTestTypes, Me.m_Controller.WorkItem, Me) Then

                ' Validation errors block every action except delete: in Delete mode this returns
                ' True even when errorProviderValidator1 reports errors.
                Return Not (Not (Me.m_BaseMethods.IsDelete) AndAlso Me.errorProviderValidator1.HasErrors)

            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Abre una ventana filtrada por la relacion entre dos objetos
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("NewaTests")> Public Sub NewaTestsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            ' m_CurrentRow supplies the key that links the new tests to this test type.
            m_Controller.NewaTests(Me.m_CurrentRow)
        End If
    End Sub

    ''' <summary>
    ''' Abre una ventana (full window) filtrada por la relacion entre dos objetos
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    <LocalCommandHandler("ViewaTests")> Public Sub ViewaTestsHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If InValidState() Then
            m_Controller.ViewaTests(Me.m_CurrentRow)
        End If
    End Sub

    Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)


    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.m_BaseMethods.ContextMenu1PopupBase(Me.contextMenu1, Me.m_CurrentRow)

    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.m_BaseMethods.MouseEnterTextBase(Me.toolTip1, Me.m_CurrentRow, sender)

    End Sub
    
    Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Dim editor As UltraNumericEditor = CType(sender, UltraNumericEditor)
        ' All text is selected on entry so that typing replaces the current number.
        editor.SelectAll()
    End Sub
#End Region

End Class
End Namespace
