Namespace SmartParts
Partial Class aEmployeeProceduresFormUserControl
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
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaEmployeeProcedures As System.Windows.Forms.BindingSource
    Protected layoutManagerformaEmployeeProcedures As System.Windows.Forms.TableLayoutPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

      Me.components = New System.ComponentModel.Container
      Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
      Dim editorButton2 As Infragistics.Win.UltraWinEditors.EditorButton
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aEmployeeProceduresFormUserControl))
      Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
      Me.SetNullItem = New System.Windows.Forms.MenuItem()
      Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
      Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
      Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
      Me.bindingSourceaEmployeeProcedures = New System.Windows.Forms.BindingSource(Me.components)
      CType(Me.bindingSourceaEmployeeProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.layoutManagerformaEmployeeProcedures = New System.Windows.Forms.TableLayoutPanel
      Me.layoutManagerformaEmployeeProcedures.SuspendLayout()
      Me.layoutManagerformaEmployeeProcedures.AutoSize = True
      Me.layoutManagerformaEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
      Me.layoutManagerformaEmployeeProcedures.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
      Me.layoutManagerformaEmployeeProcedures.AutoScroll = False
      Me.layoutManagerformaEmployeeProcedures.Location = New System.Drawing.Point(0, 0)
      Me.layoutManagerformaEmployeeProcedures.Size = New System.Drawing.Size(0, 0)
      Me.layoutManagerformaEmployeeProcedures.ColumnCount = 2
      Me.layoutManagerformaEmployeeProcedures.RowCount = 5
      Me.layoutManagerformaEmployeeProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
      Me.layoutManagerformaEmployeeProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
      Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.label1ContactID = New Infragistics.Win.Misc.UltraLabel
      Me.textContactID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.label1ProcedureID = New Infragistics.Win.Misc.UltraLabel
      Me.textProcedureID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.label1EmployeeProcedureExpireDate = New Infragistics.Win.Misc.UltraLabel
      Me.datePickerEmployeeProcedureExpireDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
      Me.label1EmployeeProcedureIsExpired = New Infragistics.Win.Misc.UltraLabel
      Me.checkEmployeeProcedureIsExpired = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
      CType(Me.textContactID, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.textProcedureID, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.dsaEmployeeProceduresDataSet1 = New ValtatiaGeneric.aEmployeeProceduresDataSet
      CType(Me.dsaEmployeeProceduresDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'dsaEmployeeProceduresDataSet1
      '
      Me.dsaEmployeeProceduresDataSet1.DataSetName = "dsaEmployeeProcedures"
      Me.dsaEmployeeProceduresDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
      '
      'bindingSourceaEmployeeProcedures
      '
      Me.bindingSourceaEmployeeProcedures.DataSource = Me.dsaEmployeeProceduresDataSet1
      Me.bindingSourceaEmployeeProcedures.DataMember = "aEmployeeProcedures"
      CType(Me.bindingSourceaEmployeeProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
      '
      'label1ContactID
      '
      Me.label1ContactID.Location = New System.Drawing.Point(0, 0)
      Me.label1ContactID.Name = "label1ContactID"
      Me.label1ContactID.TabIndex = 1
      Me.label1ContactID.Tag = "labelContactID"
      Me.label1ContactID.Text = "Contact ID:"
      Me.label1ContactID.StyleSetName = "FieldUltraLabel"
      Me.label1ContactID.AutoSize = True
      Me.label1ContactID.Anchor = System.Windows.Forms.AnchorStyles.Left
      Me.label1ContactID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1ContactID.Appearance.ForeColor = System.Drawing.Color.Black
      Me.label1ContactID.BackColor = System.Drawing.Color.Transparent
      Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.label1ContactID, 0, 0)
      Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.label1ContactID, 1)
      Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.label1ContactID, 1)
      Me.label1ContactID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1ContactID.MinimumSize = New System.Drawing.Size(0, 0)
      Me.label1ContactID.Size = New System.Drawing.Size(86, 23)
      '
      'textContactID
      '
      Me.textContactID.Location = New System.Drawing.Point(0, 0)
      Me.textContactID.Name = "textContactID"
      Me.textContactID.Tag = "ContactID"
      Me.textContactID.TabIndex = 0
      Me.textContactID.Anchor = System.Windows.Forms.AnchorStyles.Left
      '
      'SetNullItem
      '
      Me.SetNullItem.Index = 0
      Me.SetNullItem.Text = "Set Null"
      AddHandler Me.SetNullItem.Click, New System.EventHandler(AddressOf Me.SetNullItem_Click)
      '
      'contextMenu1
      '
      AddHandler Me.contextMenu1.Popup, New System.EventHandler(AddressOf Me.contextMenu1_Popup)
      Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
      '
      'textContactID
      '
      AddHandler Me.textContactID.MouseEnter, New System.EventHandler(AddressOf Me.mouseEnter_Text)
      Me.textContactID.ReadOnly = False
      Me.textContactID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      AddHandler Me.textContactID.Enter, New System.EventHandler(AddressOf Me.numericEditor_Enter)
      Me.textContactID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaEmployeeProcedures, "ContactID"))
      Me.textContactID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
      Me.textContactID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
      Me.textContactID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
      Me.textContactID.MaskInput = "{LOC}-nnnnnnnnnnnn"
      editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton
      editorButton1.Key = "editorButtonxContactsContactID"
      editorButton1.Tag = "editorButtonxContactsContactID"
      editorButton1.Text = "..."
      Me.textContactID.ButtonsRight.Add(editorButton1)
      AddHandler Me.textContactID.EditorButtonClick, New Infragistics.Win.UltraWinEditors.EditorButtonEventHandler(AddressOf Me.CallPromptxContactsContactID)
      Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.textContactID, 1, 0)
      Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.textContactID, 1)
      Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.textContactID, 1)
      Me.textContactID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.textContactID.MinimumSize = New System.Drawing.Size(119, 22)
      Me.textContactID.Size = New System.Drawing.Size(119, 22)
      '
      'label1ProcedureID
      '
      Me.label1ProcedureID.Location = New System.Drawing.Point(0, 0)
      Me.label1ProcedureID.Name = "label1ProcedureID"
      Me.label1ProcedureID.TabIndex = 1
      Me.label1ProcedureID.Tag = "labelProcedureID"
      Me.label1ProcedureID.Text = "Procedure ID:"
      Me.label1ProcedureID.StyleSetName = "FieldUltraLabel"
      Me.label1ProcedureID.AutoSize = True
      Me.label1ProcedureID.Anchor = System.Windows.Forms.AnchorStyles.Left
      Me.label1ProcedureID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1ProcedureID.Appearance.ForeColor = System.Drawing.Color.Black
      Me.label1ProcedureID.BackColor = System.Drawing.Color.Transparent
      Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.label1ProcedureID, 0, 1)
      Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.label1ProcedureID, 1)
      Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.label1ProcedureID, 1)
      Me.label1ProcedureID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1ProcedureID.MinimumSize = New System.Drawing.Size(0, 0)
      Me.label1ProcedureID.Size = New System.Drawing.Size(101, 23)
      '
      'textProcedureID
      '
      Me.textProcedureID.Location = New System.Drawing.Point(0, 0)
      Me.textProcedureID.Name = "textProcedureID"
      Me.textProcedureID.Tag = "ProcedureID"
      Me.textProcedureID.TabIndex = 0
      Me.textProcedureID.Anchor = System.Windows.Forms.AnchorStyles.Left
      '
      'textProcedureID
      '
      AddHandler Me.textProcedureID.MouseEnter, New System.EventHandler(AddressOf Me.mouseEnter_Text)
      Me.textProcedureID.ReadOnly = False
      Me.textProcedureID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      AddHandler Me.textProcedureID.Enter, New System.EventHandler(AddressOf Me.numericEditor_Enter)
      Me.textProcedureID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaEmployeeProcedures, "ProcedureID"))
      Me.textProcedureID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
      Me.textProcedureID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
      Me.textProcedureID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
      Me.textProcedureID.MaskInput = "{LOC}-nnnnnnnnnnnn"
      editorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton
      editorButton2.Key = "editorButtonaProceduresProcedureID"
      editorButton2.Tag = "editorButtonaProceduresProcedureID"
      editorButton2.Text = "..."
      Me.textProcedureID.ButtonsRight.Add(editorButton2)
      AddHandler Me.textProcedureID.EditorButtonClick, New Infragistics.Win.UltraWinEditors.EditorButtonEventHandler(AddressOf Me.CallPromptaProceduresProcedureID)
      Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.textProcedureID, 1, 1)
      Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.textProcedureID, 1)
      Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.textProcedureID, 1)
      Me.textProcedureID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.textProcedureID.MinimumSize = New System.Drawing.Size(119, 22)
      Me.textProcedureID.Size = New System.Drawing.Size(119, 22)
      '
      'label1EmployeeProcedureExpireDate
      '
      Me.label1EmployeeProcedureExpireDate.Location = New System.Drawing.Point(0, 0)
      Me.label1EmployeeProcedureExpireDate.Name = "label1EmployeeProcedureExpireDate"
      Me.label1EmployeeProcedureExpireDate.TabIndex = 1
      Me.label1EmployeeProcedureExpireDate.Tag = "labelEmployeeProcedureExpireDate"
      Me.label1EmployeeProcedureExpireDate.Text = "Employee Procedure Expire Date:"
      Me.label1EmployeeProcedureExpireDate.StyleSetName = "FieldUltraLabel"
      Me.label1EmployeeProcedureExpireDate.AutoSize = True
      Me.label1EmployeeProcedureExpireDate.Anchor = System.Windows.Forms.AnchorStyles.Left
      Me.label1EmployeeProcedureExpireDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1EmployeeProcedureExpireDate.Appearance.ForeColor = System.Drawing.Color.Black
      Me.label1EmployeeProcedureExpireDate.BackColor = System.Drawing.Color.Transparent
      Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.label1EmployeeProcedureExpireDate, 0, 2)
      Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.label1EmployeeProcedureExpireDate, 1)
      Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.label1EmployeeProcedureExpireDate, 1)
      Me.label1EmployeeProcedureExpireDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1EmployeeProcedureExpireDate.MinimumSize = New System.Drawing.Size(0, 0)
      Me.label1EmployeeProcedureExpireDate.Size = New System.Drawing.Size(222, 23)
      '
      'datePickerEmployeeProcedureExpireDate
      '
      Me.datePickerEmployeeProcedureExpireDate.Location = New System.Drawing.Point(0, 0)
      Me.datePickerEmployeeProcedureExpireDate.Name = "datePickerEmployeeProcedureExpireDate"
      Me.datePickerEmployeeProcedureExpireDate.Tag = "EmployeeProcedureExpireDate"
      Me.datePickerEmployeeProcedureExpireDate.TabIndex = 0
      Me.datePickerEmployeeProcedureExpireDate.Anchor = System.Windows.Forms.AnchorStyles.Left
      '
      'datePickerEmployeeProcedureExpireDate
      '
      AddHandler Me.datePickerEmployeeProcedureExpireDate.MouseEnter, New System.EventHandler(AddressOf Me.mouseEnter_Text)
      Me.datePickerEmployeeProcedureExpireDate.Enabled = True
      Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.datePickerEmployeeProcedureExpireDate, 1, 2)
      Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.datePickerEmployeeProcedureExpireDate, 1)
      Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.datePickerEmployeeProcedureExpireDate, 1)
      Me.datePickerEmployeeProcedureExpireDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.datePickerEmployeeProcedureExpireDate.MinimumSize = New System.Drawing.Size(100, 22)
      Me.datePickerEmployeeProcedureExpireDate.Size = New System.Drawing.Size(100, 22)
      '
      'label1EmployeeProcedureIsExpired
      '
      Me.label1EmployeeProcedureIsExpired.Location = New System.Drawing.Point(0, 0)
      Me.label1EmployeeProcedureIsExpired.Name = "label1EmployeeProcedureIsExpired"
      Me.label1EmployeeProcedureIsExpired.TabIndex = 1
      Me.label1EmployeeProcedureIsExpired.Tag = "labelEmployeeProcedureIsExpired"
      Me.label1EmployeeProcedureIsExpired.Text = "Employee Procedure Is Expired:"
      Me.label1EmployeeProcedureIsExpired.StyleSetName = "FieldUltraLabel"
      Me.label1EmployeeProcedureIsExpired.AutoSize = True
      Me.label1EmployeeProcedureIsExpired.Anchor = System.Windows.Forms.AnchorStyles.Left
      Me.label1EmployeeProcedureIsExpired.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1EmployeeProcedureIsExpired.Appearance.ForeColor = System.Drawing.Color.Black
      Me.label1EmployeeProcedureIsExpired.BackColor = System.Drawing.Color.Transparent
      Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.label1EmployeeProcedureIsExpired, 0, 3)
      Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.label1EmployeeProcedureIsExpired, 1)
      Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.label1EmployeeProcedureIsExpired, 1)
      Me.label1EmployeeProcedureIsExpired.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1EmployeeProcedureIsExpired.MinimumSize = New System.Drawing.Size(0, 0)
      Me.label1EmployeeProcedureIsExpired.Size = New System.Drawing.Size(213, 23)
      '
      'checkEmployeeProcedureIsExpired
      '
      Me.checkEmployeeProcedureIsExpired.Location = New System.Drawing.Point(0, 0)
      Me.checkEmployeeProcedureIsExpired.Name = "checkEmployeeProcedureIsExpired"
      Me.checkEmployeeProcedureIsExpired.Tag = "EmployeeProcedureIsExpired"
      Me.checkEmployeeProcedureIsExpired.TabIndex = 0
      Me.checkEmployeeProcedureIsExpired.Anchor = System.Windows.Forms.AnchorStyles.Left
      '
      'checkEmployeeProcedureIsExpired
      '
      AddHandler Me.checkEmployeeProcedureIsExpired.MouseEnter, New System.EventHandler(AddressOf Me.mouseEnter_Text)
      Me.checkEmployeeProcedureIsExpired.Enabled = True
      Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.checkEmployeeProcedureIsExpired, 1, 3)
      Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.checkEmployeeProcedureIsExpired, 1)
      Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.checkEmployeeProcedureIsExpired, 1)
      Me.checkEmployeeProcedureIsExpired.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.checkEmployeeProcedureIsExpired.MinimumSize = New System.Drawing.Size(13, 13)
      Me.checkEmployeeProcedureIsExpired.Size = New System.Drawing.Size(13, 13)
      '
      'this
      '
      Me.Controls.Add(Me.layoutManagerformaEmployeeProcedures)
      Me.errorProvider1.DataSource = Me.bindingSourceaEmployeeProcedures
      '
      'errorProviderValidator1
      '
      Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
      Me.Name = "aEmployeeProceduresFormUserControl"
      Me.Text = "aEmployeeProcedures"
      Me.AutoSize = True
      Me.AutoScroll = True
      AddHandler Me.Load, New System.EventHandler(AddressOf Me.aEmployeeProceduresFormUserControl_Load)
      Me.layoutManagerformaEmployeeProcedures.ResumeLayout(False)
      Me.layoutManagerformaEmployeeProcedures.PerformLayout()
      CType(Me.bindingSourceaEmployeeProcedures, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.textContactID, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.textProcedureID, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dsaEmployeeProceduresDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()
    End Sub
    Protected WithEvents label1ContactID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textContactID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ProcedureID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textProcedureID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1EmployeeProcedureExpireDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerEmployeeProcedureExpireDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1EmployeeProcedureIsExpired As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkEmployeeProcedureIsExpired As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
End Namespace
