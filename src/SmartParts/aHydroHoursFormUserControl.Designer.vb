Namespace SmartParts
Partial Class aHydroHoursFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaHydroHours As System.Windows.Forms.BindingSource

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Protected layoutManagerformaHydroHours As System.Windows.Forms.TableLayoutPanel

    Protected WithEvents label1HydroHourDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerHydroHourDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1HydroHourTask As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHydroHourTask As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1HydroHourQuantity As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHydroHourQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ChargeTypeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textChargeTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1HydroName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHydroName As Infragistics.Win.UltraWinEditors.UltraTextEditor

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim editorButtonaChargeTypeChargeTypeID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim editorButtonaJobsJobID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aHydroHoursFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaHydroHours = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaHydroHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaHydroHours = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaHydroHours.SuspendLayout()
        Me.layoutManagerformaHydroHours.AutoSize = True
        Me.layoutManagerformaHydroHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaHydroHours.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaHydroHours.AutoScroll = False
        Me.layoutManagerformaHydroHours.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaHydroHours.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaHydroHours.ColumnCount = 2
        Me.layoutManagerformaHydroHours.RowCount = 6
        Me.layoutManagerformaHydroHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaHydroHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaHydroHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaHydroHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaHydroHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaHydroHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaHydroHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaHydroHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1HydroHourDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerHydroHourDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1HydroHourTask = New Infragistics.Win.Misc.UltraLabel
        Me.textHydroHourTask = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1HydroHourQuantity = New Infragistics.Win.Misc.UltraLabel
        Me.textHydroHourQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ChargeTypeID = New Infragistics.Win.Misc.UltraLabel
        Me.textChargeTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1HydroName = New Infragistics.Win.Misc.UltraLabel
        Me.textHydroName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textHydroHourTask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textHydroHourQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textHydroName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaHydroHoursDataSet1 = New ValtatiaGeneric.aHydroHoursDataSet
        CType(Me.dsaHydroHoursDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaHydroHoursDataSet1
        '
        Me.dsaHydroHoursDataSet1.DataSetName = "dsaHydroHours"
        Me.dsaHydroHoursDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaHydroHours
        '
        Me.bindingSourceaHydroHours.DataSource = Me.dsaHydroHoursDataSet1
        Me.bindingSourceaHydroHours.DataMember = "aHydroHours"
        CType(Me.bindingSourceaHydroHours, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1HydroHourDate
        '
        Me.label1HydroHourDate.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroHourDate.Name = "label1HydroHourDate"
        Me.label1HydroHourDate.TabIndex = 1
        Me.label1HydroHourDate.Tag = "labelHydroHourDate"
        Me.label1HydroHourDate.Text = "Hydro Hour Date:"
        Me.label1HydroHourDate.StyleSetName = "FieldUltraLabel"
        Me.label1HydroHourDate.AutoSize = True
        Me.label1HydroHourDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1HydroHourDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroHourDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroHourDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroHours.Controls.Add(Me.label1HydroHourDate, 0, 0)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.label1HydroHourDate, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.label1HydroHourDate, 1)
        Me.label1HydroHourDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroHourDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroHourDate.Size = New System.Drawing.Size(123, 23)
        '
        'datePickerHydroHourDate
        '
        Me.datePickerHydroHourDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerHydroHourDate.Name = "datePickerHydroHourDate"
        Me.datePickerHydroHourDate.Tag = "HydroHourDate"
        Me.datePickerHydroHourDate.TabIndex = 0
        Me.datePickerHydroHourDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerHydroHourDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerHydroHourDate.Enabled = True
        Me.layoutManagerformaHydroHours.Controls.Add(Me.datePickerHydroHourDate, 1, 0)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.datePickerHydroHourDate, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.datePickerHydroHourDate, 1)
        Me.datePickerHydroHourDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerHydroHourDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerHydroHourDate.Size = New System.Drawing.Size(100, 22)
        '
        'label1HydroHourTask
        '
        Me.label1HydroHourTask.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroHourTask.Name = "label1HydroHourTask"
        Me.label1HydroHourTask.TabIndex = 1
        Me.label1HydroHourTask.Tag = "labelHydroHourTask"
        Me.label1HydroHourTask.Text = "Hydro Hour Task:"
        Me.label1HydroHourTask.StyleSetName = "FieldUltraLabel"
        Me.label1HydroHourTask.AutoSize = True
        Me.label1HydroHourTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1HydroHourTask.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroHourTask.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroHourTask.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroHours.Controls.Add(Me.label1HydroHourTask, 0, 1)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.label1HydroHourTask, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.label1HydroHourTask, 1)
        Me.label1HydroHourTask.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroHourTask.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroHourTask.Size = New System.Drawing.Size(123, 23)
        '
        'textHydroHourTask
        '
        Me.textHydroHourTask.Location = New System.Drawing.Point(0, 0)
        Me.textHydroHourTask.Name = "textHydroHourTask"
        Me.textHydroHourTask.Tag = "HydroHourTask"
        Me.textHydroHourTask.TabIndex = 0
        Me.textHydroHourTask.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textHydroHourTask.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textHydroHourTask.ReadOnly = False
        Me.textHydroHourTask.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaHydroHours, "HydroHourTask"))
        Me.textHydroHourTask.Multiline = True
        Me.textHydroHourTask.MaxLength = 250
        Me.layoutManagerformaHydroHours.Controls.Add(Me.textHydroHourTask, 1, 1)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.textHydroHourTask, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.textHydroHourTask, 1)
        Me.textHydroHourTask.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textHydroHourTask.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textHydroHourTask.Size = New System.Drawing.Size(576, 66)
        Me.textHydroHourTask.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1HydroHourQuantity
        '
        Me.label1HydroHourQuantity.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroHourQuantity.Name = "label1HydroHourQuantity"
        Me.label1HydroHourQuantity.TabIndex = 1
        Me.label1HydroHourQuantity.Tag = "labelHydroHourQuantity"
        Me.label1HydroHourQuantity.Text = "Hydro Hour Quantity:"
        Me.label1HydroHourQuantity.StyleSetName = "FieldUltraLabel"
        Me.label1HydroHourQuantity.AutoSize = True
        Me.label1HydroHourQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1HydroHourQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroHourQuantity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroHourQuantity.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroHours.Controls.Add(Me.label1HydroHourQuantity, 0, 2)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.label1HydroHourQuantity, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.label1HydroHourQuantity, 1)
        Me.label1HydroHourQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroHourQuantity.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroHourQuantity.Size = New System.Drawing.Size(148, 23)
        '
        'textHydroHourQuantity
        '
        Me.textHydroHourQuantity.Location = New System.Drawing.Point(0, 0)
        Me.textHydroHourQuantity.Name = "textHydroHourQuantity"
        Me.textHydroHourQuantity.Tag = "HydroHourQuantity"
        Me.textHydroHourQuantity.TabIndex = 0
        Me.textHydroHourQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textHydroHourQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textHydroHourQuantity.ReadOnly = False
        Me.textHydroHourQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textHydroHourQuantity.Enter, AddressOf Me.numericEditor_Enter
        Me.textHydroHourQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroHours, "HydroHourQuantity"))
        Me.textHydroHourQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textHydroHourQuantity.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaHydroHours.Controls.Add(Me.textHydroHourQuantity, 1, 2)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.textHydroHourQuantity, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.textHydroHourQuantity, 1)
        Me.textHydroHourQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textHydroHourQuantity.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textHydroHourQuantity.Size = New System.Drawing.Size(51, 22)
        '
        'label1ChargeTypeID
        '
        Me.label1ChargeTypeID.Location = New System.Drawing.Point(0, 0)
        Me.label1ChargeTypeID.Name = "label1ChargeTypeID"
        Me.label1ChargeTypeID.TabIndex = 1
        Me.label1ChargeTypeID.Tag = "labelChargeTypeID"
        Me.label1ChargeTypeID.Text = "Charge Type ID:"
        Me.label1ChargeTypeID.StyleSetName = "FieldUltraLabel"
        Me.label1ChargeTypeID.AutoSize = True
        Me.label1ChargeTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ChargeTypeID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ChargeTypeID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ChargeTypeID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroHours.Controls.Add(Me.label1ChargeTypeID, 0, 3)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.label1ChargeTypeID, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.label1ChargeTypeID, 1)
        Me.label1ChargeTypeID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ChargeTypeID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ChargeTypeID.Size = New System.Drawing.Size(115, 23)
        '
        'textChargeTypeID
        '
        Me.textChargeTypeID.Location = New System.Drawing.Point(0, 0)
        Me.textChargeTypeID.Name = "textChargeTypeID"
        Me.textChargeTypeID.Tag = "ChargeTypeID"
        Me.textChargeTypeID.TabIndex = 0
        Me.textChargeTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textChargeTypeID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textChargeTypeID.ReadOnly = False
        Me.textChargeTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textChargeTypeID.Enter, AddressOf Me.numericEditor_Enter
        Me.textChargeTypeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroHours, "ChargeTypeID"))
        Me.textChargeTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textChargeTypeID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textChargeTypeID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textChargeTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButtonaChargeTypeChargeTypeID.Key = "editorButtonaChargeTypeChargeTypeID"
        editorButtonaChargeTypeChargeTypeID.Tag = "editorButtonaChargeTypeChargeTypeID"
        editorButtonaChargeTypeChargeTypeID.Text = "..."
        Me.textChargeTypeID.ButtonsRight.Add(editorButtonaChargeTypeChargeTypeID)
        AddHandler Me.textChargeTypeID.EditorButtonClick, New Infragistics.Win.UltraWinEditors.EditorButtonEventHandler(AddressOf Me.CallPromptaChargeTypeChargeTypeID)
        Me.layoutManagerformaHydroHours.Controls.Add(Me.textChargeTypeID, 1, 3)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.textChargeTypeID, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.textChargeTypeID, 1)
        Me.textChargeTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textChargeTypeID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textChargeTypeID.Size = New System.Drawing.Size(119, 22)
        '
        'label1JobID
        '
        Me.label1JobID.Location = New System.Drawing.Point(0, 0)
        Me.label1JobID.Name = "label1JobID"
        Me.label1JobID.TabIndex = 1
        Me.label1JobID.Tag = "labelJobID"
        Me.label1JobID.Text = "Job ID:"
        Me.label1JobID.StyleSetName = "FieldUltraLabel"
        Me.label1JobID.AutoSize = True
        Me.label1JobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroHours.Controls.Add(Me.label1JobID, 0, 4)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.label1JobID, 1)
        Me.label1JobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobID.Size = New System.Drawing.Size(60, 23)
        '
        'textJobID
        '
        Me.textJobID.Location = New System.Drawing.Point(0, 0)
        Me.textJobID.Name = "textJobID"
        Me.textJobID.Tag = "JobID"
        Me.textJobID.TabIndex = 0
        Me.textJobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textJobID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobID.ReadOnly = False
        Me.textJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroHours, "JobID"))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButtonaJobsJobID.Key = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Tag = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Text = "..."
        Me.textJobID.ButtonsRight.Add(editorButtonaJobsJobID)
        AddHandler Me.textJobID.EditorButtonClick, New Infragistics.Win.UltraWinEditors.EditorButtonEventHandler(AddressOf Me.CallPromptaJobsJobID)
        Me.layoutManagerformaHydroHours.Controls.Add(Me.textJobID, 1, 4)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.textJobID, 1)
        Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobID.Size = New System.Drawing.Size(119, 22)
        '
        'label1HydroName
        '
        Me.label1HydroName.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroName.Name = "label1HydroName"
        Me.label1HydroName.TabIndex = 1
        Me.label1HydroName.Tag = "labelHydroName"
        Me.label1HydroName.Text = "Hydro Name:"
        Me.label1HydroName.StyleSetName = "FieldUltraLabel"
        Me.label1HydroName.AutoSize = True
        Me.label1HydroName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1HydroName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroName.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroHours.Controls.Add(Me.label1HydroName, 0, 5)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.label1HydroName, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.label1HydroName, 1)
        Me.label1HydroName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroName.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroName.Size = New System.Drawing.Size(96, 23)
        '
        'textHydroName
        '
        Me.textHydroName.Location = New System.Drawing.Point(0, 0)
        Me.textHydroName.Name = "textHydroName"
        Me.textHydroName.Tag = "HydroName"
        Me.textHydroName.TabIndex = 0
        Me.textHydroName.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textHydroName.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textHydroName.ReadOnly = False
        Me.textHydroName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaHydroHours, "HydroName"))
        Me.textHydroName.Multiline = True
        Me.textHydroName.MaxLength = 250
        Me.layoutManagerformaHydroHours.Controls.Add(Me.textHydroName, 1, 5)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.textHydroName, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.textHydroName, 1)
        Me.textHydroName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textHydroName.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textHydroName.Size = New System.Drawing.Size(576, 66)
        Me.textHydroName.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'layoutManagerformaHydroHours
        '
        Me.Controls.Add(Me.layoutManagerformaHydroHours)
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
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaHydroHours
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aHydroHoursFormUserControl
        '
        Me.Name = "aHydroHoursFormUserControl"
        Me.Text = "aHydroHours"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aHydroHoursFormUserControl_Load
        Me.layoutManagerformaHydroHours.ResumeLayout(False)
        Me.layoutManagerformaHydroHours.PerformLayout()
        CType(Me.bindingSourceaHydroHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textHydroHourTask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textHydroHourQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textHydroName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaHydroHoursDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
