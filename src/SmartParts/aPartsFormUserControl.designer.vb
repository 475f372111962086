Imports Deklarit.Win

Namespace SmartParts
Partial Class aPartsFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    Private bindingSourceaParts As System.Windows.Forms.BindingSource

    Protected layoutManagerformaParts As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1PartNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartIsActive As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkPartIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1PartLastPurchasePrice As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartLastPurchasePrice As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1PartLastPurchaseDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerPartLastPurchaseDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1PartMYOBNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartMYOBNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartQuantityOnHand As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartQuantityOnHand As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1PartMainCategory As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartMainCategory As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartSubCategory1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartSubCategory1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartSubCategory2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartSubCategory2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartSubCategory3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartSubCategory3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartSubCategory4 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartSubCategory4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartSubCategory5 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartSubCategory5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1PartBatchNumberRequired As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkPartBatchNumberRequired As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1PartHeatCertRequired As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkPartHeatCertRequired As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1PartSupplierCardRecordID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartSupplierCardRecordID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1PartCategoryID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartCategoryID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MeasureUnitID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMeasureUnitID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim editorButtonMeasureUnit, editorButtonPartCategory As Infragistics.Win.UltraWinEditors.EditorButton
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaParts = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaParts = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaParts.SuspendLayout()
        Me.layoutManagerformaParts.AutoSize = True
        Me.layoutManagerformaParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaParts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaParts.AutoScroll = False
        Me.layoutManagerformaParts.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaParts.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaParts.ColumnCount = 2
        Me.layoutManagerformaParts.RowCount = 20
        Me.layoutManagerformaParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1PartNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartName = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartIsActive = New Infragistics.Win.Misc.UltraLabel()
        Me.checkPartIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1PartLastPurchasePrice = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartLastPurchasePrice = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1PartLastPurchaseDate = New Infragistics.Win.Misc.UltraLabel()
        Me.datePickerPartLastPurchaseDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.label1PartMYOBNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartMYOBNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartQuantityOnHand = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartQuantityOnHand = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1PartMainCategory = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartMainCategory = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartSubCategory1 = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartSubCategory1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartSubCategory2 = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartSubCategory2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartSubCategory3 = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartSubCategory3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartSubCategory4 = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartSubCategory4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartSubCategory5 = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartSubCategory5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1PartBatchNumberRequired = New Infragistics.Win.Misc.UltraLabel()
        Me.checkPartBatchNumberRequired = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1PartHeatCertRequired = New Infragistics.Win.Misc.UltraLabel()
        Me.checkPartHeatCertRequired = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1PartSupplierCardRecordID = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartSupplierCardRecordID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1PartCategoryID = New Infragistics.Win.Misc.UltraLabel()
        Me.textPartCategoryID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1MeasureUnitID = New Infragistics.Win.Misc.UltraLabel()
        Me.textMeasureUnitID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textPartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartLastPurchasePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartMYOBNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartQuantityOnHand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartMainCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartSubCategory1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartSubCategory2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartSubCategory3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartSubCategory4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartSubCategory5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartSupplierCardRecordID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPartCategoryID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textMeasureUnitID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaPartsDataSet1 = New ValtatiaGeneric.aPartsDataSet()
        CType(Me.dsaPartsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.dsaPartsDataSet1.DataSetName = "dsaParts"
        Me.dsaPartsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        Me.bindingSourceaParts.DataSource = Me.dsaPartsDataSet1
        Me.bindingSourceaParts.DataMember = "aParts"
        CType(Me.bindingSourceaParts, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1PartNumber
        '
        Me.label1PartNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1PartNumber.Name = "label1PartNumber"
        Me.label1PartNumber.TabIndex = 1
        Me.label1PartNumber.Tag = "labelPartNumber"
        Me.label1PartNumber.Text = "Part Number:"
        Me.label1PartNumber.StyleSetName = "FieldUltraLabel"
        Me.label1PartNumber.AutoSize = True
        Me.label1PartNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartNumber, 0, 0)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartNumber, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartNumber, 1)
        Me.label1PartNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartNumber.Size = New System.Drawing.Size(98, 23)
        '
        'textPartNumber
        '
        Me.textPartNumber.Location = New System.Drawing.Point(0, 0)
        Me.textPartNumber.Name = "textPartNumber"
        Me.textPartNumber.Tag = "PartNumber"
        Me.textPartNumber.TabIndex = 0
        Me.textPartNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartNumber.ReadOnly = False
        Me.textPartNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartNumber"))
        Me.textPartNumber.Multiline = True
        Me.textPartNumber.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartNumber, 1, 0)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartNumber, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartNumber, 1)
        Me.textPartNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartNumber.Size = New System.Drawing.Size(576, 66)
        Me.textPartNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartName
        '
        Me.label1PartName.Location = New System.Drawing.Point(0, 0)
        Me.label1PartName.Name = "label1PartName"
        Me.label1PartName.TabIndex = 1
        Me.label1PartName.Tag = "labelPartName"
        Me.label1PartName.Text = "Part Name:"
        Me.label1PartName.StyleSetName = "FieldUltraLabel"
        Me.label1PartName.AutoSize = True
        Me.label1PartName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartName.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartName, 0, 1)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartName, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartName, 1)
        Me.label1PartName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartName.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartName.Size = New System.Drawing.Size(85, 23)
        '
        'textPartName
        '
        Me.textPartName.Location = New System.Drawing.Point(0, 0)
        Me.textPartName.Name = "textPartName"
        Me.textPartName.Tag = "PartName"
        Me.textPartName.TabIndex = 0
        Me.textPartName.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartName.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartName.ReadOnly = False
        Me.textPartName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartName"))
        Me.textPartName.Multiline = True
        Me.textPartName.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartName, 1, 1)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartName, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartName, 1)
        Me.textPartName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartName.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartName.Size = New System.Drawing.Size(576, 66)
        Me.textPartName.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartDescription
        '
        Me.label1PartDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1PartDescription.Name = "label1PartDescription"
        Me.label1PartDescription.TabIndex = 1
        Me.label1PartDescription.Tag = "labelPartDescription"
        Me.label1PartDescription.Text = "Part Description:"
        Me.label1PartDescription.StyleSetName = "FieldUltraLabel"
        Me.label1PartDescription.AutoSize = True
        Me.label1PartDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartDescription, 0, 2)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartDescription, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartDescription, 1)
        Me.label1PartDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartDescription.Size = New System.Drawing.Size(119, 23)
        '
        'textPartDescription
        '
        Me.textPartDescription.Location = New System.Drawing.Point(0, 0)
        Me.textPartDescription.Name = "textPartDescription"
        Me.textPartDescription.Tag = "PartDescription"
        Me.textPartDescription.TabIndex = 0
        Me.textPartDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartDescription.ReadOnly = False
        Me.textPartDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartDescription"))
        Me.textPartDescription.Multiline = True
        Me.textPartDescription.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartDescription, 1, 2)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartDescription, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartDescription, 1)
        Me.textPartDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartDescription.Size = New System.Drawing.Size(576, 66)
        Me.textPartDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartIsActive
        '
        Me.label1PartIsActive.Location = New System.Drawing.Point(0, 0)
        Me.label1PartIsActive.Name = "label1PartIsActive"
        Me.label1PartIsActive.TabIndex = 1
        Me.label1PartIsActive.Tag = "labelPartIsActive"
        Me.label1PartIsActive.Text = "Part Is Active:"
        Me.label1PartIsActive.StyleSetName = "FieldUltraLabel"
        Me.label1PartIsActive.AutoSize = True
        Me.label1PartIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PartIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartIsActive.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartIsActive.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartIsActive, 0, 3)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartIsActive, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartIsActive, 1)
        Me.label1PartIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartIsActive.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartIsActive.Size = New System.Drawing.Size(103, 23)
        '
        'checkPartIsActive
        '
        Me.checkPartIsActive.Location = New System.Drawing.Point(0, 0)
        Me.checkPartIsActive.Name = "checkPartIsActive"
        Me.checkPartIsActive.Tag = "PartIsActive"
        Me.checkPartIsActive.TabIndex = 0
        Me.checkPartIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkPartIsActive.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkPartIsActive.Enabled = True
        Me.layoutManagerformaParts.Controls.Add(Me.checkPartIsActive, 1, 3)
        Me.layoutManagerformaParts.SetColumnSpan(Me.checkPartIsActive, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.checkPartIsActive, 1)
        Me.checkPartIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkPartIsActive.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkPartIsActive.Size = New System.Drawing.Size(13, 13)
        '
        'label1PartLastPurchasePrice
        '
        Me.label1PartLastPurchasePrice.Location = New System.Drawing.Point(0, 0)
        Me.label1PartLastPurchasePrice.Name = "label1PartLastPurchasePrice"
        Me.label1PartLastPurchasePrice.TabIndex = 1
        Me.label1PartLastPurchasePrice.Tag = "labelPartLastPurchasePrice"
        Me.label1PartLastPurchasePrice.Text = "Part Last Purchase Price:"
        Me.label1PartLastPurchasePrice.StyleSetName = "FieldUltraLabel"
        Me.label1PartLastPurchasePrice.AutoSize = True
        Me.label1PartLastPurchasePrice.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PartLastPurchasePrice.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartLastPurchasePrice.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartLastPurchasePrice.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartLastPurchasePrice, 0, 4)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartLastPurchasePrice, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartLastPurchasePrice, 1)
        Me.label1PartLastPurchasePrice.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartLastPurchasePrice.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartLastPurchasePrice.Size = New System.Drawing.Size(170, 23)
        '
        'textPartLastPurchasePrice
        '
        Me.textPartLastPurchasePrice.Location = New System.Drawing.Point(0, 0)
        Me.textPartLastPurchasePrice.Name = "textPartLastPurchasePrice"
        Me.textPartLastPurchasePrice.Tag = "PartLastPurchasePrice"
        Me.textPartLastPurchasePrice.TabIndex = 0
        Me.textPartLastPurchasePrice.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartLastPurchasePrice.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartLastPurchasePrice.ReadOnly = False
        Me.textPartLastPurchasePrice.PromptChar = " "c
        AddHandler Me.textPartLastPurchasePrice.Enter, AddressOf Me.numericEditor_Enter
        Me.textPartLastPurchasePrice.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaParts, "PartLastPurchasePrice"))
        Me.textPartLastPurchasePrice.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textPartLastPurchasePrice.MaxValue = Decimal.MaxValue
        Me.textPartLastPurchasePrice.MinValue = Decimal.MinValue
        Me.textPartLastPurchasePrice.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaParts.Controls.Add(Me.textPartLastPurchasePrice, 1, 4)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartLastPurchasePrice, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartLastPurchasePrice, 1)
        Me.textPartLastPurchasePrice.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartLastPurchasePrice.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textPartLastPurchasePrice.Size = New System.Drawing.Size(89, 22)
        '
        'label1PartLastPurchaseDate
        '
        Me.label1PartLastPurchaseDate.Location = New System.Drawing.Point(0, 0)
        Me.label1PartLastPurchaseDate.Name = "label1PartLastPurchaseDate"
        Me.label1PartLastPurchaseDate.TabIndex = 1
        Me.label1PartLastPurchaseDate.Tag = "labelPartLastPurchaseDate"
        Me.label1PartLastPurchaseDate.Text = "Part Last Purchase Date:"
        Me.label1PartLastPurchaseDate.StyleSetName = "FieldUltraLabel"
        Me.label1PartLastPurchaseDate.AutoSize = True
        Me.label1PartLastPurchaseDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PartLastPurchaseDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartLastPurchaseDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartLastPurchaseDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartLastPurchaseDate, 0, 5)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartLastPurchaseDate, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartLastPurchaseDate, 1)
        Me.label1PartLastPurchaseDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartLastPurchaseDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartLastPurchaseDate.Size = New System.Drawing.Size(168, 23)
        '
        'datePickerPartLastPurchaseDate
        '
        Me.datePickerPartLastPurchaseDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerPartLastPurchaseDate.Name = "datePickerPartLastPurchaseDate"
        Me.datePickerPartLastPurchaseDate.Tag = "PartLastPurchaseDate"
        Me.datePickerPartLastPurchaseDate.TabIndex = 0
        Me.datePickerPartLastPurchaseDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerPartLastPurchaseDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerPartLastPurchaseDate.Enabled = True
        Me.layoutManagerformaParts.Controls.Add(Me.datePickerPartLastPurchaseDate, 1, 5)
        Me.layoutManagerformaParts.SetColumnSpan(Me.datePickerPartLastPurchaseDate, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.datePickerPartLastPurchaseDate, 1)
        Me.datePickerPartLastPurchaseDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerPartLastPurchaseDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerPartLastPurchaseDate.Size = New System.Drawing.Size(100, 22)
        '
        'label1PartMYOBNumber
        '
        Me.label1PartMYOBNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1PartMYOBNumber.Name = "label1PartMYOBNumber"
        Me.label1PartMYOBNumber.TabIndex = 1
        Me.label1PartMYOBNumber.Tag = "labelPartMYOBNumber"
        Me.label1PartMYOBNumber.Text = "Part MYOB Number:"
        Me.label1PartMYOBNumber.StyleSetName = "FieldUltraLabel"
        Me.label1PartMYOBNumber.AutoSize = True
        Me.label1PartMYOBNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartMYOBNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartMYOBNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartMYOBNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartMYOBNumber, 0, 6)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartMYOBNumber, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartMYOBNumber, 1)
        Me.label1PartMYOBNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartMYOBNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartMYOBNumber.Size = New System.Drawing.Size(139, 23)
        '
        'textPartMYOBNumber
        '
        Me.textPartMYOBNumber.Location = New System.Drawing.Point(0, 0)
        Me.textPartMYOBNumber.Name = "textPartMYOBNumber"
        Me.textPartMYOBNumber.Tag = "PartMYOBNumber"
        Me.textPartMYOBNumber.TabIndex = 0
        Me.textPartMYOBNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartMYOBNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartMYOBNumber.ReadOnly = False
        Me.textPartMYOBNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartMYOBNumber"))
        Me.textPartMYOBNumber.Multiline = True
        Me.textPartMYOBNumber.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartMYOBNumber, 1, 6)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartMYOBNumber, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartMYOBNumber, 1)
        Me.textPartMYOBNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartMYOBNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartMYOBNumber.Size = New System.Drawing.Size(576, 66)
        Me.textPartMYOBNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartQuantityOnHand
        '
        Me.label1PartQuantityOnHand.Location = New System.Drawing.Point(0, 0)
        Me.label1PartQuantityOnHand.Name = "label1PartQuantityOnHand"
        Me.label1PartQuantityOnHand.TabIndex = 1
        Me.label1PartQuantityOnHand.Tag = "labelPartQuantityOnHand"
        Me.label1PartQuantityOnHand.Text = "Part Quantity On Hand:"
        Me.label1PartQuantityOnHand.StyleSetName = "FieldUltraLabel"
        Me.label1PartQuantityOnHand.AutoSize = True
        Me.label1PartQuantityOnHand.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PartQuantityOnHand.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartQuantityOnHand.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartQuantityOnHand.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartQuantityOnHand, 0, 7)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartQuantityOnHand, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartQuantityOnHand, 1)
        Me.label1PartQuantityOnHand.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartQuantityOnHand.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartQuantityOnHand.Size = New System.Drawing.Size(160, 23)
        '
        'textPartQuantityOnHand
        '
        Me.textPartQuantityOnHand.Location = New System.Drawing.Point(0, 0)
        Me.textPartQuantityOnHand.Name = "textPartQuantityOnHand"
        Me.textPartQuantityOnHand.Tag = "PartQuantityOnHand"
        Me.textPartQuantityOnHand.TabIndex = 0
        Me.textPartQuantityOnHand.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartQuantityOnHand.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartQuantityOnHand.ReadOnly = False
        Me.textPartQuantityOnHand.PromptChar = " "c
        AddHandler Me.textPartQuantityOnHand.Enter, AddressOf Me.numericEditor_Enter
        Me.textPartQuantityOnHand.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaParts, "PartQuantityOnHand"))
        Me.textPartQuantityOnHand.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textPartQuantityOnHand.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaParts.Controls.Add(Me.textPartQuantityOnHand, 1, 7)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartQuantityOnHand, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartQuantityOnHand, 1)
        Me.textPartQuantityOnHand.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartQuantityOnHand.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textPartQuantityOnHand.Size = New System.Drawing.Size(51, 22)
        '
        'label1PartMainCategory
        '
        Me.label1PartMainCategory.Location = New System.Drawing.Point(0, 0)
        Me.label1PartMainCategory.Name = "label1PartMainCategory"
        Me.label1PartMainCategory.TabIndex = 1
        Me.label1PartMainCategory.Tag = "labelPartMainCategory"
        Me.label1PartMainCategory.Text = "Part Main Category:"
        Me.label1PartMainCategory.StyleSetName = "FieldUltraLabel"
        Me.label1PartMainCategory.AutoSize = True
        Me.label1PartMainCategory.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartMainCategory.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartMainCategory.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartMainCategory.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartMainCategory, 0, 8)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartMainCategory, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartMainCategory, 1)
        Me.label1PartMainCategory.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartMainCategory.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartMainCategory.Size = New System.Drawing.Size(138, 23)
        '
        'textPartMainCategory
        '
        Me.textPartMainCategory.Location = New System.Drawing.Point(0, 0)
        Me.textPartMainCategory.Name = "textPartMainCategory"
        Me.textPartMainCategory.Tag = "PartMainCategory"
        Me.textPartMainCategory.TabIndex = 0
        Me.textPartMainCategory.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartMainCategory.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartMainCategory.ReadOnly = False
        Me.textPartMainCategory.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartMainCategory"))
        Me.textPartMainCategory.Multiline = True
        Me.textPartMainCategory.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartMainCategory, 1, 8)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartMainCategory, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartMainCategory, 1)
        Me.textPartMainCategory.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartMainCategory.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartMainCategory.Size = New System.Drawing.Size(576, 66)
        Me.textPartMainCategory.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartSubCategory1
        '
        Me.label1PartSubCategory1.Location = New System.Drawing.Point(0, 0)
        Me.label1PartSubCategory1.Name = "label1PartSubCategory1"
        Me.label1PartSubCategory1.TabIndex = 1
        Me.label1PartSubCategory1.Tag = "labelPartSubCategory1"
        Me.label1PartSubCategory1.Text = "Part Sub Category1:"
        Me.label1PartSubCategory1.StyleSetName = "FieldUltraLabel"
        Me.label1PartSubCategory1.AutoSize = True
        Me.label1PartSubCategory1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartSubCategory1.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartSubCategory1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartSubCategory1.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartSubCategory1, 0, 9)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartSubCategory1, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartSubCategory1, 1)
        Me.label1PartSubCategory1.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartSubCategory1.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartSubCategory1.Size = New System.Drawing.Size(140, 23)
        '
        'textPartSubCategory1
        '
        Me.textPartSubCategory1.Location = New System.Drawing.Point(0, 0)
        Me.textPartSubCategory1.Name = "textPartSubCategory1"
        Me.textPartSubCategory1.Tag = "PartSubCategory1"
        Me.textPartSubCategory1.TabIndex = 0
        Me.textPartSubCategory1.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartSubCategory1.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartSubCategory1.ReadOnly = False
        Me.textPartSubCategory1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartSubCategory1"))
        Me.textPartSubCategory1.Multiline = True
        Me.textPartSubCategory1.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartSubCategory1, 1, 9)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartSubCategory1, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartSubCategory1, 1)
        Me.textPartSubCategory1.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartSubCategory1.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory1.Size = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartSubCategory2
        '
        Me.label1PartSubCategory2.Location = New System.Drawing.Point(0, 0)
        Me.label1PartSubCategory2.Name = "label1PartSubCategory2"
        Me.label1PartSubCategory2.TabIndex = 1
        Me.label1PartSubCategory2.Tag = "labelPartSubCategory2"
        Me.label1PartSubCategory2.Text = "Part Sub Category2:"
        Me.label1PartSubCategory2.StyleSetName = "FieldUltraLabel"
        Me.label1PartSubCategory2.AutoSize = True
        Me.label1PartSubCategory2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartSubCategory2.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartSubCategory2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartSubCategory2.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartSubCategory2, 0, 10)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartSubCategory2, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartSubCategory2, 1)
        Me.label1PartSubCategory2.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartSubCategory2.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartSubCategory2.Size = New System.Drawing.Size(140, 23)
        '
        'textPartSubCategory2
        '
        Me.textPartSubCategory2.Location = New System.Drawing.Point(0, 0)
        Me.textPartSubCategory2.Name = "textPartSubCategory2"
        Me.textPartSubCategory2.Tag = "PartSubCategory2"
        Me.textPartSubCategory2.TabIndex = 0
        Me.textPartSubCategory2.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartSubCategory2.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartSubCategory2.ReadOnly = False
        Me.textPartSubCategory2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartSubCategory2"))
        Me.textPartSubCategory2.Multiline = True
        Me.textPartSubCategory2.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartSubCategory2, 1, 10)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartSubCategory2, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartSubCategory2, 1)
        Me.textPartSubCategory2.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartSubCategory2.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory2.Size = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartSubCategory3
        '
        Me.label1PartSubCategory3.Location = New System.Drawing.Point(0, 0)
        Me.label1PartSubCategory3.Name = "label1PartSubCategory3"
        Me.label1PartSubCategory3.TabIndex = 1
        Me.label1PartSubCategory3.Tag = "labelPartSubCategory3"
        Me.label1PartSubCategory3.Text = "Part Sub Category3:"
        Me.label1PartSubCategory3.StyleSetName = "FieldUltraLabel"
        Me.label1PartSubCategory3.AutoSize = True
        Me.label1PartSubCategory3.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartSubCategory3.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartSubCategory3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartSubCategory3.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartSubCategory3, 0, 11)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartSubCategory3, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartSubCategory3, 1)
        Me.label1PartSubCategory3.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartSubCategory3.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartSubCategory3.Size = New System.Drawing.Size(140, 23)
        '
        'textPartSubCategory3
        '
        Me.textPartSubCategory3.Location = New System.Drawing.Point(0, 0)
        Me.textPartSubCategory3.Name = "textPartSubCategory3"
        Me.textPartSubCategory3.Tag = "PartSubCategory3"
        Me.textPartSubCategory3.TabIndex = 0
        Me.textPartSubCategory3.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartSubCategory3.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartSubCategory3.ReadOnly = False
        Me.textPartSubCategory3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartSubCategory3"))
        Me.textPartSubCategory3.Multiline = True
        Me.textPartSubCategory3.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartSubCategory3, 1, 11)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartSubCategory3, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartSubCategory3, 1)
        Me.textPartSubCategory3.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartSubCategory3.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory3.Size = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartSubCategory4
        '
        Me.label1PartSubCategory4.Location = New System.Drawing.Point(0, 0)
        Me.label1PartSubCategory4.Name = "label1PartSubCategory4"
        Me.label1PartSubCategory4.TabIndex = 1
        Me.label1PartSubCategory4.Tag = "labelPartSubCategory4"
        Me.label1PartSubCategory4.Text = "Part Sub Category4:"
        Me.label1PartSubCategory4.StyleSetName = "FieldUltraLabel"
        Me.label1PartSubCategory4.AutoSize = True
        Me.label1PartSubCategory4.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartSubCategory4.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartSubCategory4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartSubCategory4.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartSubCategory4, 0, 12)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartSubCategory4, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartSubCategory4, 1)
        Me.label1PartSubCategory4.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartSubCategory4.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartSubCategory4.Size = New System.Drawing.Size(140, 23)
        '
        'textPartSubCategory4
        '
        Me.textPartSubCategory4.Location = New System.Drawing.Point(0, 0)
        Me.textPartSubCategory4.Name = "textPartSubCategory4"
        Me.textPartSubCategory4.Tag = "PartSubCategory4"
        Me.textPartSubCategory4.TabIndex = 0
        Me.textPartSubCategory4.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartSubCategory4.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartSubCategory4.ReadOnly = False
        Me.textPartSubCategory4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartSubCategory4"))
        Me.textPartSubCategory4.Multiline = True
        Me.textPartSubCategory4.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartSubCategory4, 1, 12)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartSubCategory4, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartSubCategory4, 1)
        Me.textPartSubCategory4.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartSubCategory4.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory4.Size = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory4.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartSubCategory5
        '
        Me.label1PartSubCategory5.Location = New System.Drawing.Point(0, 0)
        Me.label1PartSubCategory5.Name = "label1PartSubCategory5"
        Me.label1PartSubCategory5.TabIndex = 1
        Me.label1PartSubCategory5.Tag = "labelPartSubCategory5"
        Me.label1PartSubCategory5.Text = "Part Sub Category5:"
        Me.label1PartSubCategory5.StyleSetName = "FieldUltraLabel"
        Me.label1PartSubCategory5.AutoSize = True
        Me.label1PartSubCategory5.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1PartSubCategory5.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartSubCategory5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartSubCategory5.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartSubCategory5, 0, 13)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartSubCategory5, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartSubCategory5, 1)
        Me.label1PartSubCategory5.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartSubCategory5.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartSubCategory5.Size = New System.Drawing.Size(140, 23)
        '
        'textPartSubCategory5
        '
        Me.textPartSubCategory5.Location = New System.Drawing.Point(0, 0)
        Me.textPartSubCategory5.Name = "textPartSubCategory5"
        Me.textPartSubCategory5.Tag = "PartSubCategory5"
        Me.textPartSubCategory5.TabIndex = 0
        Me.textPartSubCategory5.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartSubCategory5.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartSubCategory5.ReadOnly = False
        Me.textPartSubCategory5.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaParts, "PartSubCategory5"))
        Me.textPartSubCategory5.Multiline = True
        Me.textPartSubCategory5.MaxLength = 250
        Me.layoutManagerformaParts.Controls.Add(Me.textPartSubCategory5, 1, 13)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartSubCategory5, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartSubCategory5, 1)
        Me.textPartSubCategory5.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartSubCategory5.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory5.Size = New System.Drawing.Size(576, 66)
        Me.textPartSubCategory5.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1PartBatchNumberRequired
        '
        Me.label1PartBatchNumberRequired.Location = New System.Drawing.Point(0, 0)
        Me.label1PartBatchNumberRequired.Name = "label1PartBatchNumberRequired"
        Me.label1PartBatchNumberRequired.TabIndex = 1
        Me.label1PartBatchNumberRequired.Tag = "labelPartBatchNumberRequired"
        Me.label1PartBatchNumberRequired.Text = "Part Batch Number Required:"
        Me.label1PartBatchNumberRequired.StyleSetName = "FieldUltraLabel"
        Me.label1PartBatchNumberRequired.AutoSize = True
        Me.label1PartBatchNumberRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PartBatchNumberRequired.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartBatchNumberRequired.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartBatchNumberRequired.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartBatchNumberRequired, 0, 14)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartBatchNumberRequired, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartBatchNumberRequired, 1)
        Me.label1PartBatchNumberRequired.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartBatchNumberRequired.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartBatchNumberRequired.Size = New System.Drawing.Size(197, 23)
        '
        'checkPartBatchNumberRequired
        '
        Me.checkPartBatchNumberRequired.Location = New System.Drawing.Point(0, 0)
        Me.checkPartBatchNumberRequired.Name = "checkPartBatchNumberRequired"
        Me.checkPartBatchNumberRequired.Tag = "PartBatchNumberRequired"
        Me.checkPartBatchNumberRequired.TabIndex = 0
        Me.checkPartBatchNumberRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkPartBatchNumberRequired.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkPartBatchNumberRequired.Enabled = True
        Me.layoutManagerformaParts.Controls.Add(Me.checkPartBatchNumberRequired, 1, 14)
        Me.layoutManagerformaParts.SetColumnSpan(Me.checkPartBatchNumberRequired, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.checkPartBatchNumberRequired, 1)
        Me.checkPartBatchNumberRequired.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkPartBatchNumberRequired.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkPartBatchNumberRequired.Size = New System.Drawing.Size(13, 13)
        '
        'label1PartHeatCertRequired
        '
        Me.label1PartHeatCertRequired.Location = New System.Drawing.Point(0, 0)
        Me.label1PartHeatCertRequired.Name = "label1PartHeatCertRequired"
        Me.label1PartHeatCertRequired.TabIndex = 1
        Me.label1PartHeatCertRequired.Tag = "labelPartHeatCertRequired"
        Me.label1PartHeatCertRequired.Text = "Part Heat Cert Required:"
        Me.label1PartHeatCertRequired.StyleSetName = "FieldUltraLabel"
        Me.label1PartHeatCertRequired.AutoSize = True
        Me.label1PartHeatCertRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PartHeatCertRequired.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartHeatCertRequired.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartHeatCertRequired.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartHeatCertRequired, 0, 15)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartHeatCertRequired, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartHeatCertRequired, 1)
        Me.label1PartHeatCertRequired.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartHeatCertRequired.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartHeatCertRequired.Size = New System.Drawing.Size(167, 23)
        '
        'checkPartHeatCertRequired
        '
        Me.checkPartHeatCertRequired.Location = New System.Drawing.Point(0, 0)
        Me.checkPartHeatCertRequired.Name = "checkPartHeatCertRequired"
        Me.checkPartHeatCertRequired.Tag = "PartHeatCertRequired"
        Me.checkPartHeatCertRequired.TabIndex = 0
        Me.checkPartHeatCertRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkPartHeatCertRequired.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkPartHeatCertRequired.Enabled = True
        Me.layoutManagerformaParts.Controls.Add(Me.checkPartHeatCertRequired, 1, 15)
        Me.layoutManagerformaParts.SetColumnSpan(Me.checkPartHeatCertRequired, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.checkPartHeatCertRequired, 1)
        Me.checkPartHeatCertRequired.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkPartHeatCertRequired.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkPartHeatCertRequired.Size = New System.Drawing.Size(13, 13)
        '
        'label1PartSupplierCardRecordID
        '
        Me.label1PartSupplierCardRecordID.Location = New System.Drawing.Point(0, 0)
        Me.label1PartSupplierCardRecordID.Name = "label1PartSupplierCardRecordID"
        Me.label1PartSupplierCardRecordID.TabIndex = 1
        Me.label1PartSupplierCardRecordID.Tag = "labelPartSupplierCardRecordID"
        Me.label1PartSupplierCardRecordID.Text = "Part Supplier Card Record ID:"
        Me.label1PartSupplierCardRecordID.StyleSetName = "FieldUltraLabel"
        Me.label1PartSupplierCardRecordID.AutoSize = True
        Me.label1PartSupplierCardRecordID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PartSupplierCardRecordID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartSupplierCardRecordID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartSupplierCardRecordID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartSupplierCardRecordID, 0, 16)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartSupplierCardRecordID, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartSupplierCardRecordID, 1)
        Me.label1PartSupplierCardRecordID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartSupplierCardRecordID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartSupplierCardRecordID.Size = New System.Drawing.Size(199, 23)
        '
        'textPartSupplierCardRecordID
        '
        Me.textPartSupplierCardRecordID.Location = New System.Drawing.Point(0, 0)
        Me.textPartSupplierCardRecordID.Name = "textPartSupplierCardRecordID"
        Me.textPartSupplierCardRecordID.Tag = "PartSupplierCardRecordID"
        Me.textPartSupplierCardRecordID.TabIndex = 0
        Me.textPartSupplierCardRecordID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartSupplierCardRecordID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartSupplierCardRecordID.ReadOnly = False
        Me.textPartSupplierCardRecordID.PromptChar = " "c
        AddHandler Me.textPartSupplierCardRecordID.Enter, AddressOf Me.numericEditor_Enter
        Me.textPartSupplierCardRecordID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaParts, "PartSupplierCardRecordID"))
        Me.textPartSupplierCardRecordID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textPartSupplierCardRecordID.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaParts.Controls.Add(Me.textPartSupplierCardRecordID, 1, 16)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartSupplierCardRecordID, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartSupplierCardRecordID, 1)
        Me.textPartSupplierCardRecordID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartSupplierCardRecordID.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textPartSupplierCardRecordID.Size = New System.Drawing.Size(51, 22)
        '
        'label1PartCategoryID
        '
        Me.label1PartCategoryID.Location = New System.Drawing.Point(0, 0)
        Me.label1PartCategoryID.Name = "label1PartCategoryID"
        Me.label1PartCategoryID.TabIndex = 1
        Me.label1PartCategoryID.Tag = "labelPartCategoryID"
        Me.label1PartCategoryID.Text = "Part Category ID:"
        Me.label1PartCategoryID.StyleSetName = "FieldUltraLabel"
        Me.label1PartCategoryID.AutoSize = True
        Me.label1PartCategoryID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PartCategoryID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PartCategoryID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PartCategoryID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1PartCategoryID, 0, 17)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1PartCategoryID, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1PartCategoryID, 1)
        Me.label1PartCategoryID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PartCategoryID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PartCategoryID.Size = New System.Drawing.Size(124, 23)
        '
        'textPartCategoryID
        '
        Me.textPartCategoryID.Location = New System.Drawing.Point(0, 0)
        Me.textPartCategoryID.Name = "textPartCategoryID"
        Me.textPartCategoryID.Tag = "PartCategoryID"
        Me.textPartCategoryID.TabIndex = 0
        Me.textPartCategoryID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textPartCategoryID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartCategoryID.ReadOnly = False
        Me.textPartCategoryID.PromptChar = " "c
        AddHandler Me.textPartCategoryID.Enter, AddressOf Me.numericEditor_Enter
        Me.textPartCategoryID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaParts, "PartCategoryID"))
        Me.textPartCategoryID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textPartCategoryID.MaxValue = Decimal.MaxValue
        Me.textPartCategoryID.MinValue = Decimal.MinValue
        Me.textPartCategoryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButtonPartCategory = New Infragistics.Win.UltraWinEditors.EditorButton()
        editorButtonPartCategory.Key = "editorButtonaPartCategoriesPartCategoryID"
        editorButtonPartCategory.Tag = "editorButtonaPartCategoriesPartCategoryID"
        editorButtonPartCategory.Text = "..."
        Me.textPartCategoryID.ButtonsRight.Add(editorButtonPartCategory)
        AddHandler Me.textPartCategoryID.EditorButtonClick, AddressOf Me.CallPromptaPartCategoriesPartCategoryID
        Me.layoutManagerformaParts.Controls.Add(Me.textPartCategoryID, 1, 17)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textPartCategoryID, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textPartCategoryID, 1)
        Me.textPartCategoryID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartCategoryID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textPartCategoryID.Size = New System.Drawing.Size(119, 22)
        '
        'label1MeasureUnitID
        '
        Me.label1MeasureUnitID.Location = New System.Drawing.Point(0, 0)
        Me.label1MeasureUnitID.Name = "label1MeasureUnitID"
        Me.label1MeasureUnitID.TabIndex = 1
        Me.label1MeasureUnitID.Tag = "labelMeasureUnitID"
        Me.label1MeasureUnitID.Text = "Measure Unit ID:"
        Me.label1MeasureUnitID.StyleSetName = "FieldUltraLabel"
        Me.label1MeasureUnitID.AutoSize = True
        Me.label1MeasureUnitID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1MeasureUnitID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1MeasureUnitID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1MeasureUnitID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaParts.Controls.Add(Me.label1MeasureUnitID, 0, 18)
        Me.layoutManagerformaParts.SetColumnSpan(Me.label1MeasureUnitID, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.label1MeasureUnitID, 1)
        Me.label1MeasureUnitID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1MeasureUnitID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1MeasureUnitID.Size = New System.Drawing.Size(120, 23)
        '
        'textMeasureUnitID
        '
        Me.textMeasureUnitID.Location = New System.Drawing.Point(0, 0)
        Me.textMeasureUnitID.Name = "textMeasureUnitID"
        Me.textMeasureUnitID.Tag = "MeasureUnitID"
        Me.textMeasureUnitID.TabIndex = 0
        Me.textMeasureUnitID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textMeasureUnitID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textMeasureUnitID.ReadOnly = False
        Me.textMeasureUnitID.PromptChar = " "c
        AddHandler Me.textMeasureUnitID.Enter, AddressOf Me.numericEditor_Enter
        Me.textMeasureUnitID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaParts, "MeasureUnitID"))
        Me.textMeasureUnitID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textMeasureUnitID.MaxValue = Decimal.MaxValue
        Me.textMeasureUnitID.MinValue = Decimal.MinValue
        Me.textMeasureUnitID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButtonMeasureUnit = New Infragistics.Win.UltraWinEditors.EditorButton()
        editorButtonMeasureUnit.Key = "editorButtonaMeasureUnitsMeasureUnitID"
        editorButtonMeasureUnit.Tag = "editorButtonaMeasureUnitsMeasureUnitID"
        editorButtonMeasureUnit.Text = "..."
        Me.textMeasureUnitID.ButtonsRight.Add(editorButtonMeasureUnit)
        AddHandler Me.textMeasureUnitID.EditorButtonClick, AddressOf Me.CallPromptaMeasureUnitsMeasureUnitID
        Me.layoutManagerformaParts.Controls.Add(Me.textMeasureUnitID, 1, 18)
        Me.layoutManagerformaParts.SetColumnSpan(Me.textMeasureUnitID, 1)
        Me.layoutManagerformaParts.SetRowSpan(Me.textMeasureUnitID, 1)
        Me.textMeasureUnitID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textMeasureUnitID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textMeasureUnitID.Size = New System.Drawing.Size(119, 22)
        Me.Controls.Add(Me.layoutManagerformaParts)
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
        Me.errorProvider1.DataSource = Me.bindingSourceaParts
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aPartsFormUserControl
        '
        Me.Name = "aPartsFormUserControl"
        Me.Text = "aParts"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler MyBase.Load, AddressOf Me.aPartsFormUserControl_Load
        Me.layoutManagerformaParts.ResumeLayout(False)
        Me.layoutManagerformaParts.PerformLayout()
        CType(Me.bindingSourceaParts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartLastPurchasePrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartMYOBNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartQuantityOnHand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartMainCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartSubCategory1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartSubCategory2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartSubCategory3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartSubCategory4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartSubCategory5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartSupplierCardRecordID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartCategoryID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textMeasureUnitID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaPartsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
End Namespace
