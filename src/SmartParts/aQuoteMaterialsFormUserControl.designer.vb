Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Namespace SmartParts
Partial Class aQuoteMaterialsFormUserControl
    Inherits System.Windows.Forms.UserControl
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaQuoteMaterials As System.Windows.Forms.BindingSource
    Protected layoutManagerformaQuoteMaterials As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1PartID As UltraLabel
    Protected WithEvents textPartID As UltraNumericEditor
    Protected WithEvents label1QuoteMaterialUnit As UltraLabel
    Protected WithEvents textQuoteMaterialUnit As UltraNumericEditor
    Protected WithEvents label1QuoteMaterialUnitCost As UltraLabel
    Protected WithEvents textQuoteMaterialUnitCost As UltraNumericEditor
    Protected WithEvents label1QuoteMaterialTotalCost As UltraLabel
    Protected WithEvents textQuoteMaterialTotalCost As UltraNumericEditor
    Protected WithEvents label1QuoteMaterialSqm As UltraLabel
    Protected WithEvents textQuoteMaterialSqm As UltraNumericEditor
    Protected WithEvents label1QuoteMaterialTotalSqm As UltraLabel
    Protected WithEvents textQuoteMaterialTotalSqm As UltraNumericEditor
    Protected WithEvents label1QuoteMaterialIsSelected As UltraLabel
    Protected WithEvents checkQuoteMaterialIsSelected As UltraCheckEditor
    Protected WithEvents label1QuoteMaterialNotes As UltraLabel
    Protected WithEvents textQuoteMaterialNotes As UltraTextEditor
    Protected WithEvents label1QuoteMaterialMarkup As UltraLabel
    Protected WithEvents textQuoteMaterialMarkup As UltraNumericEditor
    Protected WithEvents label1JobSectionID As UltraLabel
    Protected WithEvents textJobSectionID As UltraNumericEditor
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Component Designer
    Private components As System.ComponentModel.IContainer = Nothing

    ' Required by the Designer
    ' Use InitializeComponent to modify the component
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim editorButton11 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuoteMaterialsFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaQuoteMaterials = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaQuoteMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaQuoteMaterials = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaQuoteMaterials.SuspendLayout()
        Me.layoutManagerformaQuoteMaterials.AutoSize = True
        Me.layoutManagerformaQuoteMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaQuoteMaterials.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaQuoteMaterials.AutoScroll = False
        Me.layoutManagerformaQuoteMaterials.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaQuoteMaterials.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaQuoteMaterials.ColumnCount = 2
        Me.layoutManagerformaQuoteMaterials.RowCount = 11
        Me.layoutManagerformaQuoteMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaQuoteMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1PartID = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteMaterialUnit = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteMaterialUnit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteMaterialUnitCost = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteMaterialUnitCost = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteMaterialTotalCost = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteMaterialTotalCost = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteMaterialSqm = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteMaterialSqm = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteMaterialTotalSqm = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteMaterialTotalSqm = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteMaterialIsSelected = New Infragistics.Win.Misc.UltraLabel()
        Me.checkQuoteMaterialIsSelected = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1QuoteMaterialNotes = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteMaterialNotes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1QuoteMaterialMarkup = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteMaterialMarkup = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1JobSectionID = New Infragistics.Win.Misc.UltraLabel()
        Me.textJobSectionID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textPartID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteMaterialUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteMaterialUnitCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteMaterialTotalCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteMaterialSqm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteMaterialTotalSqm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteMaterialNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteMaterialMarkup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobSectionID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaQuoteMaterialsDataSet1 = New ValtatiaGeneric.aQuoteMaterialsDataSet()
        CType(Me.dsaQuoteMaterialsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaQuoteMaterialsDataSet1
        '
        Me.dsaQuoteMaterialsDataSet1.DataSetName = "dsaQuoteMaterials"
        Me.dsaQuoteMaterialsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaQuoteMaterials
        '
        Me.bindingSourceaQuoteMaterials.DataSource = Me.dsaQuoteMaterialsDataSet1
        Me.bindingSourceaQuoteMaterials.DataMember = "aQuoteMaterials"
        CType(Me.bindingSourceaQuoteMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        't100label1PartID
        '
        Me.label1PartID.Location = New System.Drawing.Point(0, 0)
        Me.label1PartID.Name = "label1PartID"
        Me.label1PartID.TabIndex = 1
        Me.label1PartID.Tag = "labelPartID"
        Me.label1PartID.Text = "Part ID:"
        Me.label1PartID.StyleSetName = "FieldUltraLabel"
        Me.label1PartID.AutoSize = True
        Me.label1PartID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PartID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1PartID, 0, 0)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1PartID, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1PartID, 1)
        Me.label1PartID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartID.Size = New System.Drawing.Size(64, 23)
        '
        'ttextPartID
        '
        Me.textPartID.Location = New System.Drawing.Point(0, 0)
        Me.textPartID.Name = "textPartID"
        Me.textPartID.Tag = "PartID"
        Me.textPartID.TabIndex = 0
        Me.textPartID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartID.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.textPartID.ReadOnly = False
        Me.textPartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textPartID.Enter, New System.EventHandler(AddressOf numericEditor_Enter)
        Me.textPartID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteMaterials, "PartID"))
        Me.textPartID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textPartID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textPartID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton()
        editorButton1.Key = "editorButtonaPartsPartID"
        editorButton1.Tag = "editorButtonaPartsPartID"
        editorButton1.Text = "..."
        Me.textPartID.ButtonsRight.Add(editorButton1)
        AddHandler Me.textPartID.EditorButtonClick, New Infragistics.Win.UltraWinEditors.EditorButtonEventHandler(AddressOf CallPromptaPartsPartID)
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textPartID, 1, 0)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textPartID, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textPartID, 1)
        Me.textPartID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textPartID.Size = New System.Drawing.Size(119, 22)
        '
        't100label1QuoteMaterialUnit
        '
        Me.label1QuoteMaterialUnit.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteMaterialUnit.Name = "label1QuoteMaterialUnit"
        Me.label1QuoteMaterialUnit.TabIndex = 1
        Me.label1QuoteMaterialUnit.Tag = "labelQuoteMaterialUnit"
        Me.label1QuoteMaterialUnit.Text = "Quote Material Unit:"
        Me.label1QuoteMaterialUnit.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteMaterialUnit.AutoSize = True
        Me.label1QuoteMaterialUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteMaterialUnit.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteMaterialUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteMaterialUnit.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1QuoteMaterialUnit, 0, 1)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1QuoteMaterialUnit, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1QuoteMaterialUnit, 1)
        Me.label1QuoteMaterialUnit.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteMaterialUnit.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteMaterialUnit.Size = New System.Drawing.Size(141, 23)
        '
        'ttextQuoteMaterialUnit
        '
        Me.textQuoteMaterialUnit.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteMaterialUnit.Name = "textQuoteMaterialUnit"
        Me.textQuoteMaterialUnit.Tag = "QuoteMaterialUnit"
        Me.textQuoteMaterialUnit.TabIndex = 0
        Me.textQuoteMaterialUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteMaterialUnit.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.textQuoteMaterialUnit.ReadOnly = False
        Me.textQuoteMaterialUnit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteMaterialUnit.Enter, New System.EventHandler(AddressOf numericEditor_Enter)
        Me.textQuoteMaterialUnit.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteMaterials, "QuoteMaterialUnit"))
        Me.textQuoteMaterialUnit.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteMaterialUnit.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteMaterialUnit.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteMaterialUnit.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textQuoteMaterialUnit, 1, 1)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textQuoteMaterialUnit, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textQuoteMaterialUnit, 1)
        Me.textQuoteMaterialUnit.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteMaterialUnit.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteMaterialUnit.Size = New System.Drawing.Size(89, 22)
        '
        't100label1QuoteMaterialUnitCost
        '
        Me.label1QuoteMaterialUnitCost.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteMaterialUnitCost.Name = "label1QuoteMaterialUnitCost"
        Me.label1QuoteMaterialUnitCost.TabIndex = 1
        Me.label1QuoteMaterialUnitCost.Tag = "labelQuoteMaterialUnitCost"
        Me.label1QuoteMaterialUnitCost.Text = "Quote Material Unit Cost:"
        Me.label1QuoteMaterialUnitCost.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteMaterialUnitCost.AutoSize = True
        Me.label1QuoteMaterialUnitCost.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteMaterialUnitCost.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteMaterialUnitCost.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteMaterialUnitCost.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1QuoteMaterialUnitCost, 0, 2)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1QuoteMaterialUnitCost, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1QuoteMaterialUnitCost, 1)
        Me.label1QuoteMaterialUnitCost.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteMaterialUnitCost.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteMaterialUnitCost.Size = New System.Drawing.Size(172, 23)
        '
        'ttextQuoteMaterialUnitCost
        '
        Me.textQuoteMaterialUnitCost.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteMaterialUnitCost.Name = "textQuoteMaterialUnitCost"
        Me.textQuoteMaterialUnitCost.Tag = "QuoteMaterialUnitCost"
        Me.textQuoteMaterialUnitCost.TabIndex = 0
        Me.textQuoteMaterialUnitCost.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteMaterialUnitCost.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.textQuoteMaterialUnitCost.ReadOnly = False
        Me.textQuoteMaterialUnitCost.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteMaterialUnitCost.Enter, New System.EventHandler(AddressOf numericEditor_Enter)
        Me.textQuoteMaterialUnitCost.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteMaterials, "QuoteMaterialUnitCost"))
        Me.textQuoteMaterialUnitCost.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteMaterialUnitCost.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteMaterialUnitCost.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteMaterialUnitCost.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textQuoteMaterialUnitCost, 1, 2)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textQuoteMaterialUnitCost, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textQuoteMaterialUnitCost, 1)
        Me.textQuoteMaterialUnitCost.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteMaterialUnitCost.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteMaterialUnitCost.Size = New System.Drawing.Size(89, 22)
        '
        't100label1QuoteMaterialTotalCost
        '
        Me.label1QuoteMaterialTotalCost.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteMaterialTotalCost.Name = "label1QuoteMaterialTotalCost"
        Me.label1QuoteMaterialTotalCost.TabIndex = 1
        Me.label1QuoteMaterialTotalCost.Tag = "labelQuoteMaterialTotalCost"
        Me.label1QuoteMaterialTotalCost.Text = "Quote Material Total Cost:"
        Me.label1QuoteMaterialTotalCost.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteMaterialTotalCost.AutoSize = True
        Me.label1QuoteMaterialTotalCost.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteMaterialTotalCost.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteMaterialTotalCost.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteMaterialTotalCost.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1QuoteMaterialTotalCost, 0, 3)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1QuoteMaterialTotalCost, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1QuoteMaterialTotalCost, 1)
        Me.label1QuoteMaterialTotalCost.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteMaterialTotalCost.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteMaterialTotalCost.Size = New System.Drawing.Size(177, 23)
        '
        'ttextQuoteMaterialTotalCost
        '
        Me.textQuoteMaterialTotalCost.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteMaterialTotalCost.Name = "textQuoteMaterialTotalCost"
        Me.textQuoteMaterialTotalCost.Tag = "QuoteMaterialTotalCost"
        Me.textQuoteMaterialTotalCost.TabIndex = 0
        Me.textQuoteMaterialTotalCost.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteMaterialTotalCost.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.textQuoteMaterialTotalCost.ReadOnly = False
        Me.textQuoteMaterialTotalCost.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteMaterialTotalCost.Enter, New System.EventHandler(AddressOf numericEditor_Enter)
        Me.textQuoteMaterialTotalCost.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteMaterials, "QuoteMaterialTotalCost"))
        Me.textQuoteMaterialTotalCost.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteMaterialTotalCost.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteMaterialTotalCost.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteMaterialTotalCost.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textQuoteMaterialTotalCost, 1, 3)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textQuoteMaterialTotalCost, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textQuoteMaterialTotalCost, 1)
        Me.textQuoteMaterialTotalCost.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteMaterialTotalCost.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteMaterialTotalCost.Size = New System.Drawing.Size(89, 22)
        '
        't100label1QuoteMaterialSqm
        '
        Me.label1QuoteMaterialSqm.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteMaterialSqm.Name = "label1QuoteMaterialSqm"
        Me.label1QuoteMaterialSqm.TabIndex = 1
        Me.label1QuoteMaterialSqm.Tag = "labelQuoteMaterialSqm"
        Me.label1QuoteMaterialSqm.Text = "Quote Material Sqm:"
        Me.label1QuoteMaterialSqm.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteMaterialSqm.AutoSize = True
        Me.label1QuoteMaterialSqm.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteMaterialSqm.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteMaterialSqm.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteMaterialSqm.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1QuoteMaterialSqm, 0, 4)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1QuoteMaterialSqm, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1QuoteMaterialSqm, 1)
        Me.label1QuoteMaterialSqm.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteMaterialSqm.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteMaterialSqm.Size = New System.Drawing.Size(142, 23)
        '
        'ttextQuoteMaterialSqm
        '
        Me.textQuoteMaterialSqm.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteMaterialSqm.Name = "textQuoteMaterialSqm"
        Me.textQuoteMaterialSqm.Tag = "QuoteMaterialSqm"
        Me.textQuoteMaterialSqm.TabIndex = 0
        Me.textQuoteMaterialSqm.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteMaterialSqm.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.textQuoteMaterialSqm.ReadOnly = False
        Me.textQuoteMaterialSqm.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteMaterialSqm.Enter, New System.EventHandler(AddressOf numericEditor_Enter)
        Me.textQuoteMaterialSqm.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteMaterials, "QuoteMaterialSqm"))
        Me.textQuoteMaterialSqm.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteMaterialSqm.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteMaterialSqm.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteMaterialSqm.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textQuoteMaterialSqm, 1, 4)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textQuoteMaterialSqm, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textQuoteMaterialSqm, 1)
        Me.textQuoteMaterialSqm.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteMaterialSqm.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteMaterialSqm.Size = New System.Drawing.Size(89, 22)
        '
        't100label1QuoteMaterialTotalSqm
        '
        Me.label1QuoteMaterialTotalSqm.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteMaterialTotalSqm.Name = "label1QuoteMaterialTotalSqm"
        Me.label1QuoteMaterialTotalSqm.TabIndex = 1
        Me.label1QuoteMaterialTotalSqm.Tag = "labelQuoteMaterialTotalSqm"
        Me.label1QuoteMaterialTotalSqm.Text = "Quote Material Total Sqm:"
        Me.label1QuoteMaterialTotalSqm.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteMaterialTotalSqm.AutoSize = True
        Me.label1QuoteMaterialTotalSqm.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteMaterialTotalSqm.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteMaterialTotalSqm.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteMaterialTotalSqm.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1QuoteMaterialTotalSqm, 0, 5)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1QuoteMaterialTotalSqm, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1QuoteMaterialTotalSqm, 1)
        Me.label1QuoteMaterialTotalSqm.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteMaterialTotalSqm.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteMaterialTotalSqm.Size = New System.Drawing.Size(177, 23)
        '
        'ttextQuoteMaterialTotalSqm
        '
        Me.textQuoteMaterialTotalSqm.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteMaterialTotalSqm.Name = "textQuoteMaterialTotalSqm"
        Me.textQuoteMaterialTotalSqm.Tag = "QuoteMaterialTotalSqm"
        Me.textQuoteMaterialTotalSqm.TabIndex = 0
        Me.textQuoteMaterialTotalSqm.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteMaterialTotalSqm.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.textQuoteMaterialTotalSqm.ReadOnly = False
        Me.textQuoteMaterialTotalSqm.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteMaterialTotalSqm.Enter, New System.EventHandler(AddressOf numericEditor_Enter)
        Me.textQuoteMaterialTotalSqm.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteMaterials, "QuoteMaterialTotalSqm"))
        Me.textQuoteMaterialTotalSqm.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteMaterialTotalSqm.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteMaterialTotalSqm.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteMaterialTotalSqm.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textQuoteMaterialTotalSqm, 1, 5)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textQuoteMaterialTotalSqm, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textQuoteMaterialTotalSqm, 1)
        Me.textQuoteMaterialTotalSqm.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteMaterialTotalSqm.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteMaterialTotalSqm.Size = New System.Drawing.Size(89, 22)
        '
        't100label1QuoteMaterialIsSelected
        '
        Me.label1QuoteMaterialIsSelected.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteMaterialIsSelected.Name = "label1QuoteMaterialIsSelected"
        Me.label1QuoteMaterialIsSelected.TabIndex = 1
        Me.label1QuoteMaterialIsSelected.Tag = "labelQuoteMaterialIsSelected"
        Me.label1QuoteMaterialIsSelected.Text = "Quote Material Is Selected:"
        Me.label1QuoteMaterialIsSelected.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteMaterialIsSelected.AutoSize = True
        Me.label1QuoteMaterialIsSelected.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteMaterialIsSelected.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteMaterialIsSelected.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteMaterialIsSelected.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1QuoteMaterialIsSelected, 0, 6)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1QuoteMaterialIsSelected, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1QuoteMaterialIsSelected, 1)
        Me.label1QuoteMaterialIsSelected.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteMaterialIsSelected.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteMaterialIsSelected.Size = New System.Drawing.Size(184, 23)
        '
        'tcheckQuoteMaterialIsSelected
        '
        Me.checkQuoteMaterialIsSelected.Location = New System.Drawing.Point(0, 0)
        Me.checkQuoteMaterialIsSelected.Name = "checkQuoteMaterialIsSelected"
        Me.checkQuoteMaterialIsSelected.Tag = "QuoteMaterialIsSelected"
        Me.checkQuoteMaterialIsSelected.TabIndex = 0
        Me.checkQuoteMaterialIsSelected.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkQuoteMaterialIsSelected.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.checkQuoteMaterialIsSelected.Enabled = True
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.checkQuoteMaterialIsSelected, 1, 6)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.checkQuoteMaterialIsSelected, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.checkQuoteMaterialIsSelected, 1)
        Me.checkQuoteMaterialIsSelected.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkQuoteMaterialIsSelected.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkQuoteMaterialIsSelected.Size = New System.Drawing.Size(13, 13)
        '
        't100label1QuoteMaterialNotes
        '
        Me.label1QuoteMaterialNotes.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteMaterialNotes.Name = "label1QuoteMaterialNotes"
        Me.label1QuoteMaterialNotes.TabIndex = 1
        Me.label1QuoteMaterialNotes.Tag = "labelQuoteMaterialNotes"
        Me.label1QuoteMaterialNotes.Text = "Quote Material Notes:"
        Me.label1QuoteMaterialNotes.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteMaterialNotes.AutoSize = True
        Me.label1QuoteMaterialNotes.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteMaterialNotes.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteMaterialNotes.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteMaterialNotes.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1QuoteMaterialNotes, 0, 7)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1QuoteMaterialNotes, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1QuoteMaterialNotes, 1)
        Me.label1QuoteMaterialNotes.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteMaterialNotes.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteMaterialNotes.Size = New System.Drawing.Size(151, 23)
        '
        'ttextQuoteMaterialNotes
        '
        Me.textQuoteMaterialNotes.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteMaterialNotes.Name = "textQuoteMaterialNotes"
        Me.textQuoteMaterialNotes.Tag = "QuoteMaterialNotes"
        Me.textQuoteMaterialNotes.TabIndex = 0
        Me.textQuoteMaterialNotes.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteMaterialNotes.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.textQuoteMaterialNotes.ReadOnly = False
        Me.textQuoteMaterialNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaQuoteMaterials, "QuoteMaterialNotes"))
        Me.textQuoteMaterialNotes.Multiline = True
        Me.textQuoteMaterialNotes.MaxLength = 250
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textQuoteMaterialNotes, 1, 7)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textQuoteMaterialNotes, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textQuoteMaterialNotes, 1)
        Me.textQuoteMaterialNotes.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteMaterialNotes.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textQuoteMaterialNotes.Size = New System.Drawing.Size(576, 66)
        Me.textQuoteMaterialNotes.Dock = System.Windows.Forms.DockStyle.Fill
        '
        't100label1QuoteMaterialMarkup
        '
        Me.label1QuoteMaterialMarkup.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteMaterialMarkup.Name = "label1QuoteMaterialMarkup"
        Me.label1QuoteMaterialMarkup.TabIndex = 1
        Me.label1QuoteMaterialMarkup.Tag = "labelQuoteMaterialMarkup"
        Me.label1QuoteMaterialMarkup.Text = "Quote Material Markup:"
        Me.label1QuoteMaterialMarkup.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteMaterialMarkup.AutoSize = True
        Me.label1QuoteMaterialMarkup.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteMaterialMarkup.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteMaterialMarkup.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteMaterialMarkup.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1QuoteMaterialMarkup, 0, 8)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1QuoteMaterialMarkup, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1QuoteMaterialMarkup, 1)
        Me.label1QuoteMaterialMarkup.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteMaterialMarkup.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteMaterialMarkup.Size = New System.Drawing.Size(162, 23)
        '
        'ttextQuoteMaterialMarkup
        '
        Me.textQuoteMaterialMarkup.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteMaterialMarkup.Name = "textQuoteMaterialMarkup"
        Me.textQuoteMaterialMarkup.Tag = "QuoteMaterialMarkup"
        Me.textQuoteMaterialMarkup.TabIndex = 0
        Me.textQuoteMaterialMarkup.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteMaterialMarkup.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.textQuoteMaterialMarkup.ReadOnly = False
        Me.textQuoteMaterialMarkup.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteMaterialMarkup.Enter, New System.EventHandler(AddressOf numericEditor_Enter)
        Me.textQuoteMaterialMarkup.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteMaterials, "QuoteMaterialMarkup"))
        Me.textQuoteMaterialMarkup.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteMaterialMarkup.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteMaterialMarkup.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteMaterialMarkup.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textQuoteMaterialMarkup, 1, 8)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textQuoteMaterialMarkup, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textQuoteMaterialMarkup, 1)
        Me.textQuoteMaterialMarkup.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteMaterialMarkup.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteMaterialMarkup.Size = New System.Drawing.Size(89, 22)
        '
        't100label1JobSectionID
        '
        Me.label1JobSectionID.Location = New System.Drawing.Point(0, 0)
        Me.label1JobSectionID.Name = "label1JobSectionID"
        Me.label1JobSectionID.TabIndex = 1
        Me.label1JobSectionID.Tag = "labelJobSectionID"
        Me.label1JobSectionID.Text = "Job Section ID:"
        Me.label1JobSectionID.StyleSetName = "FieldUltraLabel"
        Me.label1JobSectionID.AutoSize = True
        Me.label1JobSectionID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobSectionID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobSectionID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobSectionID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1JobSectionID, 0, 9)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1JobSectionID, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1JobSectionID, 1)
        Me.label1JobSectionID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobSectionID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobSectionID.Size = New System.Drawing.Size(109, 23)
        '
        'ttextJobSectionID
        '
        Me.textJobSectionID.Location = New System.Drawing.Point(0, 0)
        Me.textJobSectionID.Name = "textJobSectionID"
        Me.textJobSectionID.Tag = "JobSectionID"
        Me.textJobSectionID.TabIndex = 0
        Me.textJobSectionID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textJobSectionID.MouseEnter, New System.EventHandler(AddressOf mouseEnter_Text)
        Me.textJobSectionID.ReadOnly = False
        Me.textJobSectionID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textJobSectionID.Enter, New System.EventHandler(AddressOf numericEditor_Enter)
        Me.textJobSectionID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteMaterials, "JobSectionID"))
        Me.textJobSectionID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobSectionID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textJobSectionID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textJobSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButton11 = New Infragistics.Win.UltraWinEditors.EditorButton()
        editorButton11.Key = "editorButtonaJobSectionsJobSectionID"
        editorButton11.Tag = "editorButtonaJobSectionsJobSectionID"
        editorButton11.Text = "..."
        Me.textJobSectionID.ButtonsRight.Add(editorButton11)
        AddHandler Me.textJobSectionID.EditorButtonClick, New Infragistics.Win.UltraWinEditors.EditorButtonEventHandler(AddressOf CallPromptaJobSectionsJobSectionID)
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textJobSectionID, 1, 9)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textJobSectionID, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textJobSectionID, 1)
        Me.textJobSectionID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobSectionID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobSectionID.Size = New System.Drawing.Size(119, 22)
        'Add the TableLayoutPanel and the Controls to the UserControl.
        Me.Controls.Add(Me.layoutManagerformaQuoteMaterials)
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, New System.EventHandler(AddressOf SetNullItem_Click)
        AddHandler Me.contextMenu1.Popup, New System.EventHandler(AddressOf contextMenu1_Popup)
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaQuoteMaterials
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aQuoteMaterialsFormUserControl
        '
        Me.Name = "aQuoteMaterialsFormUserControl"
        Me.Text = "aQuoteMaterials"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.aQuoteMaterialsFormUserControl_Load)
        Me.layoutManagerformaQuoteMaterials.ResumeLayout(False)
        Me.layoutManagerformaQuoteMaterials.PerformLayout()
        CType(Me.bindingSourceaQuoteMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteMaterialUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteMaterialUnitCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteMaterialTotalCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteMaterialSqm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteMaterialTotalSqm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteMaterialNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteMaterialMarkup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobSectionID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaQuoteMaterialsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


End Class
End Namespace
