' Provides the editing form for a single address record, with text fields, lookups for address
' type, suburb, state, postcode, country and company, and the Save, Close, Delete and SaveAndNew
' commands. The injected controller owns the dataset. ChangeBinding points both the binding source
' and the local dataset field at it, and Initialize must run after injection so the controller
' exists. GenericFormClass holds the mode and does field styling, validation-related menus and
' tooltips. The command handlers first pass InValidState, then hand the control to the
' controller's Update. The prompt and view handlers copy one chosen key value into the current
' row.
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports ValtatiaGeneric
Imports ValtatiaGeneric.xAddressesDataSet
Imports DeKlarit.Win.Helper

' ======================================================================================
'
'       Component:              xAddressesFormUserControl
'       Type:                   User Control
'       Generation Mode:        Form Control Generation
'
' ======================================================================================

Namespace SmartParts

#Region "xAddressesFormUserControl"

    ''' <summary>
    ''' A composite UI SmartPart. It is built through ObjectBuilder, which supplies the controller
    ''' and then calls RegisterUserControls; the host then calls Initialize before any command or
    ''' lookup is used.
    ''' </summary>
    <Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> Public Class xAddressesFormUserControl
        Inherits System.Windows.Forms.UserControl
        Implements IBusinessComponentUserControl

#Region "Constructor"

        ''' <summary>
        ''' InitializeComponent must come first, because Localize writes to labels that exist only
        ''' after the designer code has created them.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            InitializeComponent()
            Localize()
            SetSize()
        End Sub

#End Region

#Region "Localization"

        ''' <summary>
        ''' Sets each field caption from the string resources, so the labels follow the resource
        ''' culture rather than designer text.
        ''' </summary>
        Private Sub Localize()
            label1AddressLine1.Text = StringResources.xAddressesAddressLine1Description
            label1AddressLine2.Text = StringResources.xAddressesAddressLine2Description
            label1AddressTypeID.Text = StringResources.xAddressesAddressTypeIDDescription
            label1SuburbID.Text = StringResources.xAddressesSuburbIDDescription
            label1StateID.Text = StringResources.xAddressesStateIDDescription
            label1PostcodeID.Text = StringResources.xAddressesPostcodeIDDescription
            label1CountryID.Text = StringResources.xAddressesCountryIDDescription
            label1CompanyID.Text = StringResources.xAddressesCompanyIDDescription
        End Sub

        Private Sub SetSize()
        End Sub

#End Region

#Region "Variables"

        ''' <summary>
        ''' Set only by ChangeBinding, so it always refers to the same dataset the binding source is
        ''' showing; it is Nothing until ChangeBinding runs.
        ''' </summary>
        Private dsxAddressesDataSet1 As xAddressesDataSet

        Private m_BaseMethods As GenericFormClass
        Private m_FrameworkDescription As String = StringResources.xAddressesDescription

        ''' <summary>
        ''' The record being edited: row 0 of the dataset for update, delete, select or copy, or the
        ''' newly added row for a plain insert. The context menu, tooltip and view handlers read it.
        ''' </summary>
        Private m_CurrentRow As xAddressesRow
        Private m_Mode As DeklaritMode
        Private m_DataGrids As ArrayList = New ArrayList
        Dim m_FirstLevelName As String = ("xAddresses")
        Dim m_AutoNumber As Boolean = True ' if true, autonumeric is enabled

        ''' <summary>
        ''' Kept from Initialize so SaveAndNew can apply the same parent key values to each fresh
        ''' row.
        ''' </summary>
        Private m_ForeignKeys As DataRow

#End Region

#Region "SmartPart Region"

        '' Declaration of the Controller Property, thanks to this property the
        '' AddressesController will be created and made option available by the smartpart
        '' This is a mandatory property
        Private m_Controller As Controllers.xAddressesController

        ''' <summary>
        ''' Browsable(False) keeps the injected controller out of the designer property grid.
        ''' </summary>
        <Microsoft.Practices.ObjectBuilder.CreateNew(), System.ComponentModel.Browsable(False)> _
        Public Property xAddressesController() As Controllers.xAddressesController
            Get
                Return m_Controller
            End Get
            Set(ByVal Value As Controllers.xAddressesController)
                m_Controller = Value
            End Set
        End Property

        ''' <summary>
        ''' Setting this changes only the local field; m_BaseMethods keeps the mode it was given in
        ''' Initialize until ResumeBindingPostUpdate assigns it.
        ''' </summary>
        Public Property Mode() As Deklarit.Practices.CompositeUI.DeklaritMode Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Mode
            Get
                Return m_Mode
            End Get
            Set(ByVal Value As Deklarit.Practices.CompositeUI.DeklaritMode)
                m_Mode = Value
            End Set
        End Property

        '' Declaration of the method that registers this smart part
        '' with the services that provides the Container
        '' This is a mandatory method
        <OnBuiltUp()> Public Sub RegisterUserControls() Implements IBusinessComponentUserControl.RegisterUserControls
            '' In this SmartPart we do not need to register any control with the services
        End Sub

        ''' <summary>
        ''' Uses the record description as the control's text and ties errorProvider1 to this
        ''' control so its error icons appear beside these fields.
        ''' </summary>
        Private Sub xAddressesFormUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            Me.Text = StringResources.xAddressesDescription

            errorProvider1.ContainerControl = Me
        End Sub

        ''' <summary>
        ''' Order matters. ChangeBinding must run before GenericFormClass is built, because the
        ''' constructor reads dsxAddressesDataSet1.xAddresses.Columns, which would be Nothing before
        ''' binding. RegisterBindingSources dereferences m_Controller, so the controller must
        ''' already have been injected.
        ''' </summary>
        Public Sub Initialize(ByVal mode As Deklarit.Practices.CompositeUI.DeklaritMode, ByVal foreignKeys As DataRow, _
        ByVal isCopy As Boolean) Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.Initialize

            ChangeBinding()

            m_ForeignKeys = foreignKeys

            RegisterBindingSources()

            m_Mode = mode

            m_BaseMethods = New GenericFormClass(m_FrameworkDescription, m_FirstLevelName, "xAddresses", m_Mode, dsxAddressesDataSet1, dsxAddressesDataSet1.xAddresses.Columns, Me.Controls, m_DataGrids, m_AutoNumber)

            m_BaseMethods.FormLoadStyle()

            Dim field As String


            ' Every mode except a plain insert expects the controller's dataset to already hold
            ' the record at row 0. A copy is handled here even in insert mode, so it edits the
            ' copied row instead of adding one.
            If (m_BaseMethods.IsUpdate()) OrElse (m_BaseMethods.IsDelete()) OrElse _
                (m_BaseMethods.IsSelect()) OrElse isCopy Then
                m_CurrentRow = Me.dsxAddressesDataSet1.xAddresses(0)
            End If

            If (m_BaseMethods.IsInsert()) AndAlso (Not isCopy) Then
                    ' AddNew on the binding source creates the row and makes it current. Each
                    ' field name returned by CopyForeignKeyValues is made read-only and hidden
                    ' together with its label. For example, if the parent supplies CompanyID, the
                    ' company editor disappears and the user cannot change the key.
                    m_CurrentRow = CType(Me.bindingSourcexAddresses.AddNew(), DataRowView).Row
                    For Each field In Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, foreignKeys)
                        m_BaseMethods.SetReadOnly(field, True)
                        m_BaseMethods.GetLabelControl(field).Visible = False
                        m_BaseMethods.GetControl(field).Visible = False
                    Next
            End If
            SetFocusInFirstField()
        End Sub

        ' To set the focus in the first field of the component
        Private Sub SetFocusInFirstField()
            Me.textAddressLine1.Focus()
        End Sub

        ''' <summary>
        ''' The Contains check keeps the binding source from being added twice under the same key if
        ''' Initialize runs again; the first registration stays.
        ''' </summary>
        Private Sub RegisterBindingSources()
            If Not (Me.m_Controller.WorkItem.Items.Contains("xAddresses|xAddresses")) Then
                Me.m_Controller.WorkItem.Items.Add(bindingSourcexAddresses, "xAddresses|xAddresses")
            End If
        End Sub

        ''' <summary>
        ''' Called from Initialize and SaveAndNew. Both assignments take the controller's current
        ''' DataSet, so after the controller swaps datasets this must run again, or the fields would
        ''' keep showing the old one.
        ''' </summary>
        Public Sub ChangeBinding() Implements Deklarit.Practices.CompositeUI.IBusinessComponentUserControl.ChangeBinding
            ' <-- Modify here the assignment of the data source of the small control
            bindingSourcexAddresses.DataSource = m_Controller.DataSet()
            dsxAddressesDataSet1 = m_Controller.DataSet()
            ' End modify
        End Sub

        ''' <summary>
        ''' Shows an information box whose caption is the record description.
        ''' </summary>
        Private Sub ShowMessage(ByVal msg As String)
            System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Sub

#End Region

#Region "Commands"


        ''' <summary>
        ''' Close does not save. It only sets DialogResult when the state check passes, and when the
        ''' parent form is shown as a dialog this closes it. Unsaved edits that pass validation are
        ''' simply left in the dataset.
        ''' </summary>
        <LocalCommandHandler("Close")> Public Sub Close(ByVal sender As Object, ByVal e As EventArgs)
            If InValidState() Then
                Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End Sub


        <LocalCommandHandler("Save")> _
        Public Sub Save(ByVal sender As Object, ByVal e As EventArgs)
            ' If the current state is VALID the Update process will be performed 
            If InValidState() Then
                ' The Boolean from Update is ignored here, so the form stays open whether or not
                ' the save succeeded.
                Me.m_Controller.Update(Me)
            End If
        End Sub

        <LocalCommandHandler("SaveAndClose")> _
        Public Sub SaveAndClose(ByVal sender As Object, ByVal e As EventArgs)
            ' If the current state is VALID the Update process will be performed
            If InValidState() Then

                If Me.m_Controller.Update(Me) Then
                    ' The form closes only when Update reports success; on failure it stays open
                    ' with the user's edits.
                    Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End If
        End Sub

        <LocalCommandHandler("SaveAndNew")> _
        Public Sub SaveAndNew(ByVal sender As Object, ByVal e As EventArgs)
            ' If the current state is VALID the Update process will be performed 
            If InValidState() Then

                If Me.m_Controller.Update(Me) Then

                    ' After a successful save, the controller gets a brand-new dataset holding one
                    ' empty row. ChangeBinding then rebinds the controls and the local field to
                    ' it, and the parent keys are copied in again, because the new row starts
                    ' blank. The foreign-key fields hidden in Initialize stay hidden.
                    m_Controller.DataSet = New xAddressesDataSet()
                    Deklarit.Practices.CompositeUI.DataSetUtil.AddEmptyRow(m_Controller.DataSet)
                    ChangeBinding()
                    m_CurrentRow = Me.m_Controller.DataSet.xAddresses(0)
                    Deklarit.Practices.CompositeUI.DataSetUtil.CopyForeignKeyValues(m_CurrentRow, m_ForeignKeys)
                    SetFocusInFirstField()

                End If
            End If
        End Sub

        <LocalCommandHandler("DeleteInstance")> _
        Public Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            ' If the current state is VALID the Update process will be performed 
            If InValidState() Then
                ' Every row in the table is marked deleted before the controller's Update runs.
                ' InValidState lets this path through even when the validator reports errors,
                ' because it checks IsDelete first.
                For Each row As DataRow In dsxAddressesDataSet1.xAddresses.Rows
                    row.Delete()
                Next
                If Me.m_Controller.Update(Me) Then
                    Me.ParentForm.DialogResult = Windows.Forms.DialogResult.OK
                End If

            End If
        End Sub

        ''' <summary>
        ''' Only in Insert mode does this switch both the local mode and GenericFormClass's mode to
        ''' Update and reapply the form style; in any other mode nothing changes.
        ''' </summary>
        Public Sub ResumeBindingPostUpdate() Implements IBusinessComponentUserControl.ResumeBindingPostUpdate
            If Me.dsxAddressesDataSet1.xAddresses.Rows(0) IsNot Nothing Then

                If m_BaseMethods.IsInsert() Then
                    m_Mode = DeklaritMode.Update
                    m_BaseMethods.Mode = m_Mode
                    m_BaseMethods.FormLoadStyle()
                End If

            End If

        End Sub

        ''' <summary>
        ''' Returns True only when the work item is active, pending edits commit, and the record
        ''' either has no validation errors or is being deleted. Every other path falls through to
        ''' the Function's default value, False, so no command runs.
        ''' </summary>
        Private Function InValidState() As Boolean

            If Me.m_Controller.WorkItem.Status = Microsoft.Practices.CompositeUI.WorkItemStatus.Active Then

                ' When EndEditBindingSource returns False, the method returns False straight away,
                ' before the validator is even consulted.
                If GenericFormClass.EndEditBindingSource(Me.bindingSourcexAddresses, Me.m_Controller.WorkItem, Me) Then
                    If m_BaseMethods.IsDelete() OrElse Not Me.errorProviderValidator1.HasErrors Then
                        Return True
                    End If
                Else
                    Return False
                End If

            End If

        End Function

#End Region

#Region "Menu"

        ''' <summary>
        ''' Passes the clicked menu item and the current row to GenericFormClass, which does the
        ''' work of setting a field to null. It needs Initialize to have run, since both
        ''' m_BaseMethods and m_CurrentRow are set there.
        ''' </summary>
        Private Sub SetNullItem_Click(ByVal sender As Object, ByVal e As EventArgs)
            m_BaseMethods.SetNullItemClickBase(sender, m_CurrentRow)
        End Sub

        ''' <summary>
        ''' Lets GenericFormClass rebuild or enable contextMenu1's items for the current row just
        ''' before the menu is shown.
        ''' </summary>
        Private Sub contextMenu1_Popup(ByVal sender As Object, ByVal e As EventArgs)
            m_BaseMethods.ContextMenu1PopupBase(contextMenu1, m_CurrentRow)
        End Sub

#End Region

#Region "Text MouseEnter"

        ''' <summary>
        ''' GenericFormClass fills toolTip1 for whichever text control raised the event, using the
        ''' current row.
        ''' </summary>
        Private Sub mouseEnter_Text(ByVal sender As Object, ByVal e As EventArgs)
            m_BaseMethods.MouseEnterTextBase(toolTip1, m_CurrentRow, sender)
        End Sub

#End Region

#Region "Numeric Enter"

        ' When the control gets the focus should select all text (easy for user copy-paste-type style)
        Private Sub numericEditor_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
            ' The cast assumes this handler is attached only to UltraNumericEditor controls; any
            ' other sender type would throw InvalidCastException.
            editor = CType(sender, Infragistics.Win.UltraWinEditors.UltraNumericEditor)
            editor.SelectAll()
        End Sub

#End Region

#Region "Grids"

#End Region

#Region "Expressions"


#End Region

#Region "Prompts"
        '';;prompt_definition
        Private Sub CallPromptxAddressTypesAddressTypeID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim CommandName As String
            Dim row As DataRow = Nothing
            CommandName = ""
            ' Opens the address type selector with an empty command name and no seed row. A
            ' Nothing result leaves the record unchanged, because UpdateValues ignores it.
            Dim res As DataRow = xAddressesController.SelectxAddressTypesAddressTypeID(CommandName, row)
            UpdateValuesxAddressTypesAddressTypeID(res)
        End Sub
        ':;View button clicking event
        Private Sub CallViewxAddressTypesAddressTypeID(ByVal sender As Object, ByVal e As EventArgs)
            ' Opens the related address type for the current row; whatever row comes back is
            ' applied exactly like a prompt selection.
            Dim result As DataRow = m_Controller.ShowxAddressTypesAddressTypeID(m_CurrentRow)
            UpdateValuesxAddressTypesAddressTypeID(result)
        End Sub

        Private Sub UpdateValuesxAddressTypesAddressTypeID(ByVal result As DataRow)
            If result IsNot Nothing Then
                ' Only the AddressTypeID key column is copied from the chosen row. It writes to
                ' the binding source's current row, and ResetCurrentItem makes the bound editors
                ' show the new value at once.
                CType(bindingSourcexAddresses.Current, DataRowView).Row("AddressTypeID") = result("AddressTypeID")
                bindingSourcexAddresses.ResetCurrentItem()
            End If
        End Sub

        '';;prompt_definition
        Private Sub CallPromptxSuburbsSuburbID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim CommandName As String
            Dim row As DataRow = Nothing
            CommandName = ""
            ' Same flow as the address type prompt: an empty command name and a Nothing seed row,
            ' with a Nothing result ignored.
            Dim res As DataRow = xAddressesController.SelectxSuburbsSuburbID(CommandName, row)
            UpdateValuesxSuburbsSuburbID(res)
        End Sub
        ':;View button clicking event
        Private Sub CallViewxSuburbsSuburbID(ByVal sender As Object, ByVal e As EventArgs)
            Dim result As DataRow = m_Controller.ShowxSuburbsSuburbID(m_CurrentRow)
            UpdateValuesxSuburbsSuburbID(result)
        End Sub

        Private Sub UpdateValuesxSuburbsSuburbID(ByVal result As DataRow)
            If result IsNot Nothing Then
                ' Copies only SuburbID. State and postcode are not filled from the chosen suburb;
                ' each has its own prompt.
                CType(bindingSourcexAddresses.Current, DataRowView).Row("SuburbID") = result("SuburbID")
                bindingSourcexAddresses.ResetCurrentItem()
            End If
        End Sub

        '';;prompt_definition
        Private Sub CallPromptxStatesStateID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim CommandName As String
            Dim row As DataRow = Nothing
            CommandName = ""
            ' Selector for the state key; a cancelled or empty selection returns Nothing, and
            ' UpdateValuesxStatesStateID then leaves the row alone.
            Dim res As DataRow = xAddressesController.SelectxStatesStateID(CommandName, row)
            UpdateValuesxStatesStateID(res)
        End Sub
        ':;View button clicking event
        Private Sub CallViewxStatesStateID(ByVal sender As Object, ByVal e As EventArgs)
            Dim result As DataRow = m_Controller.ShowxStatesStateID(m_CurrentRow)
            UpdateValuesxStatesStateID(result)
        End Sub

        Private Sub UpdateValuesxStatesStateID(ByVal result As DataRow)
            If result IsNot Nothing Then
                ' Writes StateID into the bound current row and refreshes the editors so the
                ' display matches the data.
                CType(bindingSourcexAddresses.Current, DataRowView).Row("StateID") = result("StateID")
                bindingSourcexAddresses.ResetCurrentItem()
            End If
        End Sub

        '';;prompt_definition
        Private Sub CallPromptxPostcodesPostcodeID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim CommandName As String
            Dim row As DataRow = Nothing
            CommandName = ""
            ' Selector for the postcode key, following the same empty command name and Nothing
            ' seed-row pattern.
            Dim res As DataRow = xAddressesController.SelectxPostcodesPostcodeID(CommandName, row)
            UpdateValuesxPostcodesPostcodeID(res)
        End Sub
        ':;View button clicking event
        Private Sub CallViewxPostcodesPostcodeID(ByVal sender As Object, ByVal e As EventArgs)
            Dim result As DataRow = m_Controller.ShowxPostcodesPostcodeID(m_CurrentRow)
            UpdateValuesxPostcodesPostcodeID(result)
        End Sub

        Private Sub UpdateValuesxPostcodesPostcodeID(ByVal result As DataRow)
            If result IsNot Nothing Then
                ' Copies PostcodeID alone into the current row; ResetCurrentItem pushes it to the
                ' bound controls.
                CType(bindingSourcexAddresses.Current, DataRowView).Row("PostcodeID") = result("PostcodeID")
                bindingSourcexAddresses.ResetCurrentItem()
            End If
        End Sub

        '';;prompt_definition
        Private Sub CallPromptxCountriesCountryID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim CommandName As String
            Dim row As DataRow = Nothing
            CommandName = ""
            ' Selector for the country key; the result goes through
            ' UpdateValuesxCountriesCountryID, which skips Nothing.
            Dim res As DataRow = xAddressesController.SelectxCountriesCountryID(CommandName, row)
            UpdateValuesxCountriesCountryID(res)
        End Sub
        ':;View button clicking event
        Private Sub CallViewxCountriesCountryID(ByVal sender As Object, ByVal e As EventArgs)
            Dim result As DataRow = m_Controller.ShowxCountriesCountryID(m_CurrentRow)
            UpdateValuesxCountriesCountryID(result)
        End Sub

        Private Sub UpdateValuesxCountriesCountryID(ByVal result As DataRow)
            If result IsNot Nothing Then
                ' Copies CountryID alone into the current row and refreshes the editors.
                CType(bindingSourcexAddresses.Current, DataRowView).Row("CountryID") = result("CountryID")
                bindingSourcexAddresses.ResetCurrentItem()
            End If
        End Sub

        '';;prompt_definition
        Private Sub CallPromptxCompaniesCompanyID(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
            Dim CommandName As String
            Dim row As DataRow = Nothing
            CommandName = ""
            ' Selector for the company key. When Initialize hid the company field because a parent
            ' supplied it, its buttons are hidden too, so this is only reached when the company is
            ' editable.
            Dim res As DataRow = xAddressesController.SelectxCompaniesCompanyID(CommandName, row)
            UpdateValuesxCompaniesCompanyID(res)
        End Sub
        ':;View button clicking event
        Private Sub CallViewxCompaniesCompanyID(ByVal sender As Object, ByVal e As EventArgs)
            ' Shows the company for the current row; a returned row replaces CompanyID just as a
            ' prompt selection would.
            Dim result As DataRow = m_Controller.ShowxCompaniesCompanyID(m_CurrentRow)
            UpdateValuesxCompaniesCompanyID(result)
        End Sub

        Private Sub UpdateValuesxCompaniesCompanyID(ByVal result As DataRow)
            If result IsNot Nothing Then
                ' Copies CompanyID into the bound current row, then refreshes the display.
                CType(bindingSourcexAddresses.Current, DataRowView).Row("CompanyID") = result("CompanyID")
                bindingSourcexAddresses.ResetCurrentItem()
            End If
        End Sub

#End Region

    End Class

#End Region

End Namespace
