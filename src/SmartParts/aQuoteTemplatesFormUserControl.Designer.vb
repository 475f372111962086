Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Components
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.NetAdvantage
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Deklarit.Win
Imports Infragistics.Win.UltraWinEditors
Imports NetAdvantage.Entities
Imports Infragistics.Win.Misc

Namespace SmartParts

Partial Class aQuoteTemplatesFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem

    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    Private bindingSourceaQuoteTemplates As System.Windows.Forms.BindingSource

    Protected layoutManagerformaQuoteTemplates As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1QuoteTemplateDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1QuoteTemplateOperation As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateOperation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1QuoteTemplateRate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateRate As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteTemplateUnit As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateUnit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteTemplateExt As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateExt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteTemplateExtValue As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateExtValue As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteTemplateSubbie As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateSubbie As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteTemplateERW As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateERW As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteTemplateLabour As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateLabour As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteTemplateGroup As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateGroup As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteTemplateOrder As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateOrder As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteTemplateSectionID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteTemplateSectionID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Private components As IContainer = Nothing

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuoteTemplatesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaQuoteTemplates = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaQuoteTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaQuoteTemplates = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaQuoteTemplates.SuspendLayout()
        Me.layoutManagerformaQuoteTemplates.AutoSize = True
        Me.layoutManagerformaQuoteTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaQuoteTemplates.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaQuoteTemplates.AutoScroll = False
        Me.layoutManagerformaQuoteTemplates.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaQuoteTemplates.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaQuoteTemplates.ColumnCount = 2
        Me.layoutManagerformaQuoteTemplates.RowCount = 13
        Me.layoutManagerformaQuoteTemplates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaQuoteTemplates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteTemplates.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1QuoteTemplateDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1QuoteTemplateOperation = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateOperation = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1QuoteTemplateRate = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateRate = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteTemplateUnit = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateUnit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteTemplateExt = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateExt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteTemplateExtValue = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateExtValue = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteTemplateSubbie = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateSubbie = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteTemplateERW = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateERW = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteTemplateLabour = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateLabour = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteTemplateGroup = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateGroup = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteTemplateOrder = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateOrder = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteTemplateSectionID = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteTemplateSectionID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textQuoteTemplateDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateExtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateSubbie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateERW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateLabour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteTemplateSectionID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaQuoteTemplatesDataSet1 = New ValtatiaGeneric.aQuoteTemplatesDataSet
        CType(Me.dsaQuoteTemplatesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaQuoteTemplatesDataSet1
        '
        Me.dsaQuoteTemplatesDataSet1.DataSetName = "dsaQuoteTemplates"
        Me.dsaQuoteTemplatesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaQuoteTemplates
        '
        Me.bindingSourceaQuoteTemplates.DataSource = Me.dsaQuoteTemplatesDataSet1
        Me.bindingSourceaQuoteTemplates.DataMember = "aQuoteTemplates"
        CType(Me.bindingSourceaQuoteTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1QuoteTemplateDescription
        '
        Me.label1QuoteTemplateDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateDescription.Name = "label1QuoteTemplateDescription"
        Me.label1QuoteTemplateDescription.TabIndex = 1
        Me.label1QuoteTemplateDescription.Tag = "labelQuoteTemplateDescription"
        Me.label1QuoteTemplateDescription.Text = "Quote Template Description:"
        Me.label1QuoteTemplateDescription.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateDescription.AutoSize = True
        Me.label1QuoteTemplateDescription.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1QuoteTemplateDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateDescription, 0, 0)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateDescription, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateDescription, 1)
        Me.label1QuoteTemplateDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateDescription.Size = New System.Drawing.Size(193, 23)
        '
        'textQuoteTemplateDescription
        '
        Me.textQuoteTemplateDescription.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateDescription.Name = "textQuoteTemplateDescription"
        Me.textQuoteTemplateDescription.Tag = "QuoteTemplateDescription"
        Me.textQuoteTemplateDescription.TabIndex = 0
        Me.textQuoteTemplateDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateDescription.ContextMenu = Me.contextMenu1
        Me.textQuoteTemplateDescription.ReadOnly = False
        Me.textQuoteTemplateDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaQuoteTemplates, "QuoteTemplateDescription"))
        Me.textQuoteTemplateDescription.Nullable = True
        Me.textQuoteTemplateDescription.Multiline = True
        Me.textQuoteTemplateDescription.MaxLength = 250
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateDescription, 1, 0)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateDescription, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateDescription, 1)
        Me.textQuoteTemplateDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textQuoteTemplateDescription.Size = New System.Drawing.Size(576, 66)
        Me.textQuoteTemplateDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1QuoteTemplateOperation
        '
        Me.label1QuoteTemplateOperation.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateOperation.Name = "label1QuoteTemplateOperation"
        Me.label1QuoteTemplateOperation.TabIndex = 1
        Me.label1QuoteTemplateOperation.Tag = "labelQuoteTemplateOperation"
        Me.label1QuoteTemplateOperation.Text = "Quote Template Operation:"
        Me.label1QuoteTemplateOperation.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateOperation.AutoSize = True
        Me.label1QuoteTemplateOperation.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1QuoteTemplateOperation.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateOperation.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateOperation.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateOperation, 0, 1)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateOperation, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateOperation, 1)
        Me.label1QuoteTemplateOperation.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateOperation.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateOperation.Size = New System.Drawing.Size(184, 23)
        '
        'textQuoteTemplateOperation
        '
        Me.textQuoteTemplateOperation.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateOperation.Name = "textQuoteTemplateOperation"
        Me.textQuoteTemplateOperation.Tag = "QuoteTemplateOperation"
        Me.textQuoteTemplateOperation.TabIndex = 0
        Me.textQuoteTemplateOperation.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateOperation.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateOperation.ReadOnly = False
        Me.textQuoteTemplateOperation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaQuoteTemplates, "QuoteTemplateOperation"))
        Me.textQuoteTemplateOperation.Multiline = True
        Me.textQuoteTemplateOperation.MaxLength = 250
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateOperation, 1, 1)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateOperation, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateOperation, 1)
        Me.textQuoteTemplateOperation.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateOperation.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textQuoteTemplateOperation.Size = New System.Drawing.Size(576, 66)
        Me.textQuoteTemplateOperation.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1QuoteTemplateRate
        '
        Me.label1QuoteTemplateRate.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateRate.Name = "label1QuoteTemplateRate"
        Me.label1QuoteTemplateRate.TabIndex = 1
        Me.label1QuoteTemplateRate.Tag = "labelQuoteTemplateRate"
        Me.label1QuoteTemplateRate.Text = "Quote Template Rate:"
        Me.label1QuoteTemplateRate.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateRate.AutoSize = True
        Me.label1QuoteTemplateRate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateRate.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateRate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateRate, 0, 2)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateRate, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateRate, 1)
        Me.label1QuoteTemplateRate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateRate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateRate.Size = New System.Drawing.Size(151, 23)
        '
        'textQuoteTemplateRate
        '
        Me.textQuoteTemplateRate.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateRate.Name = "textQuoteTemplateRate"
        Me.textQuoteTemplateRate.Tag = "QuoteTemplateRate"
        Me.textQuoteTemplateRate.TabIndex = 0
        Me.textQuoteTemplateRate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateRate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateRate.ReadOnly = False
        Me.textQuoteTemplateRate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateRate.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateRate.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateRate"))
        Me.textQuoteTemplateRate.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.textQuoteTemplateRate.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteTemplateRate.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteTemplateRate.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateRate, 1, 2)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateRate, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateRate, 1)
        Me.textQuoteTemplateRate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateRate.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteTemplateRate.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteTemplateUnit
        '
        Me.label1QuoteTemplateUnit.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateUnit.Name = "label1QuoteTemplateUnit"
        Me.label1QuoteTemplateUnit.TabIndex = 1
        Me.label1QuoteTemplateUnit.Tag = "labelQuoteTemplateUnit"
        Me.label1QuoteTemplateUnit.Text = "Quote Template Unit:"
        Me.label1QuoteTemplateUnit.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateUnit.AutoSize = True
        Me.label1QuoteTemplateUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateUnit.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateUnit.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateUnit, 0, 3)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateUnit, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateUnit, 1)
        Me.label1QuoteTemplateUnit.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateUnit.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateUnit.Size = New System.Drawing.Size(148, 23)
        '
        'textQuoteTemplateUnit
        '
        Me.textQuoteTemplateUnit.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateUnit.Name = "textQuoteTemplateUnit"
        Me.textQuoteTemplateUnit.Tag = "QuoteTemplateUnit"
        Me.textQuoteTemplateUnit.TabIndex = 0
        Me.textQuoteTemplateUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateUnit.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateUnit.ReadOnly = False
        Me.textQuoteTemplateUnit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateUnit.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateUnit.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateUnit"))
        Me.textQuoteTemplateUnit.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.textQuoteTemplateUnit.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteTemplateUnit.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteTemplateUnit.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateUnit, 1, 3)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateUnit, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateUnit, 1)
        Me.textQuoteTemplateUnit.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateUnit.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteTemplateUnit.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteTemplateExt
        '
        Me.label1QuoteTemplateExt.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateExt.Name = "label1QuoteTemplateExt"
        Me.label1QuoteTemplateExt.TabIndex = 1
        Me.label1QuoteTemplateExt.Tag = "labelQuoteTemplateExt"
        Me.label1QuoteTemplateExt.Text = "Quote Template Ext:"
        Me.label1QuoteTemplateExt.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateExt.AutoSize = True
        Me.label1QuoteTemplateExt.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateExt.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateExt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateExt.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateExt, 0, 4)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateExt, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateExt, 1)
        Me.label1QuoteTemplateExt.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateExt.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateExt.Size = New System.Drawing.Size(142, 23)
        '
        'textQuoteTemplateExt
        '
        Me.textQuoteTemplateExt.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateExt.Name = "textQuoteTemplateExt"
        Me.textQuoteTemplateExt.Tag = "QuoteTemplateExt"
        Me.textQuoteTemplateExt.TabIndex = 0
        Me.textQuoteTemplateExt.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateExt.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateExt.ReadOnly = False
        Me.textQuoteTemplateExt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateExt.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateExt.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateExt"))
        Me.textQuoteTemplateExt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.textQuoteTemplateExt.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteTemplateExt.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteTemplateExt.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateExt, 1, 4)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateExt, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateExt, 1)
        Me.textQuoteTemplateExt.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateExt.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteTemplateExt.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteTemplateExtValue
        '
        Me.label1QuoteTemplateExtValue.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateExtValue.Name = "label1QuoteTemplateExtValue"
        Me.label1QuoteTemplateExtValue.TabIndex = 1
        Me.label1QuoteTemplateExtValue.Tag = "labelQuoteTemplateExtValue"
        Me.label1QuoteTemplateExtValue.Text = "Quote Template Ext Value:"
        Me.label1QuoteTemplateExtValue.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateExtValue.AutoSize = True
        Me.label1QuoteTemplateExtValue.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateExtValue.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateExtValue.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateExtValue.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateExtValue, 0, 5)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateExtValue, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateExtValue, 1)
        Me.label1QuoteTemplateExtValue.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateExtValue.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateExtValue.Size = New System.Drawing.Size(180, 23)
        '
        'textQuoteTemplateExtValue
        '
        Me.textQuoteTemplateExtValue.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateExtValue.Name = "textQuoteTemplateExtValue"
        Me.textQuoteTemplateExtValue.Tag = "QuoteTemplateExtValue"
        Me.textQuoteTemplateExtValue.TabIndex = 0
        Me.textQuoteTemplateExtValue.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateExtValue.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateExtValue.ReadOnly = False
        Me.textQuoteTemplateExtValue.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateExtValue.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateExtValue.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateExtValue"))
        Me.textQuoteTemplateExtValue.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.textQuoteTemplateExtValue.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteTemplateExtValue.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteTemplateExtValue.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateExtValue, 1, 5)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateExtValue, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateExtValue, 1)
        Me.textQuoteTemplateExtValue.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateExtValue.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteTemplateExtValue.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteTemplateSubbie
        '
        Me.label1QuoteTemplateSubbie.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateSubbie.Name = "label1QuoteTemplateSubbie"
        Me.label1QuoteTemplateSubbie.TabIndex = 1
        Me.label1QuoteTemplateSubbie.Tag = "labelQuoteTemplateSubbie"
        Me.label1QuoteTemplateSubbie.Text = "Quote Template Subbie:"
        Me.label1QuoteTemplateSubbie.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateSubbie.AutoSize = True
        Me.label1QuoteTemplateSubbie.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateSubbie.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateSubbie.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateSubbie.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateSubbie, 0, 6)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateSubbie, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateSubbie, 1)
        Me.label1QuoteTemplateSubbie.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateSubbie.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateSubbie.Size = New System.Drawing.Size(164, 23)
        '
        'textQuoteTemplateSubbie
        '
        Me.textQuoteTemplateSubbie.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateSubbie.Name = "textQuoteTemplateSubbie"
        Me.textQuoteTemplateSubbie.Tag = "QuoteTemplateSubbie"
        Me.textQuoteTemplateSubbie.TabIndex = 0
        Me.textQuoteTemplateSubbie.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateSubbie.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateSubbie.ReadOnly = False
        Me.textQuoteTemplateSubbie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateSubbie.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateSubbie.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateSubbie"))
        Me.textQuoteTemplateSubbie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.textQuoteTemplateSubbie.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteTemplateSubbie.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteTemplateSubbie.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateSubbie, 1, 6)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateSubbie, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateSubbie, 1)
        Me.textQuoteTemplateSubbie.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateSubbie.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteTemplateSubbie.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteTemplateERW
        '
        Me.label1QuoteTemplateERW.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateERW.Name = "label1QuoteTemplateERW"
        Me.label1QuoteTemplateERW.TabIndex = 1
        Me.label1QuoteTemplateERW.Tag = "labelQuoteTemplateERW"
        Me.label1QuoteTemplateERW.Text = "Quote Template ERW:"
        Me.label1QuoteTemplateERW.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateERW.AutoSize = True
        Me.label1QuoteTemplateERW.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateERW.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateERW.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateERW.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateERW, 0, 7)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateERW, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateERW, 1)
        Me.label1QuoteTemplateERW.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateERW.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateERW.Size = New System.Drawing.Size(151, 23)
        '
        'textQuoteTemplateERW
        '
        Me.textQuoteTemplateERW.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateERW.Name = "textQuoteTemplateERW"
        Me.textQuoteTemplateERW.Tag = "QuoteTemplateERW"
        Me.textQuoteTemplateERW.TabIndex = 0
        Me.textQuoteTemplateERW.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateERW.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateERW.ReadOnly = False
        Me.textQuoteTemplateERW.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateERW.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateERW.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateERW"))
        Me.textQuoteTemplateERW.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.textQuoteTemplateERW.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteTemplateERW.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteTemplateERW.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateERW, 1, 7)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateERW, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateERW, 1)
        Me.textQuoteTemplateERW.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateERW.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteTemplateERW.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteTemplateLabour
        '
        Me.label1QuoteTemplateLabour.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateLabour.Name = "label1QuoteTemplateLabour"
        Me.label1QuoteTemplateLabour.TabIndex = 1
        Me.label1QuoteTemplateLabour.Tag = "labelQuoteTemplateLabour"
        Me.label1QuoteTemplateLabour.Text = "Quote Template Labour:"
        Me.label1QuoteTemplateLabour.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateLabour.AutoSize = True
        Me.label1QuoteTemplateLabour.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateLabour.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateLabour.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateLabour.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateLabour, 0, 8)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateLabour, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateLabour, 1)
        Me.label1QuoteTemplateLabour.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateLabour.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateLabour.Size = New System.Drawing.Size(165, 23)
        '
        'textQuoteTemplateLabour
        '
        Me.textQuoteTemplateLabour.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateLabour.Name = "textQuoteTemplateLabour"
        Me.textQuoteTemplateLabour.Tag = "QuoteTemplateLabour"
        Me.textQuoteTemplateLabour.TabIndex = 0
        Me.textQuoteTemplateLabour.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateLabour.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateLabour.ReadOnly = False
        Me.textQuoteTemplateLabour.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateLabour.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateLabour.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateLabour"))
        Me.textQuoteTemplateLabour.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.textQuoteTemplateLabour.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteTemplateLabour.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteTemplateLabour.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateLabour, 1, 8)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateLabour, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateLabour, 1)
        Me.textQuoteTemplateLabour.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateLabour.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteTemplateLabour.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteTemplateGroup
        '
        Me.label1QuoteTemplateGroup.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateGroup.Name = "label1QuoteTemplateGroup"
        Me.label1QuoteTemplateGroup.TabIndex = 1
        Me.label1QuoteTemplateGroup.Tag = "labelQuoteTemplateGroup"
        Me.label1QuoteTemplateGroup.Text = "Quote Template Group:"
        Me.label1QuoteTemplateGroup.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateGroup.AutoSize = True
        Me.label1QuoteTemplateGroup.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateGroup.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateGroup.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateGroup.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateGroup, 0, 9)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateGroup, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateGroup, 1)
        Me.label1QuoteTemplateGroup.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateGroup.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateGroup.Size = New System.Drawing.Size(160, 23)
        '
        'textQuoteTemplateGroup
        '
        Me.textQuoteTemplateGroup.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateGroup.Name = "textQuoteTemplateGroup"
        Me.textQuoteTemplateGroup.Tag = "QuoteTemplateGroup"
        Me.textQuoteTemplateGroup.TabIndex = 0
        Me.textQuoteTemplateGroup.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateGroup.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateGroup.ReadOnly = False
        Me.textQuoteTemplateGroup.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateGroup.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateGroup.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateGroup"))
        Me.textQuoteTemplateGroup.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textQuoteTemplateGroup.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateGroup, 1, 9)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateGroup, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateGroup, 1)
        Me.textQuoteTemplateGroup.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateGroup.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textQuoteTemplateGroup.Size = New System.Drawing.Size(51, 22)
        '
        'label1QuoteTemplateOrder
        '
        Me.label1QuoteTemplateOrder.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateOrder.Name = "label1QuoteTemplateOrder"
        Me.label1QuoteTemplateOrder.TabIndex = 1
        Me.label1QuoteTemplateOrder.Tag = "labelQuoteTemplateOrder"
        Me.label1QuoteTemplateOrder.Text = "Quote Template Order:"
        Me.label1QuoteTemplateOrder.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateOrder.AutoSize = True
        Me.label1QuoteTemplateOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateOrder.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateOrder.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateOrder.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateOrder, 0, 10)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateOrder, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateOrder, 1)
        Me.label1QuoteTemplateOrder.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateOrder.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateOrder.Size = New System.Drawing.Size(157, 23)
        '
        'textQuoteTemplateOrder
        '
        Me.textQuoteTemplateOrder.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateOrder.Name = "textQuoteTemplateOrder"
        Me.textQuoteTemplateOrder.Tag = "QuoteTemplateOrder"
        Me.textQuoteTemplateOrder.TabIndex = 0
        Me.textQuoteTemplateOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateOrder.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateOrder.ReadOnly = False
        Me.textQuoteTemplateOrder.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateOrder.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateOrder.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateOrder"))
        Me.textQuoteTemplateOrder.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textQuoteTemplateOrder.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateOrder, 1, 10)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateOrder, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateOrder, 1)
        Me.textQuoteTemplateOrder.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateOrder.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textQuoteTemplateOrder.Size = New System.Drawing.Size(51, 22)
        '
        'label1QuoteTemplateSectionID
        '
        Me.label1QuoteTemplateSectionID.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteTemplateSectionID.Name = "label1QuoteTemplateSectionID"
        Me.label1QuoteTemplateSectionID.TabIndex = 1
        Me.label1QuoteTemplateSectionID.Tag = "labelQuoteTemplateSectionID"
        Me.label1QuoteTemplateSectionID.Text = "Quote Template Section ID:"
        Me.label1QuoteTemplateSectionID.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteTemplateSectionID.AutoSize = True
        Me.label1QuoteTemplateSectionID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteTemplateSectionID.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1QuoteTemplateSectionID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteTemplateSectionID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.label1QuoteTemplateSectionID, 0, 11)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.label1QuoteTemplateSectionID, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.label1QuoteTemplateSectionID, 1)
        Me.label1QuoteTemplateSectionID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteTemplateSectionID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteTemplateSectionID.Size = New System.Drawing.Size(187, 23)
        '
        'textQuoteTemplateSectionID
        '
        Me.textQuoteTemplateSectionID.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteTemplateSectionID.Name = "textQuoteTemplateSectionID"
        Me.textQuoteTemplateSectionID.Tag = "QuoteTemplateSectionID"
        Me.textQuoteTemplateSectionID.TabIndex = 0
        Me.textQuoteTemplateSectionID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteTemplateSectionID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteTemplateSectionID.ContextMenu = Me.contextMenu1
        Me.textQuoteTemplateSectionID.ReadOnly = False
        Me.textQuoteTemplateSectionID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteTemplateSectionID.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteTemplateSectionID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuoteTemplates, "QuoteTemplateSectionID"))
        Me.textQuoteTemplateSectionID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.textQuoteTemplateSectionID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textQuoteTemplateSectionID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textQuoteTemplateSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.textQuoteTemplateSectionID.Nullable = True
        Me.layoutManagerformaQuoteTemplates.Controls.Add(Me.textQuoteTemplateSectionID, 1, 11)
        Me.layoutManagerformaQuoteTemplates.SetColumnSpan(Me.textQuoteTemplateSectionID, 1)
        Me.layoutManagerformaQuoteTemplates.SetRowSpan(Me.textQuoteTemplateSectionID, 1)
        Me.textQuoteTemplateSectionID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteTemplateSectionID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textQuoteTemplateSectionID.Size = New System.Drawing.Size(99, 22)
        '
        'aQuoteTemplatesFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaQuoteTemplates)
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
        Me.errorProvider1.DataSource = Me.bindingSourceaQuoteTemplates
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aQuoteTemplatesFormUserControl
        '
        Me.Name = "aQuoteTemplatesFormUserControl"
        Me.Text = "aQuoteTemplates"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aQuoteTemplatesFormUserControl_Load
        Me.layoutManagerformaQuoteTemplates.ResumeLayout(False)
        Me.layoutManagerformaQuoteTemplates.PerformLayout()
        CType(Me.bindingSourceaQuoteTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateExtValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateSubbie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateERW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateLabour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteTemplateSectionID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaQuoteTemplatesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

End Namespace
