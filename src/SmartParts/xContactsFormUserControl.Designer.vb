Option Explicit On
Option Strict Off

Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports Microsoft.Win32.Registry
Imports System.String
Imports System
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization

Imports DeKlarit.Win.Helper
Imports Deklarit.Resources
Imports System.Drawing.Printing
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc

Namespace SmartParts
    Partial Class xContactsFormUserControl
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
            Dim editorButton2 As Infragistics.Win.UltraWinEditors.EditorButton
            Dim editorButton3 As Infragistics.Win.UltraWinEditors.EditorButton
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xContactsFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu
            Me.SetNullItem = New System.Windows.Forms.MenuItem
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourcexContacts = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourcexContacts, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformxContacts = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformxContacts.SuspendLayout()
            CType(Me.layoutManagerformxContacts, System.Windows.Forms.Panel).AutoSize = True
            Me.layoutManagerformxContacts.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformxContacts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformxContacts.AutoScroll = False
            Me.layoutManagerformxContacts.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformxContacts.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformxContacts.ColumnCount = 2
            Me.layoutManagerformxContacts.RowCount = 17
            Me.layoutManagerformxContacts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxContacts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1ContactCode = New Infragistics.Win.Misc.UltraLabel
            Me.textContactCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactPosition = New Infragistics.Win.Misc.UltraLabel
            Me.textContactPosition = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactFirstName = New Infragistics.Win.Misc.UltraLabel
            Me.textContactFirstName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactLastName = New Infragistics.Win.Misc.UltraLabel
            Me.textContactLastName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactInitials = New Infragistics.Win.Misc.UltraLabel
            Me.textContactInitials = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactPhone1 = New Infragistics.Win.Misc.UltraLabel
            Me.textContactPhone1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactPhone2 = New Infragistics.Win.Misc.UltraLabel
            Me.textContactPhone2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactMobile = New Infragistics.Win.Misc.UltraLabel
            Me.textContactMobile = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactFax = New Infragistics.Win.Misc.UltraLabel
            Me.textContactFax = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactEmail = New Infragistics.Win.Misc.UltraLabel
            Me.textContactEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactNote = New Infragistics.Win.Misc.UltraLabel
            Me.textContactNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ContactIsActive = New Infragistics.Win.Misc.UltraLabel
            Me.checkContactIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Me.label1SalutationID = New Infragistics.Win.Misc.UltraLabel
            Me.textSalutationID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1CompanyID = New Infragistics.Win.Misc.UltraLabel
            Me.textCompanyID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1DepartmentID = New Infragistics.Win.Misc.UltraLabel
            Me.textDepartmentID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1ContactPictureBlob = New Infragistics.Win.Misc.UltraLabel
            Me.labelContactPicture = New Infragistics.Win.Misc.UltraLabel
            CType(Me.textContactCode, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactPosition, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactLastName, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactInitials, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactPhone1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactPhone2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactMobile, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactFax, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactEmail, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textContactNote, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textSalutationID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textCompanyID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textDepartmentID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsxContactsDataSet1 = New ValtatiaGeneric.xContactsDataSet
            CType(Me.dsxContactsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsxContactsDataSet1
            '
            Me.dsxContactsDataSet1.DataSetName = "dsxContacts"
            Me.dsxContactsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourcexContacts
            '
            Me.bindingSourcexContacts.DataSource = Me.dsxContactsDataSet1
            Me.bindingSourcexContacts.DataMember = "xContacts"
            CType(Me.bindingSourcexContacts, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'label1ContactCode
            '
            Me.label1ContactCode.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactCode.Name = "label1ContactCode"
            Me.label1ContactCode.TabIndex = 1
            Me.label1ContactCode.Tag = "labelContactCode"
            Me.label1ContactCode.Text = "Contact Code:"
            Me.label1ContactCode.StyleSetName = "FieldUltraLabel"
            Me.label1ContactCode.AutoSize = True
            Me.label1ContactCode.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactCode.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactCode.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactCode, 0, 0)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactCode, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactCode, 1)
            Me.label1ContactCode.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactCode.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactCode.Size = New System.Drawing.Size(102, 23)
            '
            'textContactCode
            '
            Me.textContactCode.Location = New System.Drawing.Point(0, 0)
            Me.textContactCode.Name = "textContactCode"
            Me.textContactCode.Tag = "ContactCode"
            Me.textContactCode.TabIndex = 0
            Me.textContactCode.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactCode.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactCode.ReadOnly = False
            Me.textContactCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactCode"))
            Me.textContactCode.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactCode, 1, 0)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactCode, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactCode, 1)
            Me.textContactCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactCode.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactCode.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactPosition
            '
            Me.label1ContactPosition.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactPosition.Name = "label1ContactPosition"
            Me.label1ContactPosition.TabIndex = 1
            Me.label1ContactPosition.Tag = "labelContactPosition"
            Me.label1ContactPosition.Text = "Contact Position:"
            Me.label1ContactPosition.StyleSetName = "FieldUltraLabel"
            Me.label1ContactPosition.AutoSize = True
            Me.label1ContactPosition.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactPosition.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactPosition.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactPosition.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactPosition, 0, 1)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactPosition, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactPosition, 1)
            Me.label1ContactPosition.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactPosition.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactPosition.Size = New System.Drawing.Size(121, 23)
            '
            'textContactPosition
            '
            Me.textContactPosition.Location = New System.Drawing.Point(0, 0)
            Me.textContactPosition.Name = "textContactPosition"
            Me.textContactPosition.Tag = "ContactPosition"
            Me.textContactPosition.TabIndex = 0
            Me.textContactPosition.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactPosition.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactPosition.ReadOnly = False
            Me.textContactPosition.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactPosition"))
            Me.textContactPosition.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactPosition, 1, 1)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactPosition, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactPosition, 1)
            Me.textContactPosition.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactPosition.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactPosition.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactFirstName
            '
            Me.label1ContactFirstName.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactFirstName.Name = "label1ContactFirstName"
            Me.label1ContactFirstName.TabIndex = 1
            Me.label1ContactFirstName.Tag = "labelContactFirstName"
            Me.label1ContactFirstName.Text = "Contact First Name:"
            Me.label1ContactFirstName.StyleSetName = "FieldUltraLabel"
            Me.label1ContactFirstName.AutoSize = True
            Me.label1ContactFirstName.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactFirstName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactFirstName.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactFirstName.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactFirstName, 0, 2)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactFirstName, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactFirstName, 1)
            Me.label1ContactFirstName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactFirstName.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactFirstName.Size = New System.Drawing.Size(138, 23)
            '
            'textContactFirstName
            '
            Me.textContactFirstName.Location = New System.Drawing.Point(0, 0)
            Me.textContactFirstName.Name = "textContactFirstName"
            Me.textContactFirstName.Tag = "ContactFirstName"
            Me.textContactFirstName.TabIndex = 0
            Me.textContactFirstName.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactFirstName.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactFirstName.ReadOnly = False
            Me.textContactFirstName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactFirstName"))
            Me.textContactFirstName.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactFirstName, 1, 2)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactFirstName, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactFirstName, 1)
            Me.textContactFirstName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactFirstName.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactFirstName.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactLastName
            '
            Me.label1ContactLastName.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactLastName.Name = "label1ContactLastName"
            Me.label1ContactLastName.TabIndex = 1
            Me.label1ContactLastName.Tag = "labelContactLastName"
            Me.label1ContactLastName.Text = "Contact Last Name:"
            Me.label1ContactLastName.StyleSetName = "FieldUltraLabel"
            Me.label1ContactLastName.AutoSize = True
            Me.label1ContactLastName.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactLastName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactLastName.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactLastName.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactLastName, 0, 3)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactLastName, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactLastName, 1)
            Me.label1ContactLastName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactLastName.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactLastName.Size = New System.Drawing.Size(136, 23)
            '
            'textContactLastName
            '
            Me.textContactLastName.Location = New System.Drawing.Point(0, 0)
            Me.textContactLastName.Name = "textContactLastName"
            Me.textContactLastName.Tag = "ContactLastName"
            Me.textContactLastName.TabIndex = 0
            Me.textContactLastName.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactLastName.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactLastName.ReadOnly = False
            Me.textContactLastName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactLastName"))
            Me.textContactLastName.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactLastName, 1, 3)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactLastName, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactLastName, 1)
            Me.textContactLastName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactLastName.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactLastName.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactInitials
            '
            Me.label1ContactInitials.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactInitials.Name = "label1ContactInitials"
            Me.label1ContactInitials.TabIndex = 1
            Me.label1ContactInitials.Tag = "labelContactInitials"
            Me.label1ContactInitials.Text = "Contact Initials:"
            Me.label1ContactInitials.StyleSetName = "FieldUltraLabel"
            Me.label1ContactInitials.AutoSize = True
            Me.label1ContactInitials.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactInitials.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactInitials.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactInitials.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactInitials, 0, 4)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactInitials, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactInitials, 1)
            Me.label1ContactInitials.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactInitials.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactInitials.Size = New System.Drawing.Size(115, 23)
            '
            'textContactInitials
            '
            Me.textContactInitials.Location = New System.Drawing.Point(0, 0)
            Me.textContactInitials.Name = "textContactInitials"
            Me.textContactInitials.Tag = "ContactInitials"
            Me.textContactInitials.TabIndex = 0
            Me.textContactInitials.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactInitials.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactInitials.ReadOnly = False
            Me.textContactInitials.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactInitials"))
            Me.textContactInitials.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactInitials, 1, 4)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactInitials, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactInitials, 1)
            Me.textContactInitials.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactInitials.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactInitials.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactPhone1
            '
            Me.label1ContactPhone1.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactPhone1.Name = "label1ContactPhone1"
            Me.label1ContactPhone1.TabIndex = 1
            Me.label1ContactPhone1.Tag = "labelContactPhone1"
            Me.label1ContactPhone1.Text = "Contact Phone1:"
            Me.label1ContactPhone1.StyleSetName = "FieldUltraLabel"
            Me.label1ContactPhone1.AutoSize = True
            Me.label1ContactPhone1.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactPhone1.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactPhone1.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactPhone1.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactPhone1, 0, 5)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactPhone1, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactPhone1, 1)
            Me.label1ContactPhone1.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactPhone1.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactPhone1.Size = New System.Drawing.Size(117, 23)
            '
            'textContactPhone1
            '
            Me.textContactPhone1.Location = New System.Drawing.Point(0, 0)
            Me.textContactPhone1.Name = "textContactPhone1"
            Me.textContactPhone1.Tag = "ContactPhone1"
            Me.textContactPhone1.TabIndex = 0
            Me.textContactPhone1.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactPhone1.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactPhone1.ReadOnly = False
            Me.textContactPhone1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactPhone1"))
            Me.textContactPhone1.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactPhone1, 1, 5)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactPhone1, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactPhone1, 1)
            Me.textContactPhone1.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactPhone1.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactPhone1.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactPhone2
            '
            Me.label1ContactPhone2.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactPhone2.Name = "label1ContactPhone2"
            Me.label1ContactPhone2.TabIndex = 1
            Me.label1ContactPhone2.Tag = "labelContactPhone2"
            Me.label1ContactPhone2.Text = "Contact Phone2:"
            Me.label1ContactPhone2.StyleSetName = "FieldUltraLabel"
            Me.label1ContactPhone2.AutoSize = True
            Me.label1ContactPhone2.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactPhone2.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactPhone2.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactPhone2.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactPhone2, 0, 6)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactPhone2, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactPhone2, 1)
            Me.label1ContactPhone2.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactPhone2.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactPhone2.Size = New System.Drawing.Size(117, 23)
            '
            'textContactPhone2
            '
            Me.textContactPhone2.Location = New System.Drawing.Point(0, 0)
            Me.textContactPhone2.Name = "textContactPhone2"
            Me.textContactPhone2.Tag = "ContactPhone2"
            Me.textContactPhone2.TabIndex = 0
            Me.textContactPhone2.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactPhone2.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactPhone2.ReadOnly = False
            Me.textContactPhone2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactPhone2"))
            Me.textContactPhone2.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactPhone2, 1, 6)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactPhone2, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactPhone2, 1)
            Me.textContactPhone2.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactPhone2.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactPhone2.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactMobile
            '
            Me.label1ContactMobile.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactMobile.Name = "label1ContactMobile"
            Me.label1ContactMobile.TabIndex = 1
            Me.label1ContactMobile.Tag = "labelContactMobile"
            Me.label1ContactMobile.Text = "Contact Mobile:"
            Me.label1ContactMobile.StyleSetName = "FieldUltraLabel"
            Me.label1ContactMobile.AutoSize = True
            Me.label1ContactMobile.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactMobile.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactMobile.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactMobile.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactMobile, 0, 7)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactMobile, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactMobile, 1)
            Me.label1ContactMobile.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactMobile.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactMobile.Size = New System.Drawing.Size(112, 23)
            '
            'textContactMobile
            '
            Me.textContactMobile.Location = New System.Drawing.Point(0, 0)
            Me.textContactMobile.Name = "textContactMobile"
            Me.textContactMobile.Tag = "ContactMobile"
            Me.textContactMobile.TabIndex = 0
            Me.textContactMobile.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactMobile.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactMobile.ReadOnly = False
            Me.textContactMobile.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactMobile"))
            Me.textContactMobile.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactMobile, 1, 7)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactMobile, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactMobile, 1)
            Me.textContactMobile.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactMobile.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactMobile.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactFax
            '
            Me.label1ContactFax.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactFax.Name = "label1ContactFax"
            Me.label1ContactFax.TabIndex = 1
            Me.label1ContactFax.Tag = "labelContactFax"
            Me.label1ContactFax.Text = "Contact Fax:"
            Me.label1ContactFax.StyleSetName = "FieldUltraLabel"
            Me.label1ContactFax.AutoSize = True
            Me.label1ContactFax.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactFax.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactFax.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactFax.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactFax, 0, 8)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactFax, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactFax, 1)
            Me.label1ContactFax.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactFax.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactFax.Size = New System.Drawing.Size(93, 23)
            '
            'textContactFax
            '
            Me.textContactFax.Location = New System.Drawing.Point(0, 0)
            Me.textContactFax.Name = "textContactFax"
            Me.textContactFax.Tag = "ContactFax"
            Me.textContactFax.TabIndex = 0
            Me.textContactFax.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactFax.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactFax.ReadOnly = False
            Me.textContactFax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactFax"))
            Me.textContactFax.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactFax, 1, 8)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactFax, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactFax, 1)
            Me.textContactFax.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactFax.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactFax.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactEmail
            '
            Me.label1ContactEmail.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactEmail.Name = "label1ContactEmail"
            Me.label1ContactEmail.TabIndex = 1
            Me.label1ContactEmail.Tag = "labelContactEmail"
            Me.label1ContactEmail.Text = "Contact Email:"
            Me.label1ContactEmail.StyleSetName = "FieldUltraLabel"
            Me.label1ContactEmail.AutoSize = True
            Me.label1ContactEmail.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactEmail.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactEmail.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactEmail.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactEmail, 0, 9)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactEmail, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactEmail, 1)
            Me.label1ContactEmail.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactEmail.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactEmail.Size = New System.Drawing.Size(105, 23)
            '
            'textContactEmail
            '
            Me.textContactEmail.Location = New System.Drawing.Point(0, 0)
            Me.textContactEmail.Name = "textContactEmail"
            Me.textContactEmail.Tag = "ContactEmail"
            Me.textContactEmail.TabIndex = 0
            Me.textContactEmail.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactEmail.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactEmail.ReadOnly = False
            Me.textContactEmail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactEmail"))
            Me.textContactEmail.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactEmail, 1, 9)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactEmail, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactEmail, 1)
            Me.textContactEmail.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactEmail.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactEmail.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactNote
            '
            Me.label1ContactNote.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactNote.Name = "label1ContactNote"
            Me.label1ContactNote.TabIndex = 1
            Me.label1ContactNote.Tag = "labelContactNote"
            Me.label1ContactNote.Text = "Contact Note:"
            Me.label1ContactNote.StyleSetName = "FieldUltraLabel"
            Me.label1ContactNote.AutoSize = True
            Me.label1ContactNote.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactNote.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactNote.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactNote.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactNote, 0, 10)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactNote, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactNote, 1)
            Me.label1ContactNote.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactNote.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactNote.Size = New System.Drawing.Size(100, 23)
            '
            'textContactNote
            '
            Me.textContactNote.Location = New System.Drawing.Point(0, 0)
            Me.textContactNote.Name = "textContactNote"
            Me.textContactNote.Tag = "ContactNote"
            Me.textContactNote.TabIndex = 0
            Me.textContactNote.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textContactNote.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textContactNote.ReadOnly = False
            Me.textContactNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexContacts, "ContactNote"))
            Me.textContactNote.MaxLength = 50
            Me.layoutManagerformxContacts.Controls.Add(Me.textContactNote, 1, 10)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textContactNote, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textContactNote, 1)
            Me.textContactNote.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textContactNote.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textContactNote.Size = New System.Drawing.Size(366, 22)
            '
            'label1ContactIsActive
            '
            Me.label1ContactIsActive.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactIsActive.Name = "label1ContactIsActive"
            Me.label1ContactIsActive.TabIndex = 1
            Me.label1ContactIsActive.Tag = "labelContactIsActive"
            Me.label1ContactIsActive.Text = "Contact Is Active:"
            Me.label1ContactIsActive.StyleSetName = "FieldUltraLabel"
            Me.label1ContactIsActive.AutoSize = True
            Me.label1ContactIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactIsActive.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactIsActive.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactIsActive, 0, 11)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactIsActive, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactIsActive, 1)
            Me.label1ContactIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactIsActive.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactIsActive.Size = New System.Drawing.Size(125, 23)
            '
            'checkContactIsActive
            '
            Me.checkContactIsActive.Location = New System.Drawing.Point(0, 0)
            Me.checkContactIsActive.Name = "checkContactIsActive"
            Me.checkContactIsActive.Tag = "ContactIsActive"
            Me.checkContactIsActive.TabIndex = 0
            Me.checkContactIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.checkContactIsActive.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.checkContactIsActive.Enabled = True
            Me.layoutManagerformxContacts.Controls.Add(Me.checkContactIsActive, 1, 11)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.checkContactIsActive, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.checkContactIsActive, 1)
            Me.checkContactIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkContactIsActive.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkContactIsActive.Size = New System.Drawing.Size(13, 13)
            '
            'label1SalutationID
            '
            Me.label1SalutationID.Location = New System.Drawing.Point(0, 0)
            Me.label1SalutationID.Name = "label1SalutationID"
            Me.label1SalutationID.TabIndex = 1
            Me.label1SalutationID.Tag = "labelSalutationID"
            Me.label1SalutationID.Text = "Salutation ID:"
            Me.label1SalutationID.StyleSetName = "FieldUltraLabel"
            Me.label1SalutationID.AutoSize = True
            Me.label1SalutationID.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1SalutationID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1SalutationID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1SalutationID.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1SalutationID, 0, 12)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1SalutationID, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1SalutationID, 1)
            Me.label1SalutationID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1SalutationID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1SalutationID.Size = New System.Drawing.Size(102, 23)
            '
            'textSalutationID
            '
            Me.textSalutationID.Location = New System.Drawing.Point(0, 0)
            Me.textSalutationID.Name = "textSalutationID"
            Me.textSalutationID.Tag = "SalutationID"
            Me.textSalutationID.TabIndex = 0
            Me.textSalutationID.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textSalutationID.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textSalutationID.ReadOnly = False
            Me.textSalutationID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textSalutationID.Enter, AddressOf Me.numericEditor_Enter
            Me.textSalutationID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourcexContacts, "SalutationID"))
            Me.textSalutationID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textSalutationID.MaxValue = Decimal.MaxValue
            Me.textSalutationID.MinValue = Decimal.MinValue
            Me.textSalutationID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonxSalutationSalutationID")
            editorButton1.Tag = "editorButtonxSalutationSalutationID"
            editorButton1.Text = "..."
            Me.textSalutationID.ButtonsRight.Add(editorButton1)
            AddHandler Me.textSalutationID.EditorButtonClick, AddressOf Me.CallPromptxSalutationSalutationID
            Me.layoutManagerformxContacts.Controls.Add(Me.textSalutationID, 1, 12)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textSalutationID, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textSalutationID, 1)
            Me.textSalutationID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textSalutationID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textSalutationID.Size = New System.Drawing.Size(119, 22)
            '
            'label1CompanyID
            '
            Me.label1CompanyID.Location = New System.Drawing.Point(0, 0)
            Me.label1CompanyID.Name = "label1CompanyID"
            Me.label1CompanyID.TabIndex = 1
            Me.label1CompanyID.Tag = "labelCompanyID"
            Me.label1CompanyID.Text = "Company ID:"
            Me.label1CompanyID.StyleSetName = "FieldUltraLabel"
            Me.label1CompanyID.AutoSize = True
            Me.label1CompanyID.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1CompanyID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1CompanyID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1CompanyID.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1CompanyID, 0, 13)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1CompanyID, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1CompanyID, 1)
            Me.label1CompanyID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1CompanyID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1CompanyID.Size = New System.Drawing.Size(96, 23)
            '
            'textCompanyID
            '
            Me.textCompanyID.Location = New System.Drawing.Point(0, 0)
            Me.textCompanyID.Name = "textCompanyID"
            Me.textCompanyID.Tag = "CompanyID"
            Me.textCompanyID.TabIndex = 0
            Me.textCompanyID.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textCompanyID.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textCompanyID.ReadOnly = False
            Me.textCompanyID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textCompanyID.Enter, AddressOf Me.numericEditor_Enter
            Me.textCompanyID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourcexContacts, "CompanyID"))
            Me.textCompanyID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textCompanyID.MaxValue = Decimal.MaxValue
            Me.textCompanyID.MinValue = Decimal.MinValue
            Me.textCompanyID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonxCompaniesCompanyID")
            editorButton2.Tag = "editorButtonxCompaniesCompanyID"
            editorButton2.Text = "..."
            Me.textCompanyID.ButtonsRight.Add(editorButton2)
            AddHandler Me.textCompanyID.EditorButtonClick, AddressOf Me.CallPromptxCompaniesCompanyID
            Me.layoutManagerformxContacts.Controls.Add(Me.textCompanyID, 1, 13)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textCompanyID, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textCompanyID, 1)
            Me.textCompanyID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textCompanyID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textCompanyID.Size = New System.Drawing.Size(119, 22)
            '
            'label1DepartmentID
            '
            Me.label1DepartmentID.Location = New System.Drawing.Point(0, 0)
            Me.label1DepartmentID.Name = "label1DepartmentID"
            Me.label1DepartmentID.TabIndex = 1
            Me.label1DepartmentID.Tag = "labelDepartmentID"
            Me.label1DepartmentID.Text = "Department ID:"
            Me.label1DepartmentID.StyleSetName = "FieldUltraLabel"
            Me.label1DepartmentID.AutoSize = True
            Me.label1DepartmentID.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1DepartmentID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1DepartmentID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1DepartmentID.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1DepartmentID, 0, 14)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1DepartmentID, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1DepartmentID, 1)
            Me.label1DepartmentID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1DepartmentID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1DepartmentID.Size = New System.Drawing.Size(113, 23)
            '
            'textDepartmentID
            '
            Me.textDepartmentID.Location = New System.Drawing.Point(0, 0)
            Me.textDepartmentID.Name = "textDepartmentID"
            Me.textDepartmentID.Tag = "DepartmentID"
            Me.textDepartmentID.TabIndex = 0
            Me.textDepartmentID.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textDepartmentID.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textDepartmentID.ReadOnly = False
            Me.textDepartmentID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textDepartmentID.Enter, AddressOf Me.numericEditor_Enter
            Me.textDepartmentID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourcexContacts, "DepartmentID"))
            Me.textDepartmentID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textDepartmentID.MaxValue = Decimal.MaxValue
            Me.textDepartmentID.MinValue = Decimal.MinValue
            Me.textDepartmentID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButton3 = New Infragistics.Win.UltraWinEditors.EditorButton("editorButtonxDepartmentDepartmentID")
            editorButton3.Tag = "editorButtonxDepartmentDepartmentID"
            editorButton3.Text = "..."
            Me.textDepartmentID.ButtonsRight.Add(editorButton3)
            AddHandler Me.textDepartmentID.EditorButtonClick, AddressOf Me.CallPromptxDepartmentDepartmentID
            Me.layoutManagerformxContacts.Controls.Add(Me.textDepartmentID, 1, 14)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.textDepartmentID, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.textDepartmentID, 1)
            Me.textDepartmentID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textDepartmentID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textDepartmentID.Size = New System.Drawing.Size(119, 22)
            '
            'label1ContactPictureBlob
            '
            Me.label1ContactPictureBlob.Location = New System.Drawing.Point(0, 0)
            Me.label1ContactPictureBlob.Name = "label1ContactPictureBlob"
            Me.label1ContactPictureBlob.TabIndex = 1
            Me.label1ContactPictureBlob.Tag = "labelContactPicture"
            Me.label1ContactPictureBlob.Text = "Contact Picture:"
            Me.label1ContactPictureBlob.StyleSetName = "FieldUltraLabel"
            Me.label1ContactPictureBlob.AutoSize = True
            Me.label1ContactPictureBlob.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ContactPictureBlob.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ContactPictureBlob.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ContactPictureBlob.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxContacts.Controls.Add(Me.label1ContactPictureBlob, 0, 15)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.label1ContactPictureBlob, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.label1ContactPictureBlob, 1)
            Me.label1ContactPictureBlob.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ContactPictureBlob.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ContactPictureBlob.Size = New System.Drawing.Size(115, 23)
            '
            'labelContactPicture
            '
            Me.labelContactPicture.Location = New System.Drawing.Point(0, 0)
            Me.labelContactPicture.Name = "labelContactPicture"
            Me.labelContactPicture.Tag = "ContactPicture"
            Me.labelContactPicture.TabIndex = 0
            Me.labelContactPicture.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.labelContactPicture.BackColor = System.Drawing.SystemColors.ControlLight
            Me.labelContactPicture.Text = "Byte[] Array"
            Me.layoutManagerformxContacts.Controls.Add(Me.labelContactPicture, 1, 15)
            Me.layoutManagerformxContacts.SetColumnSpan(Me.labelContactPicture, 1)
            Me.layoutManagerformxContacts.SetRowSpan(Me.labelContactPicture, 1)
            Me.labelContactPicture.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.labelContactPicture.MinimumSize = New System.Drawing.Size(156, 22)
            Me.labelContactPicture.Size = New System.Drawing.Size(156, 22)
            '
            'xContactsFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformxContacts)
            Me.SetNullItem.Index = 0
            Me.SetNullItem.Text = "Set Null"
            AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
            AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
            Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
            Me.errorProvider1.DataSource = Me.bindingSourcexContacts
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            Me.Name = "xContactsFormUserControl"
            Me.Text = "xContacts"
            CType(Me, System.Windows.Forms.UserControl).AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf Me.xContactsFormUserControl_Load
            Me.layoutManagerformxContacts.ResumeLayout(False)
            Me.layoutManagerformxContacts.PerformLayout()
            CType(Me.bindingSourcexContacts, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactCode, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactPosition, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactFirstName, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactLastName, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactInitials, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactPhone1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactPhone2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactMobile, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactFax, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactEmail, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textContactNote, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textSalutationID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textCompanyID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textDepartmentID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsxContactsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Private bindingSourcexContacts As System.Windows.Forms.BindingSource
        Protected layoutManagerformxContacts As System.Windows.Forms.TableLayoutPanel
        'UltraLabel
        Protected WithEvents label1ContactCode As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactPosition As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactPosition As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactFirstName As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactFirstName As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactLastName As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactLastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactInitials As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactInitials As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactPhone1 As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactPhone1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactPhone2 As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactPhone2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactMobile As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactMobile As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactFax As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactFax As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactEmail As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactEmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactNote As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textContactNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
        'UltraLabel
        Protected WithEvents label1ContactIsActive As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkContactIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        'UltraLabel
        Protected WithEvents label1SalutationID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textSalutationID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        'UltraLabel
        Protected WithEvents label1CompanyID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textCompanyID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        'UltraLabel
        Protected WithEvents label1DepartmentID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textDepartmentID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        'UltraLabel
        Protected WithEvents label1ContactPictureBlob As Infragistics.Win.Misc.UltraLabel
        'UltraLabel
        Protected WithEvents labelContactPicture As Infragistics.Win.Misc.UltraLabel
    End Class
End Namespace
