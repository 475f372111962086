Imports Microsoft.VisualBasic
Imports System.Resources
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Namespace SmartParts
Partial Public Class aWeldsFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

#Region " Windows Form Designer generated code "

    Friend WithEvents dsaWeldsDataSet1 As ValtatiaGeneric.aWeldsDataSet

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As ResourceManager = New ResourceManager(GetType(aWeldsFormUserControl))

        Me.contextMenu1 = New ContextMenu
        Me.SetNullItem = New MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaWelds = New BindingSource(Me.components)

        CType(Me.bindingSourceaWelds, System.ComponentModel.ISupportInitialize).BeginInit()

        '
        'layoutManagerformaWelds
        '
        Me.layoutManagerformaWelds = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaWelds.SuspendLayout()
        CType(Me.layoutManagerformaWelds, Panel).AutoSize = True
        Me.layoutManagerformaWelds.Dock = DockStyle.Fill
        Me.layoutManagerformaWelds.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWelds.AutoScroll = False
        Me.layoutManagerformaWelds.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWelds.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWelds.ColumnCount = 2
        Me.layoutManagerformaWelds.RowCount = 34
        Me.layoutManagerformaWelds.ColumnStyles.Add(New ColumnStyle)
        Me.layoutManagerformaWelds.ColumnStyles.Add(New ColumnStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New RowStyle)
        '
        'dsaWeldsDataSet1
        '
        Me.dsaWeldsDataSet1 = New ValtatiaGeneric.aWeldsDataSet()
        CType(Me.dsaWeldsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.dsaWeldsDataSet1.DataSetName = "dsaWelds"
        Me.dsaWeldsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        Me.bindingSourceaWelds.DataSource = Me.dsaWeldsDataSet1
        Me.bindingSourceaWelds.DataMember = "aWelds"
        CType(Me.bindingSourceaWelds, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1WeldNumber
        '
        Me.label1WeldNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldNumber, 0, 0)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldNumber, 1)
        Me.label1WeldNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldNumber.Name = "label1WeldNumber"
        Me.label1WeldNumber.TabIndex = 1
        Me.label1WeldNumber.Tag = "labelWeldNumber"
        Me.label1WeldNumber.Text = "Weld Number:"
        Me.label1WeldNumber.StyleSetName = "FieldUltraLabel"
        Me.label1WeldNumber.AutoSize = True
        Me.label1WeldNumber.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldNumber.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldNumber.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldNumber.Size = New System.Drawing.Size(104, 23)
        '
        'textWeldNumber
        '
        Me.textWeldNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldNumber.Location = New System.Drawing.Point(0, 0)
        Me.textWeldNumber.Name = "textWeldNumber"
        Me.textWeldNumber.Tag = "WeldNumber"
        Me.textWeldNumber.TabIndex = 0
        Me.textWeldNumber.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldNumber.ReadOnly = False

        Me.textWeldNumber.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldNumber"))
        Me.textWeldNumber.Multiline = True
        Me.textWeldNumber.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldNumber, 1, 0)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldNumber, 1)

        Me.textWeldNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldNumber.Size = New System.Drawing.Size(576, 66)
        Me.textWeldNumber.Dock = DockStyle.Fill


        '
        'label1SpoolID
        '
        Me.label1SpoolID = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1SpoolID, 0, 1)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1SpoolID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1SpoolID, 1)
        Me.label1SpoolID.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolID.Name = "label1SpoolID"
        Me.label1SpoolID.TabIndex = 1
        Me.label1SpoolID.Tag = "labelSpoolID"
        Me.label1SpoolID.Text = "Spool ID:"
        Me.label1SpoolID.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolID.AutoSize = True
        Me.label1SpoolID.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1SpoolID.Appearance.TextVAlign = VAlign.Middle
        Me.label1SpoolID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolID.BackColor = System.Drawing.Color.Transparent
        Me.label1SpoolID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolID.Size = New System.Drawing.Size(73, 23)
        '
        'textSpoolID
        '
        Me.textSpoolID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textSpoolID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textSpoolID.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolID.Name = "textSpoolID"
        Me.textSpoolID.Tag = "SpoolID"
        Me.textSpoolID.TabIndex = 0
        Me.textSpoolID.Anchor = AnchorStyles.Left
        AddHandler Me.textSpoolID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolID.ReadOnly = False
        Me.textSpoolID.PromptChar = " "
        AddHandler Me.textSpoolID.Enter, AddressOf Me.numericEditor_Enter
        Me.textSpoolID.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "SpoolID"))
        Me.textSpoolID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textSpoolID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textSpoolID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textSpoolID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorSpoolIDButton As EditorButton = New EditorButton
        editorSpoolIDButton.Key = "editorButtonaSpoolsSpoolID"
        editorSpoolIDButton.Tag = "editorButtonaSpoolsSpoolID"
        editorSpoolIDButton.Text = "..."
        Me.textSpoolID.ButtonsRight.Add(editorSpoolIDButton)

        AddHandler Me.textSpoolID.EditorButtonClick, AddressOf Me.CallPromptaSpoolsSpoolID
        Me.layoutManagerformaWelds.Controls.Add(Me.textSpoolID, 1, 1)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textSpoolID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textSpoolID, 1)

        Me.textSpoolID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textSpoolID.Size = New System.Drawing.Size(119, 22)

        '
        'label1WeldDate
        '
        Me.label1WeldDate = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldDate, 0, 2)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldDate, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldDate, 1)
        Me.label1WeldDate.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldDate.Name = "label1WeldDate"
        Me.label1WeldDate.TabIndex = 1
        Me.label1WeldDate.Tag = "labelWeldDate"
        Me.label1WeldDate.Text = "Weld Date:"
        Me.label1WeldDate.StyleSetName = "FieldUltraLabel"
        Me.label1WeldDate.AutoSize = True
        Me.label1WeldDate.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldDate.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldDate.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldDate.Size = New System.Drawing.Size(83, 23)
        '
        'datePickerWeldDate
        '
        Me.datePickerWeldDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.datePickerWeldDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerWeldDate.Name = "datePickerWeldDate"
        Me.datePickerWeldDate.Tag = "WeldDate"
        Me.datePickerWeldDate.TabIndex = 0
        Me.datePickerWeldDate.Anchor = AnchorStyles.Left
        AddHandler Me.datePickerWeldDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.layoutManagerformaWelds.Controls.Add(Me.datePickerWeldDate, 1, 2)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.datePickerWeldDate, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.datePickerWeldDate, 1)

        Me.datePickerWeldDate.Enabled = True
        Me.datePickerWeldDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerWeldDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerWeldDate.Size = New System.Drawing.Size(100, 22)

        '
        'label1WeldNote
        '
        Me.label1WeldNote = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldNote, 0, 3)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldNote, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldNote, 1)
        Me.label1WeldNote.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldNote.Name = "label1WeldNote"
        Me.label1WeldNote.TabIndex = 1
        Me.label1WeldNote.Tag = "labelWeldNote"
        Me.label1WeldNote.Text = "Weld Note:"
        Me.label1WeldNote.StyleSetName = "FieldUltraLabel"
        Me.label1WeldNote.AutoSize = True
        Me.label1WeldNote.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldNote.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldNote.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldNote.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldNote.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldNote.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldNote.Size = New System.Drawing.Size(84, 23)
        '
        'textWeldNote
        '
        Me.textWeldNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldNote.Location = New System.Drawing.Point(0, 0)
        Me.textWeldNote.Name = "textWeldNote"
        Me.textWeldNote.Tag = "WeldNote"
        Me.textWeldNote.TabIndex = 0
        Me.textWeldNote.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldNote.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldNote.ReadOnly = False

        Me.textWeldNote.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldNote"))
        Me.textWeldNote.Multiline = True
        Me.textWeldNote.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldNote, 1, 3)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldNote, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldNote, 1)

        Me.textWeldNote.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldNote.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldNote.Size = New System.Drawing.Size(576, 66)
        Me.textWeldNote.Dock = DockStyle.Fill


        '
        'label1WeldStatus
        '
        Me.label1WeldStatus = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldStatus, 0, 4)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldStatus, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldStatus, 1)
        Me.label1WeldStatus.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldStatus.Name = "label1WeldStatus"
        Me.label1WeldStatus.TabIndex = 1
        Me.label1WeldStatus.Tag = "labelWeldStatus"
        Me.label1WeldStatus.Text = "Weld Status:"
        Me.label1WeldStatus.StyleSetName = "FieldUltraLabel"
        Me.label1WeldStatus.AutoSize = True
        Me.label1WeldStatus.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldStatus.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldStatus.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldStatus.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldStatus.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldStatus.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldStatus.Size = New System.Drawing.Size(94, 23)
        '
        'textWeldStatus
        '
        Me.textWeldStatus = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldStatus.Location = New System.Drawing.Point(0, 0)
        Me.textWeldStatus.Name = "textWeldStatus"
        Me.textWeldStatus.Tag = "WeldStatus"
        Me.textWeldStatus.TabIndex = 0
        Me.textWeldStatus.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldStatus.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldStatus.ReadOnly = False
        Me.textWeldStatus.PromptChar = " "
        AddHandler Me.textWeldStatus.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldStatus.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldStatus"))
        Me.textWeldStatus.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWeldStatus.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldStatus.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldStatus.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldStatus, 1, 4)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldStatus, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldStatus, 1)

        Me.textWeldStatus.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldStatus.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textWeldStatus.Size = New System.Drawing.Size(99, 22)

        '
        'label1WeldHasHistory
        '
        Me.label1WeldHasHistory = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldHasHistory, 0, 5)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldHasHistory, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldHasHistory, 1)
        Me.label1WeldHasHistory.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldHasHistory.Name = "label1WeldHasHistory"
        Me.label1WeldHasHistory.TabIndex = 1
        Me.label1WeldHasHistory.Tag = "labelWeldHasHistory"
        Me.label1WeldHasHistory.Text = "Weld Has History:"
        Me.label1WeldHasHistory.StyleSetName = "FieldUltraLabel"
        Me.label1WeldHasHistory.AutoSize = True
        Me.label1WeldHasHistory.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldHasHistory.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldHasHistory.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldHasHistory.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldHasHistory.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldHasHistory.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldHasHistory.Size = New System.Drawing.Size(126, 23)
        '
        'checkWeldHasHistory
        '
        Me.checkWeldHasHistory = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkWeldHasHistory.Location = New System.Drawing.Point(0, 0)
        Me.checkWeldHasHistory.Name = "checkWeldHasHistory"
        Me.checkWeldHasHistory.Tag = "WeldHasHistory"
        Me.checkWeldHasHistory.TabIndex = 0
        Me.checkWeldHasHistory.Anchor = AnchorStyles.Left
        AddHandler Me.checkWeldHasHistory.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.layoutManagerformaWelds.Controls.Add(Me.checkWeldHasHistory, 1, 5)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.checkWeldHasHistory, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.checkWeldHasHistory, 1)

        Me.checkWeldHasHistory.Enabled = True
        Me.checkWeldHasHistory.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkWeldHasHistory.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkWeldHasHistory.Size = New System.Drawing.Size(13, 13)

        '
        'label1WeldIsActive
        '
        Me.label1WeldIsActive = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldIsActive, 0, 6)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldIsActive, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldIsActive, 1)
        Me.label1WeldIsActive.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldIsActive.Name = "label1WeldIsActive"
        Me.label1WeldIsActive.TabIndex = 1
        Me.label1WeldIsActive.Tag = "labelWeldIsActive"
        Me.label1WeldIsActive.Text = "Weld Is Active:"
        Me.label1WeldIsActive.StyleSetName = "FieldUltraLabel"
        Me.label1WeldIsActive.AutoSize = True
        Me.label1WeldIsActive.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldIsActive.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldIsActive.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldIsActive.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldIsActive.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldIsActive.Size = New System.Drawing.Size(108, 23)
        '
        'checkWeldIsActive
        '
        Me.checkWeldIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkWeldIsActive.Location = New System.Drawing.Point(0, 0)
        Me.checkWeldIsActive.Name = "checkWeldIsActive"
        Me.checkWeldIsActive.Tag = "WeldIsActive"
        Me.checkWeldIsActive.TabIndex = 0
        Me.checkWeldIsActive.Anchor = AnchorStyles.Left
        AddHandler Me.checkWeldIsActive.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.layoutManagerformaWelds.Controls.Add(Me.checkWeldIsActive, 1, 6)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.checkWeldIsActive, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.checkWeldIsActive, 1)

        Me.checkWeldIsActive.Enabled = True
        Me.checkWeldIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkWeldIsActive.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkWeldIsActive.Size = New System.Drawing.Size(13, 13)

        '
        'label1WeldCompleteDate
        '
        Me.label1WeldCompleteDate = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldCompleteDate, 0, 7)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldCompleteDate, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldCompleteDate, 1)
        Me.label1WeldCompleteDate.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldCompleteDate.Name = "label1WeldCompleteDate"
        Me.label1WeldCompleteDate.TabIndex = 1
        Me.label1WeldCompleteDate.Tag = "labelWeldCompleteDate"
        Me.label1WeldCompleteDate.Text = "Weld Complete Date:"
        Me.label1WeldCompleteDate.StyleSetName = "FieldUltraLabel"
        Me.label1WeldCompleteDate.AutoSize = True
        Me.label1WeldCompleteDate.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldCompleteDate.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldCompleteDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldCompleteDate.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldCompleteDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldCompleteDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldCompleteDate.Size = New System.Drawing.Size(146, 23)
        '
        'datePickerWeldCompleteDate
        '
        Me.datePickerWeldCompleteDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.datePickerWeldCompleteDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerWeldCompleteDate.Name = "datePickerWeldCompleteDate"
        Me.datePickerWeldCompleteDate.Tag = "WeldCompleteDate"
        Me.datePickerWeldCompleteDate.TabIndex = 0
        Me.datePickerWeldCompleteDate.Anchor = AnchorStyles.Left
        AddHandler Me.datePickerWeldCompleteDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.layoutManagerformaWelds.Controls.Add(Me.datePickerWeldCompleteDate, 1, 7)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.datePickerWeldCompleteDate, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.datePickerWeldCompleteDate, 1)

        Me.datePickerWeldCompleteDate.Enabled = True
        Me.datePickerWeldCompleteDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerWeldCompleteDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerWeldCompleteDate.Size = New System.Drawing.Size(100, 22)

        '
        'label1WeldIsInspected
        '
        Me.label1WeldIsInspected = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldIsInspected, 0, 8)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldIsInspected, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldIsInspected, 1)
        Me.label1WeldIsInspected.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldIsInspected.Name = "label1WeldIsInspected"
        Me.label1WeldIsInspected.TabIndex = 1
        Me.label1WeldIsInspected.Tag = "labelWeldIsInspected"
        Me.label1WeldIsInspected.Text = "Weld Is Inspected:"
        Me.label1WeldIsInspected.StyleSetName = "FieldUltraLabel"
        Me.label1WeldIsInspected.AutoSize = True
        Me.label1WeldIsInspected.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldIsInspected.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldIsInspected.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldIsInspected.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldIsInspected.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldIsInspected.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldIsInspected.Size = New System.Drawing.Size(132, 23)
        '
        'checkWeldIsInspected
        '
        Me.checkWeldIsInspected = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkWeldIsInspected.Location = New System.Drawing.Point(0, 0)
        Me.checkWeldIsInspected.Name = "checkWeldIsInspected"
        Me.checkWeldIsInspected.Tag = "WeldIsInspected"
        Me.checkWeldIsInspected.TabIndex = 0
        Me.checkWeldIsInspected.Anchor = AnchorStyles.Left
        AddHandler Me.checkWeldIsInspected.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.layoutManagerformaWelds.Controls.Add(Me.checkWeldIsInspected, 1, 8)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.checkWeldIsInspected, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.checkWeldIsInspected, 1)

        Me.checkWeldIsInspected.Enabled = True
        Me.checkWeldIsInspected.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkWeldIsInspected.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkWeldIsInspected.Size = New System.Drawing.Size(13, 13)

        '
        'label1WeldInspectedDate
        '
        Me.label1WeldInspectedDate = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldInspectedDate, 0, 9)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldInspectedDate, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldInspectedDate, 1)
        Me.label1WeldInspectedDate.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldInspectedDate.Name = "label1WeldInspectedDate"
        Me.label1WeldInspectedDate.TabIndex = 1
        Me.label1WeldInspectedDate.Tag = "labelWeldInspectedDate"
        Me.label1WeldInspectedDate.Text = "Weld Inspected Date:"
        Me.label1WeldInspectedDate.StyleSetName = "FieldUltraLabel"
        Me.label1WeldInspectedDate.AutoSize = True
        Me.label1WeldInspectedDate.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldInspectedDate.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldInspectedDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldInspectedDate.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldInspectedDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldInspectedDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldInspectedDate.Size = New System.Drawing.Size(149, 23)
        '
        'datePickerWeldInspectedDate
        '
        Me.datePickerWeldInspectedDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.datePickerWeldInspectedDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerWeldInspectedDate.Name = "datePickerWeldInspectedDate"
        Me.datePickerWeldInspectedDate.Tag = "WeldInspectedDate"
        Me.datePickerWeldInspectedDate.TabIndex = 0
        Me.datePickerWeldInspectedDate.Anchor = AnchorStyles.Left
        AddHandler Me.datePickerWeldInspectedDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.layoutManagerformaWelds.Controls.Add(Me.datePickerWeldInspectedDate, 1, 9)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.datePickerWeldInspectedDate, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.datePickerWeldInspectedDate, 1)

        Me.datePickerWeldInspectedDate.Enabled = True
        Me.datePickerWeldInspectedDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerWeldInspectedDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerWeldInspectedDate.Size = New System.Drawing.Size(100, 22)

        '
        'label1WeldIsNDTRequired
        '
        Me.label1WeldIsNDTRequired = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldIsNDTRequired, 0, 10)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldIsNDTRequired, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldIsNDTRequired, 1)
        Me.label1WeldIsNDTRequired.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldIsNDTRequired.Name = "label1WeldIsNDTRequired"
        Me.label1WeldIsNDTRequired.TabIndex = 1
        Me.label1WeldIsNDTRequired.Tag = "labelWeldIsNDTRequired"
        Me.label1WeldIsNDTRequired.Text = "Weld Is NDT Required:"
        Me.label1WeldIsNDTRequired.StyleSetName = "FieldUltraLabel"
        Me.label1WeldIsNDTRequired.AutoSize = True
        Me.label1WeldIsNDTRequired.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldIsNDTRequired.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldIsNDTRequired.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldIsNDTRequired.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldIsNDTRequired.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldIsNDTRequired.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldIsNDTRequired.Size = New System.Drawing.Size(156, 23)
        '
        'checkWeldIsNDTRequired
        '
        Me.checkWeldIsNDTRequired = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkWeldIsNDTRequired.Location = New System.Drawing.Point(0, 0)
        Me.checkWeldIsNDTRequired.Name = "checkWeldIsNDTRequired"
        Me.checkWeldIsNDTRequired.Tag = "WeldIsNDTRequired"
        Me.checkWeldIsNDTRequired.TabIndex = 0
        Me.checkWeldIsNDTRequired.Anchor = AnchorStyles.Left
        AddHandler Me.checkWeldIsNDTRequired.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.layoutManagerformaWelds.Controls.Add(Me.checkWeldIsNDTRequired, 1, 10)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.checkWeldIsNDTRequired, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.checkWeldIsNDTRequired, 1)

        Me.checkWeldIsNDTRequired.Enabled = True
        Me.checkWeldIsNDTRequired.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkWeldIsNDTRequired.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkWeldIsNDTRequired.Size = New System.Drawing.Size(13, 13)

        '
        'label1WeldNDTID
        '
        Me.label1WeldNDTID = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldNDTID, 0, 11)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldNDTID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldNDTID, 1)
        Me.label1WeldNDTID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldNDTID.Name = "label1WeldNDTID"
        Me.label1WeldNDTID.TabIndex = 1
        Me.label1WeldNDTID.Tag = "labelWeldNDTID"
        Me.label1WeldNDTID.Text = "Weld NDTID:"
        Me.label1WeldNDTID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldNDTID.AutoSize = True
        Me.label1WeldNDTID.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldNDTID.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldNDTID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldNDTID.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldNDTID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldNDTID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldNDTID.Size = New System.Drawing.Size(96, 23)
        '
        'textWeldNDTID
        '
        Me.textWeldNDTID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldNDTID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldNDTID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldNDTID.Name = "textWeldNDTID"
        Me.textWeldNDTID.Tag = "WeldNDTID"
        Me.textWeldNDTID.TabIndex = 0
        Me.textWeldNDTID.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldNDTID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldNDTID.ReadOnly = False
        Me.textWeldNDTID.PromptChar = " "
        AddHandler Me.textWeldNDTID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldNDTID.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldNDTID"))
        Me.textWeldNDTID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWeldNDTID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldNDTID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldNDTID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldNDTID, 1, 11)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldNDTID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldNDTID, 1)

        Me.textWeldNDTID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldNDTID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textWeldNDTID.Size = New System.Drawing.Size(99, 22)

        '
        'label1WeldNDTReportLocation
        '
        Me.label1WeldNDTReportLocation = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldNDTReportLocation, 0, 12)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldNDTReportLocation, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldNDTReportLocation, 1)
        Me.label1WeldNDTReportLocation.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldNDTReportLocation.Name = "label1WeldNDTReportLocation"
        Me.label1WeldNDTReportLocation.TabIndex = 1
        Me.label1WeldNDTReportLocation.Tag = "labelWeldNDTReportLocation"
        Me.label1WeldNDTReportLocation.Text = "Weld NDT Report Location:"
        Me.label1WeldNDTReportLocation.StyleSetName = "FieldUltraLabel"
        Me.label1WeldNDTReportLocation.AutoSize = True
        Me.label1WeldNDTReportLocation.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldNDTReportLocation.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldNDTReportLocation.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldNDTReportLocation.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldNDTReportLocation.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldNDTReportLocation.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldNDTReportLocation.Size = New System.Drawing.Size(183, 23)
        '
        'textWeldNDTReportLocation
        '
        Me.textWeldNDTReportLocation = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldNDTReportLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldNDTReportLocation.Location = New System.Drawing.Point(0, 0)
        Me.textWeldNDTReportLocation.Name = "textWeldNDTReportLocation"
        Me.textWeldNDTReportLocation.Tag = "WeldNDTReportLocation"
        Me.textWeldNDTReportLocation.TabIndex = 0
        Me.textWeldNDTReportLocation.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldNDTReportLocation.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldNDTReportLocation.ReadOnly = False

        Me.textWeldNDTReportLocation.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldNDTReportLocation"))
        Me.textWeldNDTReportLocation.Multiline = True
        Me.textWeldNDTReportLocation.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldNDTReportLocation, 1, 12)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldNDTReportLocation, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldNDTReportLocation, 1)

        Me.textWeldNDTReportLocation.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldNDTReportLocation.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldNDTReportLocation.Size = New System.Drawing.Size(576, 66)
        Me.textWeldNDTReportLocation.Dock = DockStyle.Fill


        '
        'label1WeldNDTReportName
        '
        Me.label1WeldNDTReportName = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldNDTReportName, 0, 13)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldNDTReportName, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldNDTReportName, 1)
        Me.label1WeldNDTReportName.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldNDTReportName.Name = "label1WeldNDTReportName"
        Me.label1WeldNDTReportName.TabIndex = 1
        Me.label1WeldNDTReportName.Tag = "labelWeldNDTReportName"
        Me.label1WeldNDTReportName.Text = "Weld NDT Report Name:"
        Me.label1WeldNDTReportName.StyleSetName = "FieldUltraLabel"
        Me.label1WeldNDTReportName.AutoSize = True
        Me.label1WeldNDTReportName.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldNDTReportName.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldNDTReportName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldNDTReportName.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldNDTReportName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldNDTReportName.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldNDTReportName.Size = New System.Drawing.Size(166, 23)
        '
        'textWeldNDTReportName
        '
        Me.textWeldNDTReportName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldNDTReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldNDTReportName.Location = New System.Drawing.Point(0, 0)
        Me.textWeldNDTReportName.Name = "textWeldNDTReportName"
        Me.textWeldNDTReportName.Tag = "WeldNDTReportName"
        Me.textWeldNDTReportName.TabIndex = 0
        Me.textWeldNDTReportName.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldNDTReportName.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldNDTReportName.ReadOnly = False

        Me.textWeldNDTReportName.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldNDTReportName"))
        Me.textWeldNDTReportName.Multiline = True
        Me.textWeldNDTReportName.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldNDTReportName, 1, 13)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldNDTReportName, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldNDTReportName, 1)

        Me.textWeldNDTReportName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldNDTReportName.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldNDTReportName.Size = New System.Drawing.Size(576, 66)
        Me.textWeldNDTReportName.Dock = DockStyle.Fill


        '
        'label1WeldNDTResultPass
        '
        Me.label1WeldNDTResultPass = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldNDTResultPass, 0, 14)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldNDTResultPass, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldNDTResultPass, 1)
        Me.label1WeldNDTResultPass.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldNDTResultPass.Name = "label1WeldNDTResultPass"
        Me.label1WeldNDTResultPass.TabIndex = 1
        Me.label1WeldNDTResultPass.Tag = "labelWeldNDTResultPass"
        Me.label1WeldNDTResultPass.Text = "Weld NDT Result Pass:"
        Me.label1WeldNDTResultPass.StyleSetName = "FieldUltraLabel"
        Me.label1WeldNDTResultPass.AutoSize = True
        Me.label1WeldNDTResultPass.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldNDTResultPass.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldNDTResultPass.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldNDTResultPass.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldNDTResultPass.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldNDTResultPass.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldNDTResultPass.Size = New System.Drawing.Size(156, 23)
        '
        'checkWeldNDTResultPass
        '
        Me.checkWeldNDTResultPass = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkWeldNDTResultPass.Location = New System.Drawing.Point(0, 0)
        Me.checkWeldNDTResultPass.Name = "checkWeldNDTResultPass"
        Me.checkWeldNDTResultPass.Tag = "WeldNDTResultPass"
        Me.checkWeldNDTResultPass.TabIndex = 0
        Me.checkWeldNDTResultPass.Anchor = AnchorStyles.Left
        AddHandler Me.checkWeldNDTResultPass.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.layoutManagerformaWelds.Controls.Add(Me.checkWeldNDTResultPass, 1, 14)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.checkWeldNDTResultPass, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.checkWeldNDTResultPass, 1)

        Me.checkWeldNDTResultPass.Enabled = True
        Me.checkWeldNDTResultPass.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkWeldNDTResultPass.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkWeldNDTResultPass.Size = New System.Drawing.Size(13, 13)

        '
        'label1WeldNDTResultDNC
        '
        Me.label1WeldNDTResultDNC = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldNDTResultDNC, 0, 15)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldNDTResultDNC, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldNDTResultDNC, 1)
        Me.label1WeldNDTResultDNC.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldNDTResultDNC.Name = "label1WeldNDTResultDNC"
        Me.label1WeldNDTResultDNC.TabIndex = 1
        Me.label1WeldNDTResultDNC.Tag = "labelWeldNDTResultDNC"
        Me.label1WeldNDTResultDNC.Text = "Weld NDT Result DNC:"
        Me.label1WeldNDTResultDNC.StyleSetName = "FieldUltraLabel"
        Me.label1WeldNDTResultDNC.AutoSize = True
        Me.label1WeldNDTResultDNC.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldNDTResultDNC.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldNDTResultDNC.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldNDTResultDNC.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldNDTResultDNC.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldNDTResultDNC.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldNDTResultDNC.Size = New System.Drawing.Size(154, 23)
        '
        'checkWeldNDTResultDNC
        '
        Me.checkWeldNDTResultDNC = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkWeldNDTResultDNC.Location = New System.Drawing.Point(0, 0)
        Me.checkWeldNDTResultDNC.Name = "checkWeldNDTResultDNC"
        Me.checkWeldNDTResultDNC.Tag = "WeldNDTResultDNC"
        Me.checkWeldNDTResultDNC.TabIndex = 0
        Me.checkWeldNDTResultDNC.Anchor = AnchorStyles.Left
        AddHandler Me.checkWeldNDTResultDNC.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.layoutManagerformaWelds.Controls.Add(Me.checkWeldNDTResultDNC, 1, 15)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.checkWeldNDTResultDNC, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.checkWeldNDTResultDNC, 1)

        Me.checkWeldNDTResultDNC.Enabled = True
        Me.checkWeldNDTResultDNC.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkWeldNDTResultDNC.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkWeldNDTResultDNC.Size = New System.Drawing.Size(13, 13)

        '
        'label1WeldDrawing
        '
        Me.label1WeldDrawing = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldDrawing, 0, 16)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldDrawing, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldDrawing, 1)
        Me.label1WeldDrawing.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldDrawing.Name = "label1WeldDrawing"
        Me.label1WeldDrawing.TabIndex = 1
        Me.label1WeldDrawing.Tag = "labelWeldDrawing"
        Me.label1WeldDrawing.Text = "Weld Drawing:"
        Me.label1WeldDrawing.StyleSetName = "FieldUltraLabel"
        Me.label1WeldDrawing.AutoSize = True
        Me.label1WeldDrawing.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldDrawing.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldDrawing.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldDrawing.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldDrawing.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldDrawing.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldDrawing.Size = New System.Drawing.Size(107, 23)
        '
        'textWeldDrawing
        '
        Me.textWeldDrawing = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldDrawing.Location = New System.Drawing.Point(0, 0)
        Me.textWeldDrawing.Name = "textWeldDrawing"
        Me.textWeldDrawing.Tag = "WeldDrawing"
        Me.textWeldDrawing.TabIndex = 0
        Me.textWeldDrawing.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldDrawing.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldDrawing.ReadOnly = False

        Me.textWeldDrawing.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldDrawing"))
        Me.textWeldDrawing.Multiline = True
        Me.textWeldDrawing.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldDrawing, 1, 16)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldDrawing, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldDrawing, 1)

        Me.textWeldDrawing.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldDrawing.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldDrawing.Size = New System.Drawing.Size(576, 66)
        Me.textWeldDrawing.Dock = DockStyle.Fill


        '
        'label1WeldProcessID
        '
        Me.label1WeldProcessID = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldProcessID, 0, 17)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldProcessID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldProcessID, 1)
        Me.label1WeldProcessID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldProcessID.Name = "label1WeldProcessID"
        Me.label1WeldProcessID.TabIndex = 1
        Me.label1WeldProcessID.Tag = "labelWeldProcessID"
        Me.label1WeldProcessID.Text = "Weld Process ID:"
        Me.label1WeldProcessID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldProcessID.AutoSize = True
        Me.label1WeldProcessID.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldProcessID.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldProcessID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldProcessID.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldProcessID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldProcessID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldProcessID.Size = New System.Drawing.Size(121, 23)
        '
        'textWeldProcessID
        '
        Me.textWeldProcessID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldProcessID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldProcessID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldProcessID.Name = "textWeldProcessID"
        Me.textWeldProcessID.Tag = "WeldProcessID"
        Me.textWeldProcessID.TabIndex = 0
        Me.textWeldProcessID.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldProcessID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldProcessID.ReadOnly = False
        Me.textWeldProcessID.PromptChar = " "
        AddHandler Me.textWeldProcessID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldProcessID.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldProcessID"))
        Me.textWeldProcessID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWeldProcessID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldProcessID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldProcessID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldProcessID, 1, 17)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldProcessID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldProcessID, 1)

        Me.textWeldProcessID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldProcessID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textWeldProcessID.Size = New System.Drawing.Size(99, 22)

        '
        'label1WeldProcedureID
        '
        Me.label1WeldProcedureID = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldProcedureID, 0, 18)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldProcedureID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldProcedureID, 1)
        Me.label1WeldProcedureID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldProcedureID.Name = "label1WeldProcedureID"
        Me.label1WeldProcedureID.TabIndex = 1
        Me.label1WeldProcedureID.Tag = "labelWeldProcedureID"
        Me.label1WeldProcedureID.Text = "Weld Procedure ID:"
        Me.label1WeldProcedureID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldProcedureID.AutoSize = True
        Me.label1WeldProcedureID.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldProcedureID.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldProcedureID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldProcedureID.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldProcedureID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldProcedureID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldProcedureID.Size = New System.Drawing.Size(136, 23)
        '
        'textWeldProcedureID
        '
        Me.textWeldProcedureID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldProcedureID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldProcedureID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldProcedureID.Name = "textWeldProcedureID"
        Me.textWeldProcedureID.Tag = "WeldProcedureID"
        Me.textWeldProcedureID.TabIndex = 0
        Me.textWeldProcedureID.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldProcedureID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldProcedureID.ReadOnly = False
        Me.textWeldProcedureID.PromptChar = " "
        AddHandler Me.textWeldProcedureID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldProcedureID.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldProcedureID"))
        Me.textWeldProcedureID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWeldProcedureID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldProcedureID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldProcedureID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldProcedureID, 1, 18)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldProcedureID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldProcedureID, 1)

        Me.textWeldProcedureID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldProcedureID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textWeldProcedureID.Size = New System.Drawing.Size(99, 22)

        '
        'label1WeldPart1ID
        '
        Me.label1WeldPart1ID = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart1ID, 0, 19)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart1ID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart1ID, 1)
        Me.label1WeldPart1ID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart1ID.Name = "label1WeldPart1ID"
        Me.label1WeldPart1ID.TabIndex = 1
        Me.label1WeldPart1ID.Tag = "labelWeldPart1ID"
        Me.label1WeldPart1ID.Text = "Weld Part1 ID:"
        Me.label1WeldPart1ID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart1ID.AutoSize = True
        Me.label1WeldPart1ID.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart1ID.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart1ID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart1ID.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart1ID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart1ID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart1ID.Size = New System.Drawing.Size(107, 23)
        '
        'textWeldPart1ID
        '
        Me.textWeldPart1ID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldPart1ID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart1ID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart1ID.Name = "textWeldPart1ID"
        Me.textWeldPart1ID.Tag = "WeldPart1ID"
        Me.textWeldPart1ID.TabIndex = 0
        Me.textWeldPart1ID.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart1ID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart1ID.ReadOnly = False
        Me.textWeldPart1ID.PromptChar = " "
        AddHandler Me.textWeldPart1ID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldPart1ID.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldPart1ID"))
        Me.textWeldPart1ID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWeldPart1ID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldPart1ID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldPart1ID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart1ID, 1, 19)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart1ID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart1ID, 1)

        Me.textWeldPart1ID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart1ID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textWeldPart1ID.Size = New System.Drawing.Size(99, 22)

        '
        'label1WeldPart1Description
        '
        Me.label1WeldPart1Description = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart1Description, 0, 20)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart1Description, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart1Description, 1)
        Me.label1WeldPart1Description.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart1Description.Name = "label1WeldPart1Description"
        Me.label1WeldPart1Description.TabIndex = 1
        Me.label1WeldPart1Description.Tag = "labelWeldPart1Description"
        Me.label1WeldPart1Description.Text = "Weld Part Description1:"
        Me.label1WeldPart1Description.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart1Description.AutoSize = True
        Me.label1WeldPart1Description.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart1Description.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart1Description.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart1Description.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart1Description.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart1Description.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart1Description.Size = New System.Drawing.Size(163, 23)
        '
        'textWeldPart1Description
        '
        Me.textWeldPart1Description = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldPart1Description, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart1Description.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart1Description.Name = "textWeldPart1Description"
        Me.textWeldPart1Description.Tag = "WeldPart1Description"
        Me.textWeldPart1Description.TabIndex = 0
        Me.textWeldPart1Description.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart1Description.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart1Description.ReadOnly = False

        Me.textWeldPart1Description.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldPart1Description"))
        Me.textWeldPart1Description.Multiline = True
        Me.textWeldPart1Description.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart1Description, 1, 20)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart1Description, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart1Description, 1)

        Me.textWeldPart1Description.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart1Description.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldPart1Description.Size = New System.Drawing.Size(576, 66)
        Me.textWeldPart1Description.Dock = DockStyle.Fill


        '
        'label1WeldPart1HeatNumber
        '
        Me.label1WeldPart1HeatNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart1HeatNumber, 0, 21)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart1HeatNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart1HeatNumber, 1)
        Me.label1WeldPart1HeatNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart1HeatNumber.Name = "label1WeldPart1HeatNumber"
        Me.label1WeldPart1HeatNumber.TabIndex = 1
        Me.label1WeldPart1HeatNumber.Tag = "labelWeldPart1HeatNumber"
        Me.label1WeldPart1HeatNumber.Text = "Weld Part1 Heat Number:"
        Me.label1WeldPart1HeatNumber.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart1HeatNumber.AutoSize = True
        Me.label1WeldPart1HeatNumber.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart1HeatNumber.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart1HeatNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart1HeatNumber.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart1HeatNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart1HeatNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart1HeatNumber.Size = New System.Drawing.Size(174, 23)
        '
        'textWeldPart1HeatNumber
        '
        Me.textWeldPart1HeatNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldPart1HeatNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart1HeatNumber.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart1HeatNumber.Name = "textWeldPart1HeatNumber"
        Me.textWeldPart1HeatNumber.Tag = "WeldPart1HeatNumber"
        Me.textWeldPart1HeatNumber.TabIndex = 0
        Me.textWeldPart1HeatNumber.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart1HeatNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart1HeatNumber.ReadOnly = False

        Me.textWeldPart1HeatNumber.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldPart1HeatNumber"))
        Me.textWeldPart1HeatNumber.Multiline = True
        Me.textWeldPart1HeatNumber.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart1HeatNumber, 1, 21)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart1HeatNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart1HeatNumber, 1)

        Me.textWeldPart1HeatNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart1HeatNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldPart1HeatNumber.Size = New System.Drawing.Size(576, 66)
        Me.textWeldPart1HeatNumber.Dock = DockStyle.Fill


        '
        'label1WeldPart1HeatCert
        '
        Me.label1WeldPart1HeatCert = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart1HeatCert, 0, 22)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart1HeatCert, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart1HeatCert, 1)
        Me.label1WeldPart1HeatCert.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart1HeatCert.Name = "label1WeldPart1HeatCert"
        Me.label1WeldPart1HeatCert.TabIndex = 1
        Me.label1WeldPart1HeatCert.Tag = "labelWeldPart1HeatCert"
        Me.label1WeldPart1HeatCert.Text = "Weld Part1 Heat Cert:"
        Me.label1WeldPart1HeatCert.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart1HeatCert.AutoSize = True
        Me.label1WeldPart1HeatCert.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart1HeatCert.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart1HeatCert.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart1HeatCert.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart1HeatCert.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart1HeatCert.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart1HeatCert.Size = New System.Drawing.Size(151, 23)
        '
        'textWeldPart1HeatCert
        '
        Me.textWeldPart1HeatCert = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldPart1HeatCert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart1HeatCert.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart1HeatCert.Name = "textWeldPart1HeatCert"
        Me.textWeldPart1HeatCert.Tag = "WeldPart1HeatCert"
        Me.textWeldPart1HeatCert.TabIndex = 0
        Me.textWeldPart1HeatCert.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart1HeatCert.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart1HeatCert.ReadOnly = False

        Me.textWeldPart1HeatCert.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldPart1HeatCert"))
        Me.textWeldPart1HeatCert.Multiline = True
        Me.textWeldPart1HeatCert.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart1HeatCert, 1, 22)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart1HeatCert, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart1HeatCert, 1)

        Me.textWeldPart1HeatCert.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart1HeatCert.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldPart1HeatCert.Size = New System.Drawing.Size(576, 66)
        Me.textWeldPart1HeatCert.Dock = DockStyle.Fill


        '
        'label1WeldPart1Index
        '
        Me.label1WeldPart1Index = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart1Index, 0, 23)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart1Index, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart1Index, 1)
        Me.label1WeldPart1Index.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart1Index.Name = "label1WeldPart1Index"
        Me.label1WeldPart1Index.TabIndex = 1
        Me.label1WeldPart1Index.Tag = "labelWeldPart1Index"
        Me.label1WeldPart1Index.Text = "Weld Part1 Index:"
        Me.label1WeldPart1Index.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart1Index.AutoSize = True
        Me.label1WeldPart1Index.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart1Index.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart1Index.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart1Index.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart1Index.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart1Index.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart1Index.Size = New System.Drawing.Size(128, 23)
        '
        'textWeldPart1Index
        '
        Me.textWeldPart1Index = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldPart1Index, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart1Index.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart1Index.Name = "textWeldPart1Index"
        Me.textWeldPart1Index.Tag = "WeldPart1Index"
        Me.textWeldPart1Index.TabIndex = 0
        Me.textWeldPart1Index.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart1Index.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart1Index.ReadOnly = False
        Me.textWeldPart1Index.PromptChar = " "
        AddHandler Me.textWeldPart1Index.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldPart1Index.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldPart1Index"))
        Me.textWeldPart1Index.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWeldPart1Index.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart1Index, 1, 23)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart1Index, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart1Index, 1)

        Me.textWeldPart1Index.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart1Index.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textWeldPart1Index.Size = New System.Drawing.Size(51, 22)

        '
        'label1WeldPart1BatchNumber
        '
        Me.label1WeldPart1BatchNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart1BatchNumber, 0, 24)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart1BatchNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart1BatchNumber, 1)
        Me.label1WeldPart1BatchNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart1BatchNumber.Name = "label1WeldPart1BatchNumber"
        Me.label1WeldPart1BatchNumber.TabIndex = 1
        Me.label1WeldPart1BatchNumber.Tag = "labelWeldPart1BatchNumber"
        Me.label1WeldPart1BatchNumber.Text = "Weld Part1 Batch Number:"
        Me.label1WeldPart1BatchNumber.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart1BatchNumber.AutoSize = True
        Me.label1WeldPart1BatchNumber.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart1BatchNumber.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart1BatchNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart1BatchNumber.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart1BatchNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart1BatchNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart1BatchNumber.Size = New System.Drawing.Size(180, 23)
        '
        'textWeldPart1BatchNumber
        '
        Me.textWeldPart1BatchNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldPart1BatchNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart1BatchNumber.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart1BatchNumber.Name = "textWeldPart1BatchNumber"
        Me.textWeldPart1BatchNumber.Tag = "WeldPart1BatchNumber"
        Me.textWeldPart1BatchNumber.TabIndex = 0
        Me.textWeldPart1BatchNumber.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart1BatchNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart1BatchNumber.ReadOnly = False

        Me.textWeldPart1BatchNumber.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldPart1BatchNumber"))
        Me.textWeldPart1BatchNumber.Multiline = True
        Me.textWeldPart1BatchNumber.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart1BatchNumber, 1, 24)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart1BatchNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart1BatchNumber, 1)

        Me.textWeldPart1BatchNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart1BatchNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldPart1BatchNumber.Size = New System.Drawing.Size(576, 66)
        Me.textWeldPart1BatchNumber.Dock = DockStyle.Fill


        '
        'label1WeldPart2ID
        '
        Me.label1WeldPart2ID = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart2ID, 0, 25)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart2ID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart2ID, 1)
        Me.label1WeldPart2ID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart2ID.Name = "label1WeldPart2ID"
        Me.label1WeldPart2ID.TabIndex = 1
        Me.label1WeldPart2ID.Tag = "labelWeldPart2ID"
        Me.label1WeldPart2ID.Text = "Weld Part2 ID:"
        Me.label1WeldPart2ID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart2ID.AutoSize = True
        Me.label1WeldPart2ID.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart2ID.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart2ID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart2ID.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart2ID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart2ID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart2ID.Size = New System.Drawing.Size(107, 23)
        '
        'textWeldPart2ID
        '
        Me.textWeldPart2ID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldPart2ID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart2ID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart2ID.Name = "textWeldPart2ID"
        Me.textWeldPart2ID.Tag = "WeldPart2ID"
        Me.textWeldPart2ID.TabIndex = 0
        Me.textWeldPart2ID.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart2ID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart2ID.ReadOnly = False
        Me.textWeldPart2ID.PromptChar = " "
        AddHandler Me.textWeldPart2ID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldPart2ID.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldPart2ID"))
        Me.textWeldPart2ID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWeldPart2ID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldPart2ID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldPart2ID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart2ID, 1, 25)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart2ID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart2ID, 1)

        Me.textWeldPart2ID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart2ID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textWeldPart2ID.Size = New System.Drawing.Size(99, 22)

        '
        'label1WeldPart2Description
        '
        Me.label1WeldPart2Description = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart2Description, 0, 26)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart2Description, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart2Description, 1)
        Me.label1WeldPart2Description.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart2Description.Name = "label1WeldPart2Description"
        Me.label1WeldPart2Description.TabIndex = 1
        Me.label1WeldPart2Description.Tag = "labelWeldPart2Description"
        Me.label1WeldPart2Description.Text = "Weld Part Description2:"
        Me.label1WeldPart2Description.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart2Description.AutoSize = True
        Me.label1WeldPart2Description.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart2Description.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart2Description.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart2Description.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart2Description.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart2Description.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart2Description.Size = New System.Drawing.Size(163, 23)
        '
        'textWeldPart2Description
        '
        Me.textWeldPart2Description = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldPart2Description, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart2Description.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart2Description.Name = "textWeldPart2Description"
        Me.textWeldPart2Description.Tag = "WeldPart2Description"
        Me.textWeldPart2Description.TabIndex = 0
        Me.textWeldPart2Description.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart2Description.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart2Description.ReadOnly = False

        Me.textWeldPart2Description.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldPart2Description"))
        Me.textWeldPart2Description.Multiline = True
        Me.textWeldPart2Description.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart2Description, 1, 26)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart2Description, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart2Description, 1)

        Me.textWeldPart2Description.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart2Description.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldPart2Description.Size = New System.Drawing.Size(576, 66)
        Me.textWeldPart2Description.Dock = DockStyle.Fill


        '
        'label1WeldPart2HeatNumber
        '
        Me.label1WeldPart2HeatNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart2HeatNumber, 0, 27)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart2HeatNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart2HeatNumber, 1)
        Me.label1WeldPart2HeatNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart2HeatNumber.Name = "label1WeldPart2HeatNumber"
        Me.label1WeldPart2HeatNumber.TabIndex = 1
        Me.label1WeldPart2HeatNumber.Tag = "labelWeldPart2HeatNumber"
        Me.label1WeldPart2HeatNumber.Text = "Weld Part2 Heat Number:"
        Me.label1WeldPart2HeatNumber.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart2HeatNumber.AutoSize = True
        Me.label1WeldPart2HeatNumber.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart2HeatNumber.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart2HeatNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart2HeatNumber.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart2HeatNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart2HeatNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart2HeatNumber.Size = New System.Drawing.Size(174, 23)
        '
        'textWeldPart2HeatNumber
        '
        Me.textWeldPart2HeatNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldPart2HeatNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart2HeatNumber.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart2HeatNumber.Name = "textWeldPart2HeatNumber"
        Me.textWeldPart2HeatNumber.Tag = "WeldPart2HeatNumber"
        Me.textWeldPart2HeatNumber.TabIndex = 0
        Me.textWeldPart2HeatNumber.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart2HeatNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart2HeatNumber.ReadOnly = False

        Me.textWeldPart2HeatNumber.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldPart2HeatNumber"))
        Me.textWeldPart2HeatNumber.Multiline = True
        Me.textWeldPart2HeatNumber.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart2HeatNumber, 1, 27)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart2HeatNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart2HeatNumber, 1)

        Me.textWeldPart2HeatNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart2HeatNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldPart2HeatNumber.Size = New System.Drawing.Size(576, 66)
        Me.textWeldPart2HeatNumber.Dock = DockStyle.Fill


        '
        'label1WeldPart2HeatCert
        '
        Me.label1WeldPart2HeatCert = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart2HeatCert, 0, 28)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart2HeatCert, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart2HeatCert, 1)
        Me.label1WeldPart2HeatCert.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart2HeatCert.Name = "label1WeldPart2HeatCert"
        Me.label1WeldPart2HeatCert.TabIndex = 1
        Me.label1WeldPart2HeatCert.Tag = "labelWeldPart2HeatCert"
        Me.label1WeldPart2HeatCert.Text = "Weld Part2 Heat Cert:"
        Me.label1WeldPart2HeatCert.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart2HeatCert.AutoSize = True
        Me.label1WeldPart2HeatCert.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart2HeatCert.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart2HeatCert.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart2HeatCert.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart2HeatCert.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart2HeatCert.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart2HeatCert.Size = New System.Drawing.Size(151, 23)
        '
        'textWeldPart2HeatCert
        '
        Me.textWeldPart2HeatCert = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldPart2HeatCert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart2HeatCert.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart2HeatCert.Name = "textWeldPart2HeatCert"
        Me.textWeldPart2HeatCert.Tag = "WeldPart2HeatCert"
        Me.textWeldPart2HeatCert.TabIndex = 0
        Me.textWeldPart2HeatCert.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart2HeatCert.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart2HeatCert.ReadOnly = False

        Me.textWeldPart2HeatCert.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldPart2HeatCert"))
        Me.textWeldPart2HeatCert.Multiline = True
        Me.textWeldPart2HeatCert.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart2HeatCert, 1, 28)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart2HeatCert, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart2HeatCert, 1)

        Me.textWeldPart2HeatCert.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart2HeatCert.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldPart2HeatCert.Size = New System.Drawing.Size(576, 66)
        Me.textWeldPart2HeatCert.Dock = DockStyle.Fill


        '
        'label1WeldPart2Index
        '
        Me.label1WeldPart2Index = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart2Index, 0, 29)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart2Index, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart2Index, 1)
        Me.label1WeldPart2Index.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart2Index.Name = "label1WeldPart2Index"
        Me.label1WeldPart2Index.TabIndex = 1
        Me.label1WeldPart2Index.Tag = "labelWeldPart2Index"
        Me.label1WeldPart2Index.Text = "Weld Part2 Index:"
        Me.label1WeldPart2Index.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart2Index.AutoSize = True
        Me.label1WeldPart2Index.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart2Index.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart2Index.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart2Index.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart2Index.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart2Index.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart2Index.Size = New System.Drawing.Size(128, 23)
        '
        'textWeldPart2Index
        '
        Me.textWeldPart2Index = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldPart2Index, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart2Index.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart2Index.Name = "textWeldPart2Index"
        Me.textWeldPart2Index.Tag = "WeldPart2Index"
        Me.textWeldPart2Index.TabIndex = 0
        Me.textWeldPart2Index.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart2Index.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart2Index.ReadOnly = False
        Me.textWeldPart2Index.PromptChar = " "
        AddHandler Me.textWeldPart2Index.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldPart2Index.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldPart2Index"))
        Me.textWeldPart2Index.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWeldPart2Index.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart2Index, 1, 29)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart2Index, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart2Index, 1)

        Me.textWeldPart2Index.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart2Index.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textWeldPart2Index.Size = New System.Drawing.Size(51, 22)

        '
        'label1WeldPart2BatchNumber
        '
        Me.label1WeldPart2BatchNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldPart2BatchNumber, 0, 30)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldPart2BatchNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldPart2BatchNumber, 1)
        Me.label1WeldPart2BatchNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldPart2BatchNumber.Name = "label1WeldPart2BatchNumber"
        Me.label1WeldPart2BatchNumber.TabIndex = 1
        Me.label1WeldPart2BatchNumber.Tag = "labelWeldPart2BatchNumber"
        Me.label1WeldPart2BatchNumber.Text = "Weld Part2 Batch Number:"
        Me.label1WeldPart2BatchNumber.StyleSetName = "FieldUltraLabel"
        Me.label1WeldPart2BatchNumber.AutoSize = True
        Me.label1WeldPart2BatchNumber.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left, AnchorStyles)
        Me.label1WeldPart2BatchNumber.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldPart2BatchNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldPart2BatchNumber.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldPart2BatchNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldPart2BatchNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldPart2BatchNumber.Size = New System.Drawing.Size(180, 23)
        '
        'textWeldPart2BatchNumber
        '
        Me.textWeldPart2BatchNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textWeldPart2BatchNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldPart2BatchNumber.Location = New System.Drawing.Point(0, 0)
        Me.textWeldPart2BatchNumber.Name = "textWeldPart2BatchNumber"
        Me.textWeldPart2BatchNumber.Tag = "WeldPart2BatchNumber"
        Me.textWeldPart2BatchNumber.TabIndex = 0
        Me.textWeldPart2BatchNumber.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldPart2BatchNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldPart2BatchNumber.ReadOnly = False

        Me.textWeldPart2BatchNumber.DataBindings.Add(New Binding("Text", Me.bindingSourceaWelds, "WeldPart2BatchNumber"))
        Me.textWeldPart2BatchNumber.Multiline = True
        Me.textWeldPart2BatchNumber.MaxLength = 250
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldPart2BatchNumber, 1, 30)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldPart2BatchNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldPart2BatchNumber, 1)

        Me.textWeldPart2BatchNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldPart2BatchNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textWeldPart2BatchNumber.Size = New System.Drawing.Size(576, 66)
        Me.textWeldPart2BatchNumber.Dock = DockStyle.Fill


        '
        'label1WeldOrder
        '
        Me.label1WeldOrder = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldOrder, 0, 31)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldOrder, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldOrder, 1)
        Me.label1WeldOrder.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldOrder.Name = "label1WeldOrder"
        Me.label1WeldOrder.TabIndex = 1
        Me.label1WeldOrder.Tag = "labelWeldOrder"
        Me.label1WeldOrder.Text = "Weld Order:"
        Me.label1WeldOrder.StyleSetName = "FieldUltraLabel"
        Me.label1WeldOrder.AutoSize = True
        Me.label1WeldOrder.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldOrder.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldOrder.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldOrder.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldOrder.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldOrder.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldOrder.Size = New System.Drawing.Size(90, 23)
        '
        'textWeldOrder
        '
        Me.textWeldOrder = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldOrder.Location = New System.Drawing.Point(0, 0)
        Me.textWeldOrder.Name = "textWeldOrder"
        Me.textWeldOrder.Tag = "WeldOrder"
        Me.textWeldOrder.TabIndex = 0
        Me.textWeldOrder.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldOrder.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldOrder.ReadOnly = False
        Me.textWeldOrder.PromptChar = " "
        AddHandler Me.textWeldOrder.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldOrder.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldOrder"))
        Me.textWeldOrder.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWeldOrder.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldOrder, 1, 31)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldOrder, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldOrder, 1)

        Me.textWeldOrder.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldOrder.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textWeldOrder.Size = New System.Drawing.Size(51, 22)

        '
        'label1WeldTypeID
        '
        Me.label1WeldTypeID = New Infragistics.Win.Misc.UltraLabel()
        Me.layoutManagerformaWelds.Controls.Add(Me.label1WeldTypeID, 0, 32)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1WeldTypeID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1WeldTypeID, 1)
        Me.label1WeldTypeID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldTypeID.Name = "label1WeldTypeID"
        Me.label1WeldTypeID.TabIndex = 1
        Me.label1WeldTypeID.Tag = "labelWeldTypeID"
        Me.label1WeldTypeID.Text = "Weld Type ID:"
        Me.label1WeldTypeID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldTypeID.AutoSize = True
        Me.label1WeldTypeID.Anchor = CType(AnchorStyles.Left, AnchorStyles)
        Me.label1WeldTypeID.Appearance.TextVAlign = VAlign.Middle
        Me.label1WeldTypeID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldTypeID.BackColor = System.Drawing.Color.Transparent
        Me.label1WeldTypeID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldTypeID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldTypeID.Size = New System.Drawing.Size(103, 23)
        '
        'textWeldTypeID
        '
        Me.textWeldTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textWeldTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.textWeldTypeID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldTypeID.Name = "textWeldTypeID"
        Me.textWeldTypeID.Tag = "WeldTypeID"
        Me.textWeldTypeID.TabIndex = 0
        Me.textWeldTypeID.Anchor = AnchorStyles.Left
        AddHandler Me.textWeldTypeID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldTypeID.ReadOnly = False
        Me.textWeldTypeID.PromptChar = " "
        AddHandler Me.textWeldTypeID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldTypeID.DataBindings.Add(New Binding("Value", Me.bindingSourceaWelds, "WeldTypeID"))
        Me.textWeldTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWeldTypeID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldTypeID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorWeldTypeIDButton As EditorButton = New EditorButton
        editorWeldTypeIDButton.Key = "editorButtonaWeldTypesWeldTypeID"
        editorWeldTypeIDButton.Tag = "editorButtonaWeldTypesWeldTypeID"
        editorWeldTypeIDButton.Text = "..."
        Me.textWeldTypeID.ButtonsRight.Add(editorWeldTypeIDButton)

        AddHandler Me.textWeldTypeID.EditorButtonClick, AddressOf Me.CallPromptaWeldTypesWeldTypeID
        Me.layoutManagerformaWelds.Controls.Add(Me.textWeldTypeID, 1, 32)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textWeldTypeID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textWeldTypeID, 1)

        Me.textWeldTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldTypeID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textWeldTypeID.Size = New System.Drawing.Size(119, 22)


        Me.Controls.Add(Me.layoutManagerformaWelds)
        '
        'contextMenu1
        '

        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaWelds
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aWeldsFormUserControl
        '
        Me.Name = "aWeldsFormUserControl"
        Me.Text = "aWelds"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aWeldsFormUserControl_Load
        Me.layoutManagerformaWelds.ResumeLayout(False)
        Me.layoutManagerformaWelds.PerformLayout()
        CType(Me.bindingSourceaWelds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWeldNumber, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textSpoolID, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldNote, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldStatus, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldNDTID, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldNDTReportLocation, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldNDTReportName, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldDrawing, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldProcessID, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldProcedureID, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart1ID, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart1Description, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart1HeatNumber, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart1HeatCert, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart1Index, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart1BatchNumber, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart2ID, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart2Description, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart2HeatNumber, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart2HeatCert, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart2Index, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldPart2BatchNumber, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldOrder, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textWeldTypeID, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.dsaWeldsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()

        Me.ResumeLayout(False)
        Me.PerformLayout()


    End Sub

#End Region

#End Region

End Class
End Namespace
