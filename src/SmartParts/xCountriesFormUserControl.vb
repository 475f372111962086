' Hosts a composite-UI smart part that edits one xCountries record bound to the controller's
' dataset. The controller must be injected before Initialize runs, because Initialize rebinds to
' the controller's DataSet, publishes the binding source in the work item, builds the
' GenericFormClass helper, and picks the current row (row 0 when editing, or a new bound row on
' insert). Each command handler first calls InValidState, which commits pending edits and checks
' validation. Only then does it call the controller's Update, and a successful save or delete sets
' the parent form's DialogResult to OK, which closes it. After an insert is saved,
' ResumeBindingPostUpdate switches the form to Update mode.
Imports DeklaritLibrary.BusinessEntities
Imports ValtatiaGeneric
Imports DeKlarit.Win.Helper
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Namespace SmartParts
<Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class xCountriesFormUserControl
    Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl

    ''' <summary>
    ''' Filled through the xCountriesController property; Initialize, ChangeBinding,
    ''' RegisterBindingSources and every command handler dereference it, so it must be set before
    ''' any of them runs.
    ''' </summary>
    Private m_Controller As NetAdvantage.Controllers.xCountriesController

#Region " Declaration "

    'cada formas tiene clase base que maneja las siguientes operaciones 
    Private dsxCountriesDataSet1 As ValtatiaGeneric.xCountriesDataSet

    ''' <summary>
    ''' Created only in Initialize, so the context-menu, tooltip and post-update handlers that call
    ''' it need Initialize to have run first.
    ''' </summary>
    Private m_BaseMethods As GenericFormClass
    Private m_FrameworkDescription As String = StringResources.xCountriesDescription
    ''' <summary>
    ''' The record that the context menu, tooltips and address commands act on; Initialize assigns
    ''' it, and SaveAndNew reassigns it to the fresh empty row.
    ''' </summary>
    Private m_CurrentRow As ValtatiaGeneric.xCountriesDataSet.xCountriesRow
    Private m_Mode As Deklarit.Practices.CompositeUI.DeklaritMode
    ''' <summary>
    ''' Handed to GenericFormClass together with the form's controls.
    ''' </summary>
    Private m_DataGrids As New ArrayList()
    Private m_FirstLevelName As String = "xCountries"
    Private m_AutoNumber As Boolean = True
    ''' <summary>
    ''' Kept from Initialize so SaveAndNew can copy the same parent key values into each fresh row.
    ''' </summary>
    Private m_ForeignKeys As DataRow

#End Region

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Runs after InitializeComponent because the labels it sets must already exist.
        Me.Localize()
        Me.SetSize()

    End Sub

#Region " Multilanguage "
    Private Sub Localize()

        'Descripciones
        'labelCountryCode
        Me.label1CountryCode.Text = StringResources.xCountriesCountryCodeDescription
        'labelCountryName
        Me.label1CountryName.Text = StringResources.xCountriesCountryNameDescription

    End Sub

#End Region

#Region "Set Sizes"

    Private Sub SetSize()

    End Sub

#End Region


#Region "Properties"

    ''' <summary>
    ''' CreateNew lets ObjectBuilder build and inject a fresh controller when this smart part is
    ''' built up.
    ''' </summary>
    <System.ComponentModel.Browsable(False), Microsoft.Practices.ObjectBuilder.CreateNew()> _
    Public Property xCountriesController() As NetAdvantage.Controllers.xCountriesController
        Get
            Return Me.m_Controller
        End Get
        Set(ByVal Value As NetAdvantage.Controllers.xCountriesController)
            Me.m_Controller = Value
        End Set
    End Property

    Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
        Get
            Return Me.m_Mode
        End Get
        Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
            Me.m_Mode = Value
        End Set
    End Property

#End Region

#Region "Register"

    ' Este atributo es para poder registar controles que se dibujan en 'Run-Time'
    <Deklarit.Practices.CompositeUI.BuilderStrategies.OnBuiltUp()> _
    Public Sub RegisterUserControls() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.RegisterUserControls


    End Sub

#End Region

    Private Sub xCountriesFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Text = StringResources.xCountriesDescription
        ' Pointing the error provider at this control lets it show its icons beside the child
        ' fields.
        Me.errorProvider1.ContainerControl = Me
    End Sub


    Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize

        ' ChangeBinding runs first so that dsxCountriesDataSet1 already refers to the controller's
        ' dataset when its columns are handed to GenericFormClass.
        Me.ChangeBinding()
        Me.m_ForeignKeys = foreignKeys

        Me.RegisterBindingSources()

        Me.m_Mode = mode

        Me.m_BaseMethods = New GenericFormClass(m_FrameworkDescription, Me.m_FirstLevelName, "xCountries", Me.m_Mode, dsxCountriesDataSet1, Me.dsxCountriesDataSet1.xCountries.Columns, Me.Controls, Me.m_DataGrids, Me.m_AutoNumber)
        m_BaseMethods.FormLoadStyle()

        ' Editing, viewing, deleting or copying expects the controller's dataset to be loaded
        ' already, with the record at index 0.
        If Me.m_BaseMethods.IsUpdate OrElse Me.m_BaseMethods.IsDelete OrElse Me.m_BaseMethods.IsSelect OrElse isCopy Then
            m_CurrentRow = dsxCountriesDataSet1.xCountries(0)
        End If

        Dim fkColumn As String
        ' A plain insert adds its row through the binding source, so the bound controls edit that
        ' new row directly.
        If Me.m_BaseMethods.IsInsert AndAlso Not isCopy Then
            ' New record
            m_CurrentRow = CType(CType(Me.bindingSourcexCountries.AddNew, DataRowView).Row, ValtatiaGeneric.xCountriesDataSet.xCountriesRow)

            ' CopyForeignKeyValues returns the names of the columns it filled from the parent row;
            ' each one is locked, and its label and control are hidden.
            For Each fkColumn In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                m_BaseMethods.SetReadOnly(fkColumn, True)
                ' Ocultar la foreign key
                m_BaseMethods.GetLabelControl(fkColumn).Visible = False
                m_BaseMethods.GetControl(fkColumn).Visible = False
            Next
        End If

        Me.SetFocusInFirstField()
    End Sub

    Private Sub SetFocusInFirstField()
        Me.textCountryCode.Focus()
    End Sub

    Private Sub RegisterBindingSources()
        'Agrego los datasources del formulario principal al workItem para que los formularios de detalle puedan acceder a estos y filtrar correctamente sus datasources
        If Not Me.m_Controller.WorkItem.Items.Contains("xCountries|xCountries") Then
            Me.m_Controller.WorkItem.Items.Add(Me.bindingSourcexCountries, "xCountries|xCountries")
        End If
    End Sub

#Region "Implements IBusinessComponentUserControl"

    ''' <summary>
    ''' Both the binding source and the local field must be repointed; otherwise, after SaveAndNew
    ''' swaps datasets, the controls and the code would work on different data.
    ''' </summary>
    Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
        Me.bindingSourcexCountries.DataSource = Me.m_Controller.DataSet
        dsxCountriesDataSet1 = Me.m_Controller.DataSet
    End Sub

#End Region

#Region " Command Handlers (Gets fired by the Actions created by Menu and Toolbar Builders. They get their names from the CommandName of the Actions )"

#Region " Change State Actions (Close, Save, Save and Close,Save and New, Delete, Cancel) "

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Close")> _
    Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
        ' Close saves nothing; it only sets OK once any pending edit has been committed and has
        ' passed validation.
        If Me.InValidState Then
            Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("Save")> _
    Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' The result of Update is ignored here, so the form stays open whether or not the save
            ' worked.
            Me.m_Controller.Update(Me)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndClose")> _
    Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            If Me.m_Controller.Update(Me) Then
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("SaveAndNew")> _
    Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            If Me.m_Controller.Update(Me) Then
                ' Limpiar CurrentRow.
                Me.m_Controller.DataSet = New ValtatiaGeneric.xCountriesDataSet
                Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(Me.m_Controller.DataSet)
                Me.ChangeBinding()

                m_CurrentRow = Me.m_Controller.DataSet.xCountries(0)
                Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                Me.m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Insert
                Me.m_BaseMethods.Mode = Me.m_Mode
                m_BaseMethods.FormLoadStyle()

                SetFocusInFirstField()
            End If
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("DeleteInstance")> _
    Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' Every row in the table is marked deleted, and Update then sends the deletions;
            ' InValidState ignores validator errors in Delete mode, so invalid field contents
            ' don't block a delete.
            For Each row As DataRow In Me.dsxCountriesDataSet1.xCountries.Rows
                row.Delete()
            Next

            If Me.m_Controller.Update(Me) Then
                ' Lo que realmente cierra el formulario es el OK
                Me.ParentForm.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub


#End Region

#End Region

#Region "Post Update"

    Public Sub ResumeBindingPostUpdate() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ResumeBindingPostUpdate
        If Me.dsxCountriesDataSet1.xCountries.Rows(0) Is Nothing = False Then
            ' Only an inserted record switches to Update after it is saved, so a second Save
            ' updates that row instead of inserting it again.
            If m_BaseMethods.IsInsert() Then
                Me.m_Mode = Deklarit.Practices.CompositeUI.DeklaritMode.Update

                'Para q en caso de q haya q pasar parametros q se habia seteado desde el set
                ' se pueda actualizar la propiedad tb
                Me.m_BaseMethods.Mode = Me.m_Mode

                m_BaseMethods.FormLoadStyle()
            End If
        End If
    End Sub

#End Region

#Region "State Handlers"
    ''' <summary>
    ''' Returns True only when the work item is active, EndEditBindingSource succeeds in pushing the
    ''' pending edits into the row, and the form is either deleting or free of validator errors. For
    ''' example, Update mode with one field error gives False, while Delete mode with the same error
    ''' gives True.
    ''' </summary>
    Private Function InValidState() As Boolean
        If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

            If GenericFormClass.EndEditBindingSource(bindingSourcexCountries, Me.m_Controller.WorkItem, Me) Then

                If Me.m_BaseMethods.IsDelete OrElse Not Me.errorProviderValidator1.HasErrors Then
                    Return True
                End If
                Return False
            End If
        End If
        Return False
    End Function

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Others Command Handlers"

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("NewxAddresses")> _
    Public Sub NewxAddressesHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' The current row is passed as the parent of the new address record.
            Me.m_Controller.NewxAddresses(m_CurrentRow)
        End If
    End Sub

    <Deklarit.Practices.CompositeUI.LocalCommandHandler("ViewxAddresses")> _
    Public Sub ViewxAddressesHandler(ByVal sender As Object, ByVal e As EventArgs)
        If Me.InValidState Then
            ' The addresses are opened for the current row, after its pending edits have been
            ' committed.
            Me.m_Controller.ViewxAddresses(m_CurrentRow)
        End If
    End Sub

#End Region

#Region " Context Menu Items Click Handlers "

    Private Sub SetNullItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The context-menu and tooltip handlers all delegate to GenericFormClass, passing the
        ' current row so it can read or clear that row's fields.
        m_BaseMethods.SetNullItemClickBase(sender, Me.m_CurrentRow)
    End Sub

    Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        m_BaseMethods.ContextMenu1PopupBase(contextMenu1, Me.m_CurrentRow)
    End Sub

    Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
        m_BaseMethods.MouseEnterTextBase(toolTip1, Me.m_CurrentRow, sender)
    End Sub

    'EnterNumericEditor
    Private Sub numericEditor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Selecting all the text on entry means typing replaces the whole number; the cast throws
        ' if the handler is attached to any other control type.
        Dim test As Infragistics.Win.UltraWinEditors.UltraNumericEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        test.SelectAll()
    End Sub

#End Region
End Class
End Namespace
