Namespace SmartParts

    Partial Class aWorkHoursFormUserControl
        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Private bindingSourceaWorkHours As System.Windows.Forms.BindingSource
        Protected layoutManagerformaWorkHours As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1WorkHourDate As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents datePickerWorkHourDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Protected WithEvents label1WorkHourTask As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWorkHourTask As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1WorkHourQuantity As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWorkHourQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1ChargeTypeID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textChargeTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1WorkHourName As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textWorkHourName As Infragistics.Win.UltraWinEditors.UltraTextEditor
        ''' <summary> 
        ''' Required designer variable.
        ''' </summary>
        Private components As System.ComponentModel.IContainer = Nothing

        ''' <summary> 
        ''' Clean up any resources being used.
        ''' </summary>
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Not components Is Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWorkHoursFormUserControl))
            Dim editorButtonaChargeTypeChargeTypeID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
            Dim editorButtonaJobsJobID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu
            Me.SetNullItem = New System.Windows.Forms.MenuItem
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourceaWorkHours = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourceaWorkHours, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaWorkHours = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaWorkHours.SuspendLayout()
            '
            'layoutManagerformaWorkHours
            '
            Me.layoutManagerformaWorkHours.AutoSize = True
            Me.layoutManagerformaWorkHours.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaWorkHours.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaWorkHours.AutoScroll = False
            Me.layoutManagerformaWorkHours.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaWorkHours.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaWorkHours.ColumnCount = 2
            Me.layoutManagerformaWorkHours.RowCount = 6
            Me.layoutManagerformaWorkHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaWorkHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaWorkHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaWorkHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaWorkHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaWorkHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaWorkHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaWorkHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1WorkHourDate = New Infragistics.Win.Misc.UltraLabel()
            Me.datePickerWorkHourDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
            Me.label1WorkHourTask = New Infragistics.Win.Misc.UltraLabel()
            Me.textWorkHourTask = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1WorkHourQuantity = New Infragistics.Win.Misc.UltraLabel()
            Me.textWorkHourQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1ChargeTypeID = New Infragistics.Win.Misc.UltraLabel()
            Me.textChargeTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobID = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1WorkHourName = New Infragistics.Win.Misc.UltraLabel()
            Me.textWorkHourName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            CType(Me.textWorkHourTask, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textWorkHourQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textWorkHourName, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaWorkHoursDataSet1 = New ValtatiaGeneric.aWorkHoursDataSet()
            CType(Me.dsaWorkHoursDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsaWorkHoursDataSet1
            '
            Me.dsaWorkHoursDataSet1.DataSetName = "dsaWorkHours"
            Me.dsaWorkHoursDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourceaWorkHours
            '
            Me.bindingSourceaWorkHours.DataSource = dsaWorkHoursDataSet1
            Me.bindingSourceaWorkHours.DataMember = "aWorkHours"
            CType(Me.bindingSourceaWorkHours, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'label1WorkHourDate
            '
            Me.label1WorkHourDate.Location = New System.Drawing.Point(0, 0)
            Me.label1WorkHourDate.Name = "label1WorkHourDate"
            Me.label1WorkHourDate.TabIndex = 1
            Me.label1WorkHourDate.Tag = "labelWorkHourDate"
            Me.label1WorkHourDate.Text = "Work Hour Date:"
            Me.label1WorkHourDate.StyleSetName = "FieldUltraLabel"
            Me.label1WorkHourDate.AutoSize = True
            Me.label1WorkHourDate.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1WorkHourDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1WorkHourDate.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1WorkHourDate.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaWorkHours.Controls.Add(Me.label1WorkHourDate, 0, 0)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.label1WorkHourDate, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.label1WorkHourDate, 1)
            Me.label1WorkHourDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1WorkHourDate.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1WorkHourDate.Size = New System.Drawing.Size(119, 23)
            '
            'datePickerWorkHourDate
            '
            Me.datePickerWorkHourDate.Location = New System.Drawing.Point(0, 0)
            Me.datePickerWorkHourDate.Name = "datePickerWorkHourDate"
            Me.datePickerWorkHourDate.Tag = "WorkHourDate"
            Me.datePickerWorkHourDate.TabIndex = 0
            Me.datePickerWorkHourDate.Anchor = (System.Windows.Forms.AnchorStyles.Left)
            AddHandler Me.datePickerWorkHourDate.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.datePickerWorkHourDate.Enabled = True
            Me.layoutManagerformaWorkHours.Controls.Add(Me.datePickerWorkHourDate, 1, 0)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.datePickerWorkHourDate, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.datePickerWorkHourDate, 1)
            Me.datePickerWorkHourDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.datePickerWorkHourDate.MinimumSize = New System.Drawing.Size(100, 22)
            Me.datePickerWorkHourDate.Size = New System.Drawing.Size(100, 22)
            '
            'label1WorkHourTask
            '
            Me.label1WorkHourTask.Location = New System.Drawing.Point(0, 0)
            Me.label1WorkHourTask.Name = "label1WorkHourTask"
            Me.label1WorkHourTask.TabIndex = 1
            Me.label1WorkHourTask.Tag = "labelWorkHourTask"
            Me.label1WorkHourTask.Text = "Work Hour Task:"
            Me.label1WorkHourTask.StyleSetName = "FieldUltraLabel"
            Me.label1WorkHourTask.AutoSize = True
            Me.label1WorkHourTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.label1WorkHourTask.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1WorkHourTask.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1WorkHourTask.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaWorkHours.Controls.Add(Me.label1WorkHourTask, 0, 1)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.label1WorkHourTask, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.label1WorkHourTask, 1)
            Me.label1WorkHourTask.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1WorkHourTask.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1WorkHourTask.Size = New System.Drawing.Size(118, 23)
            '
            'textWorkHourTask
            '
            Me.textWorkHourTask.Location = New System.Drawing.Point(0, 0)
            Me.textWorkHourTask.Name = "textWorkHourTask"
            Me.textWorkHourTask.Tag = "WorkHourTask"
            Me.textWorkHourTask.TabIndex = 0
            Me.textWorkHourTask.Anchor = (System.Windows.Forms.AnchorStyles.Left)
            AddHandler Me.textWorkHourTask.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textWorkHourTask.ReadOnly = False
            Me.textWorkHourTask.DataBindings.Add(New System.Windows.Forms.Binding("Text", bindingSourceaWorkHours, "WorkHourTask"))
            Me.textWorkHourTask.Multiline = True
            Me.textWorkHourTask.MaxLength = 250
            Me.layoutManagerformaWorkHours.Controls.Add(Me.textWorkHourTask, 1, 1)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.textWorkHourTask, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.textWorkHourTask, 1)
            Me.textWorkHourTask.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textWorkHourTask.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textWorkHourTask.Size = New System.Drawing.Size(576, 66)
            Me.textWorkHourTask.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1WorkHourQuantity
            '
            Me.label1WorkHourQuantity.Location = New System.Drawing.Point(0, 0)
            Me.label1WorkHourQuantity.Name = "label1WorkHourQuantity"
            Me.label1WorkHourQuantity.TabIndex = 1
            Me.label1WorkHourQuantity.Tag = "labelWorkHourQuantity"
            Me.label1WorkHourQuantity.Text = "Work Hour Quantity:"
            Me.label1WorkHourQuantity.StyleSetName = "FieldUltraLabel"
            Me.label1WorkHourQuantity.AutoSize = True
            Me.label1WorkHourQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1WorkHourQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1WorkHourQuantity.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1WorkHourQuantity.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaWorkHours.Controls.Add(Me.label1WorkHourQuantity, 0, 2)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.label1WorkHourQuantity, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.label1WorkHourQuantity, 1)
            Me.label1WorkHourQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1WorkHourQuantity.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1WorkHourQuantity.Size = New System.Drawing.Size(144, 23)
            '
            'textWorkHourQuantity
            '
            Me.textWorkHourQuantity.Location = New System.Drawing.Point(0, 0)
            Me.textWorkHourQuantity.Name = "textWorkHourQuantity"
            Me.textWorkHourQuantity.Tag = "WorkHourQuantity"
            Me.textWorkHourQuantity.TabIndex = 0
            Me.textWorkHourQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textWorkHourQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textWorkHourQuantity.ReadOnly = False
            Me.textWorkHourQuantity.PromptChar = ChrW(32)
            AddHandler Me.textWorkHourQuantity.Enter, AddressOf Me.numericEditor_Enter
            Me.textWorkHourQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkHours, "WorkHourQuantity"))
            Me.textWorkHourQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
            Me.textWorkHourQuantity.MaskInput = "{LOC}-nnnnn"
            Me.layoutManagerformaWorkHours.Controls.Add(Me.textWorkHourQuantity, 1, 2)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.textWorkHourQuantity, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.textWorkHourQuantity, 1)
            Me.textWorkHourQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textWorkHourQuantity.MinimumSize = New System.Drawing.Size(51, 22)
            Me.textWorkHourQuantity.Size = New System.Drawing.Size(51, 22)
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
            Me.layoutManagerformaWorkHours.Controls.Add(Me.label1ChargeTypeID, 0, 3)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.label1ChargeTypeID, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.label1ChargeTypeID, 1)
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
            Me.textChargeTypeID.PromptChar = ChrW(32)
            AddHandler Me.textChargeTypeID.Enter, AddressOf Me.numericEditor_Enter
            Me.textChargeTypeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkHours, "ChargeTypeID"))
            Me.textChargeTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
            Me.textChargeTypeID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textChargeTypeID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textChargeTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"

            editorButtonaChargeTypeChargeTypeID.Key = "editorButtonaChargeTypeChargeTypeID"
            editorButtonaChargeTypeChargeTypeID.Tag = "editorButtonaChargeTypeChargeTypeID"
            editorButtonaChargeTypeChargeTypeID.Text = "..."
            Me.textChargeTypeID.ButtonsRight.Add(editorButtonaChargeTypeChargeTypeID)

            AddHandler Me.textChargeTypeID.EditorButtonClick, AddressOf CallPromptaChargeTypeChargeTypeID
            Me.layoutManagerformaWorkHours.Controls.Add(Me.textChargeTypeID, 1, 3)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.textChargeTypeID, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.textChargeTypeID, 1)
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
            Me.layoutManagerformaWorkHours.Controls.Add(Me.label1JobID, 0, 4)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.label1JobID, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.label1JobID, 1)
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
            Me.textJobID.PromptChar = ChrW(32)
            AddHandler Me.textJobID.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkHours, "JobID"))
            Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
            Me.textJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"

            editorButtonaJobsJobID.Key = "editorButtonaJobsJobID"
            editorButtonaJobsJobID.Tag = "editorButtonaJobsJobID"
            editorButtonaJobsJobID.Text = "..."
            Me.textJobID.ButtonsRight.Add(editorButtonaJobsJobID)

            AddHandler Me.textJobID.EditorButtonClick, AddressOf CallPromptaJobsJobID
            Me.layoutManagerformaWorkHours.Controls.Add(Me.textJobID, 1, 4)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.textJobID, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.textJobID, 1)
            Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textJobID.Size = New System.Drawing.Size(119, 22)
            '
            'label1WorkHourName
            '
            Me.label1WorkHourName.Location = New System.Drawing.Point(0, 0)
            Me.label1WorkHourName.Name = "label1WorkHourName"
            Me.label1WorkHourName.TabIndex = 1
            Me.label1WorkHourName.Tag = "labelWorkHourName"
            Me.label1WorkHourName.Text = "Work Hour Name:"
            Me.label1WorkHourName.StyleSetName = "FieldUltraLabel"
            Me.label1WorkHourName.AutoSize = True
            Me.label1WorkHourName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.label1WorkHourName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1WorkHourName.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1WorkHourName.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaWorkHours.Controls.Add(Me.label1WorkHourName, 0, 5)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.label1WorkHourName, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.label1WorkHourName, 1)
            Me.label1WorkHourName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1WorkHourName.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1WorkHourName.Size = New System.Drawing.Size(126, 23)
            '
            'textWorkHourName
            '
            Me.textWorkHourName.Location = New System.Drawing.Point(0, 0)
            Me.textWorkHourName.Name = "textWorkHourName"
            Me.textWorkHourName.Tag = "WorkHourName"
            Me.textWorkHourName.TabIndex = 0
            Me.textWorkHourName.Anchor = (System.Windows.Forms.AnchorStyles.Left)
            AddHandler Me.textWorkHourName.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textWorkHourName.ReadOnly = False
            Me.textWorkHourName.DataBindings.Add(New System.Windows.Forms.Binding("Text", bindingSourceaWorkHours, "WorkHourName"))
            Me.textWorkHourName.Multiline = True
            Me.textWorkHourName.MaxLength = 250
            Me.layoutManagerformaWorkHours.Controls.Add(Me.textWorkHourName, 1, 5)
            Me.layoutManagerformaWorkHours.SetColumnSpan(Me.textWorkHourName, 1)
            Me.layoutManagerformaWorkHours.SetRowSpan(Me.textWorkHourName, 1)
            Me.textWorkHourName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textWorkHourName.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textWorkHourName.Size = New System.Drawing.Size(576, 66)
            Me.textWorkHourName.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'aWorkHoursFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformaWorkHours)
            '
            'SetNullItem
            '
            Me.SetNullItem.Index = 0
            Me.SetNullItem.Text = "Set Null"
            AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
            '
            'contextMenu1
            '
            AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
            Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
            '
            'errorProvider1
            '
            Me.errorProvider1.DataSource = Me.bindingSourceaWorkHours
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'aWorkHoursFormUserControl
            '
            Me.Name = "aWorkHoursFormUserControl"
            Me.Text = "aWorkHours"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf aWorkHoursFormUserControl_Load
            Me.layoutManagerformaWorkHours.ResumeLayout(False)
            Me.layoutManagerformaWorkHours.PerformLayout()
            CType(Me.bindingSourceaWorkHours, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textWorkHourTask, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textWorkHourQuantity, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textWorkHourName, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaWorkHoursDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

    End Class
End Namespace
