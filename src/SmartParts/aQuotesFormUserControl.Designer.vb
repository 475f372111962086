Imports NetAdvantage.Controllers
Imports DeKlarit.Win.Helper
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Namespace SmartParts
Partial Public Class aQuotesFormUserControl
    Inherits System.Windows.Forms.UserControl
#Region " Component Designer generated code "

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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer = Nothing
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As DeKlarit.Win.ErrorProviderValidator
    Private bindingSourceaQuotes As System.Windows.Forms.BindingSource

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  Do not modify it
    ' using the code editor.
    Protected layoutManagerformaQuotes As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1QuoteDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1QuoteOperation As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteOperation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1QuoteRate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteRate As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteUnit As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteUnit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteExt As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteExt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteExtValue As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteExtValue As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteSubbie As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSubbie As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteERW As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteERW As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteLabour As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteLabour As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteGroup As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteGroup As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteOrder As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteOrder As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1QuoteSectionID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSectionID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1JobSectionID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobSectionID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuotesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New DeKlarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaQuotes = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaQuotes = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaQuotes.SuspendLayout()
        Me.layoutManagerformaQuotes.AutoSize = True
        Me.layoutManagerformaQuotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaQuotes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaQuotes.AutoScroll = False
        Me.layoutManagerformaQuotes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaQuotes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaQuotes.ColumnCount = 2
        Me.layoutManagerformaQuotes.RowCount = 14
        Me.layoutManagerformaQuotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaQuotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1QuoteDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1QuoteOperation = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteOperation = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1QuoteRate = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteRate = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteUnit = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteUnit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteExt = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteExt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteExtValue = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteExtValue = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteSubbie = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteSubbie = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteERW = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteERW = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteLabour = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteLabour = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteGroup = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteGroup = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteOrder = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteOrder = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1QuoteSectionID = New Infragistics.Win.Misc.UltraLabel
        Me.textQuoteSectionID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1JobSectionID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobSectionID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textQuoteDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteExt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteExtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSubbie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteERW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteLabour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSectionID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobSectionID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaQuotesDataSet1 = New Global.ValtatiaGeneric.aQuotesDataSet
        CType(Me.dsaQuotesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaQuotesDataSet1
        '
        Me.dsaQuotesDataSet1.DataSetName = "dsaQuotes"
        Me.dsaQuotesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaQuotes
        '
        Me.bindingSourceaQuotes.DataSource = Me.dsaQuotesDataSet1
        Me.bindingSourceaQuotes.DataMember = "aQuotes"
        CType(Me.bindingSourceaQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1QuoteDescription
        '
        Me.label1QuoteDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteDescription.Name = "label1QuoteDescription"
        Me.label1QuoteDescription.TabIndex = 1
        Me.label1QuoteDescription.Tag = "labelQuoteDescription"
        Me.label1QuoteDescription.Text = "Quote Description:"
        Me.label1QuoteDescription.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteDescription.AutoSize = True
        Me.label1QuoteDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteDescription, 0, 0)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteDescription, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteDescription, 1)
        Me.label1QuoteDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteDescription.Size = New System.Drawing.Size(131, 23)
        '
        'textQuoteDescription
        '
        Me.textQuoteDescription.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteDescription.Name = "textQuoteDescription"
        Me.textQuoteDescription.Tag = "QuoteDescription"
        Me.textQuoteDescription.TabIndex = 0
        Me.textQuoteDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteDescription.ReadOnly = False
        Me.textQuoteDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaQuotes, "QuoteDescription"))
        Me.textQuoteDescription.Multiline = True
        Me.textQuoteDescription.MaxLength = 250
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteDescription, 1, 0)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteDescription, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteDescription, 1)
        Me.textQuoteDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textQuoteDescription.Size = New System.Drawing.Size(576, 66)
        Me.textQuoteDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1QuoteOperation
        '
        Me.label1QuoteOperation.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteOperation.Name = "label1QuoteOperation"
        Me.label1QuoteOperation.TabIndex = 1
        Me.label1QuoteOperation.Tag = "labelQuoteOperation"
        Me.label1QuoteOperation.Text = "Quote Operation:"
        Me.label1QuoteOperation.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteOperation.AutoSize = True
        Me.label1QuoteOperation.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteOperation.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteOperation.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteOperation.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteOperation, 0, 1)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteOperation, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteOperation, 1)
        Me.label1QuoteOperation.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteOperation.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteOperation.Size = New System.Drawing.Size(122, 23)
        '
        'textQuoteOperation
        '
        Me.textQuoteOperation.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteOperation.Name = "textQuoteOperation"
        Me.textQuoteOperation.Tag = "QuoteOperation"
        Me.textQuoteOperation.TabIndex = 0
        Me.textQuoteOperation.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteOperation.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteOperation.ReadOnly = False
        Me.textQuoteOperation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaQuotes, "QuoteOperation"))
        Me.textQuoteOperation.Multiline = True
        Me.textQuoteOperation.MaxLength = 250
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteOperation, 1, 1)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteOperation, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteOperation, 1)
        Me.textQuoteOperation.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteOperation.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textQuoteOperation.Size = New System.Drawing.Size(576, 66)
        Me.textQuoteOperation.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1QuoteRate
        '
        Me.label1QuoteRate.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteRate.Name = "label1QuoteRate"
        Me.label1QuoteRate.TabIndex = 1
        Me.label1QuoteRate.Tag = "labelQuoteRate"
        Me.label1QuoteRate.Text = "Quote Rate:"
        Me.label1QuoteRate.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteRate.AutoSize = True
        Me.label1QuoteRate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteRate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteRate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteRate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteRate, 0, 2)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteRate, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteRate, 1)
        Me.label1QuoteRate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteRate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteRate.Size = New System.Drawing.Size(89, 23)
        '
        'textQuoteRate
        '
        Me.textQuoteRate.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteRate.Name = "textQuoteRate"
        Me.textQuoteRate.Tag = "QuoteRate"
        Me.textQuoteRate.TabIndex = 0
        Me.textQuoteRate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteRate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteRate.ReadOnly = False
        Me.textQuoteRate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteRate.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteRate.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteRate"))
        Me.textQuoteRate.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteRate.MaxValue = Decimal.MaxValue
        Me.textQuoteRate.MinValue = Decimal.MinValue
        Me.textQuoteRate.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteRate, 1, 2)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteRate, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteRate, 1)
        Me.textQuoteRate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteRate.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteRate.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteUnit
        '
        Me.label1QuoteUnit.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteUnit.Name = "label1QuoteUnit"
        Me.label1QuoteUnit.TabIndex = 1
        Me.label1QuoteUnit.Tag = "labelQuoteUnit"
        Me.label1QuoteUnit.Text = "Quote Unit:"
        Me.label1QuoteUnit.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteUnit.AutoSize = True
        Me.label1QuoteUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteUnit.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteUnit.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteUnit, 0, 3)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteUnit, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteUnit, 1)
        Me.label1QuoteUnit.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteUnit.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteUnit.Size = New System.Drawing.Size(86, 23)
        '
        'textQuoteUnit
        '
        Me.textQuoteUnit.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteUnit.Name = "textQuoteUnit"
        Me.textQuoteUnit.Tag = "QuoteUnit"
        Me.textQuoteUnit.TabIndex = 0
        Me.textQuoteUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteUnit.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteUnit.ReadOnly = False
        Me.textQuoteUnit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteUnit.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteUnit.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteUnit"))
        Me.textQuoteUnit.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textQuoteUnit.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteUnit, 1, 3)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteUnit, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteUnit, 1)
        Me.textQuoteUnit.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteUnit.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textQuoteUnit.Size = New System.Drawing.Size(51, 22)
        '
        'label1QuoteExt
        '
        Me.label1QuoteExt.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteExt.Name = "label1QuoteExt"
        Me.label1QuoteExt.TabIndex = 1
        Me.label1QuoteExt.Tag = "labelQuoteExt"
        Me.label1QuoteExt.Text = "Quote Ext:"
        Me.label1QuoteExt.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteExt.AutoSize = True
        Me.label1QuoteExt.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteExt.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteExt.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteExt.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteExt, 0, 4)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteExt, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteExt, 1)
        Me.label1QuoteExt.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteExt.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteExt.Size = New System.Drawing.Size(80, 23)
        '
        'textQuoteExt
        '
        Me.textQuoteExt.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteExt.Name = "textQuoteExt"
        Me.textQuoteExt.Tag = "QuoteExt"
        Me.textQuoteExt.TabIndex = 0
        Me.textQuoteExt.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteExt.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteExt.ReadOnly = False
        Me.textQuoteExt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteExt.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteExt.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteExt"))
        Me.textQuoteExt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteExt.MaxValue = Decimal.MaxValue
        Me.textQuoteExt.MinValue = Decimal.MinValue
        Me.textQuoteExt.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteExt, 1, 4)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteExt, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteExt, 1)
        Me.textQuoteExt.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteExt.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteExt.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteExtValue
        '
        Me.label1QuoteExtValue.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteExtValue.Name = "label1QuoteExtValue"
        Me.label1QuoteExtValue.TabIndex = 1
        Me.label1QuoteExtValue.Tag = "labelQuoteExtValue"
        Me.label1QuoteExtValue.Text = "Quote Ext Value:"
        Me.label1QuoteExtValue.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteExtValue.AutoSize = True
        Me.label1QuoteExtValue.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteExtValue.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteExtValue.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteExtValue.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteExtValue, 0, 5)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteExtValue, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteExtValue, 1)
        Me.label1QuoteExtValue.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteExtValue.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteExtValue.Size = New System.Drawing.Size(119, 23)
        '
        'textQuoteExtValue
        '
        Me.textQuoteExtValue.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteExtValue.Name = "textQuoteExtValue"
        Me.textQuoteExtValue.Tag = "QuoteExtValue"
        Me.textQuoteExtValue.TabIndex = 0
        Me.textQuoteExtValue.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteExtValue.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteExtValue.ReadOnly = False
        Me.textQuoteExtValue.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteExtValue.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteExtValue.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteExtValue"))
        Me.textQuoteExtValue.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteExtValue.MaxValue = Decimal.MaxValue
        Me.textQuoteExtValue.MinValue = Decimal.MinValue
        Me.textQuoteExtValue.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteExtValue, 1, 5)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteExtValue, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteExtValue, 1)
        Me.textQuoteExtValue.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteExtValue.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteExtValue.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteSubbie
        '
        Me.label1QuoteSubbie.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSubbie.Name = "label1QuoteSubbie"
        Me.label1QuoteSubbie.TabIndex = 1
        Me.label1QuoteSubbie.Tag = "labelQuoteSubbie"
        Me.label1QuoteSubbie.Text = "Quote Subbie:"
        Me.label1QuoteSubbie.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSubbie.AutoSize = True
        Me.label1QuoteSubbie.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteSubbie.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteSubbie.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteSubbie.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteSubbie, 0, 6)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteSubbie, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteSubbie, 1)
        Me.label1QuoteSubbie.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteSubbie.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSubbie.Size = New System.Drawing.Size(103, 23)
        '
        'textQuoteSubbie
        '
        Me.textQuoteSubbie.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSubbie.Name = "textQuoteSubbie"
        Me.textQuoteSubbie.Tag = "QuoteSubbie"
        Me.textQuoteSubbie.TabIndex = 0
        Me.textQuoteSubbie.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteSubbie.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteSubbie.ReadOnly = False
        Me.textQuoteSubbie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteSubbie.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSubbie.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteSubbie"))
        Me.textQuoteSubbie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSubbie.MaxValue = Decimal.MaxValue
        Me.textQuoteSubbie.MinValue = Decimal.MinValue
        Me.textQuoteSubbie.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteSubbie, 1, 6)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteSubbie, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteSubbie, 1)
        Me.textQuoteSubbie.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteSubbie.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSubbie.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteERW
        '
        Me.label1QuoteERW.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteERW.Name = "label1QuoteERW"
        Me.label1QuoteERW.TabIndex = 1
        Me.label1QuoteERW.Tag = "labelQuoteERW"
        Me.label1QuoteERW.Text = "Quote ERW:"
        Me.label1QuoteERW.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteERW.AutoSize = True
        Me.label1QuoteERW.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteERW.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteERW.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteERW.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteERW, 0, 7)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteERW, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteERW, 1)
        Me.label1QuoteERW.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteERW.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteERW.Size = New System.Drawing.Size(89, 23)
        '
        'textQuoteERW
        '
        Me.textQuoteERW.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteERW.Name = "textQuoteERW"
        Me.textQuoteERW.Tag = "QuoteERW"
        Me.textQuoteERW.TabIndex = 0
        Me.textQuoteERW.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteERW.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteERW.ReadOnly = False
        Me.textQuoteERW.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteERW.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteERW.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteERW"))
        Me.textQuoteERW.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteERW.MaxValue = Decimal.MaxValue
        Me.textQuoteERW.MinValue = Decimal.MinValue
        Me.textQuoteERW.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteERW, 1, 7)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteERW, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteERW, 1)
        Me.textQuoteERW.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteERW.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteERW.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteLabour
        '
        Me.label1QuoteLabour.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteLabour.Name = "label1QuoteLabour"
        Me.label1QuoteLabour.TabIndex = 1
        Me.label1QuoteLabour.Tag = "labelQuoteLabour"
        Me.label1QuoteLabour.Text = "Quote Labour:"
        Me.label1QuoteLabour.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteLabour.AutoSize = True
        Me.label1QuoteLabour.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteLabour.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteLabour.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteLabour.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteLabour, 0, 8)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteLabour, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteLabour, 1)
        Me.label1QuoteLabour.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteLabour.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteLabour.Size = New System.Drawing.Size(103, 23)
        '
        'textQuoteLabour
        '
        Me.textQuoteLabour.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteLabour.Name = "textQuoteLabour"
        Me.textQuoteLabour.Tag = "QuoteLabour"
        Me.textQuoteLabour.TabIndex = 0
        Me.textQuoteLabour.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteLabour.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteLabour.ReadOnly = False
        Me.textQuoteLabour.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteLabour.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteLabour.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteLabour"))
        Me.textQuoteLabour.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteLabour.MaxValue = Decimal.MaxValue
        Me.textQuoteLabour.MinValue = Decimal.MinValue
        Me.textQuoteLabour.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteLabour, 1, 8)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteLabour, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteLabour, 1)
        Me.textQuoteLabour.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteLabour.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteLabour.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteGroup
        '
        Me.label1QuoteGroup.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteGroup.Name = "label1QuoteGroup"
        Me.label1QuoteGroup.TabIndex = 1
        Me.label1QuoteGroup.Tag = "labelQuoteGroup"
        Me.label1QuoteGroup.Text = "Quote Group:"
        Me.label1QuoteGroup.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteGroup.AutoSize = True
        Me.label1QuoteGroup.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteGroup.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteGroup.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteGroup.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteGroup, 0, 9)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteGroup, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteGroup, 1)
        Me.label1QuoteGroup.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteGroup.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteGroup.Size = New System.Drawing.Size(98, 23)
        '
        'textQuoteGroup
        '
        Me.textQuoteGroup.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteGroup.Name = "textQuoteGroup"
        Me.textQuoteGroup.Tag = "QuoteGroup"
        Me.textQuoteGroup.TabIndex = 0
        Me.textQuoteGroup.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteGroup.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteGroup.ReadOnly = False
        Me.textQuoteGroup.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteGroup.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteGroup.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteGroup"))
        Me.textQuoteGroup.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteGroup.MaxValue = Decimal.MaxValue
        Me.textQuoteGroup.MinValue = Decimal.MinValue
        Me.textQuoteGroup.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteGroup, 1, 9)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteGroup, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteGroup, 1)
        Me.textQuoteGroup.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteGroup.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteGroup.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteOrder
        '
        Me.label1QuoteOrder.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteOrder.Name = "label1QuoteOrder"
        Me.label1QuoteOrder.TabIndex = 1
        Me.label1QuoteOrder.Tag = "labelQuoteOrder"
        Me.label1QuoteOrder.Text = "Quote Order:"
        Me.label1QuoteOrder.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteOrder.AutoSize = True
        Me.label1QuoteOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteOrder.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteOrder.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteOrder.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteOrder, 0, 10)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteOrder, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteOrder, 1)
        Me.label1QuoteOrder.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteOrder.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteOrder.Size = New System.Drawing.Size(95, 23)
        '
        'textQuoteOrder
        '
        Me.textQuoteOrder.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteOrder.Name = "textQuoteOrder"
        Me.textQuoteOrder.Tag = "QuoteOrder"
        Me.textQuoteOrder.TabIndex = 0
        Me.textQuoteOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteOrder.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteOrder.ReadOnly = False
        Me.textQuoteOrder.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteOrder.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteOrder.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteOrder"))
        Me.textQuoteOrder.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteOrder.MaxValue = Decimal.MaxValue
        Me.textQuoteOrder.MinValue = Decimal.MinValue
        Me.textQuoteOrder.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteOrder, 1, 10)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteOrder, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteOrder, 1)
        Me.textQuoteOrder.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteOrder.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteOrder.Size = New System.Drawing.Size(89, 22)
        '
        'label1QuoteSectionID
        '
        Me.label1QuoteSectionID.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSectionID.Name = "label1QuoteSectionID"
        Me.label1QuoteSectionID.TabIndex = 1
        Me.label1QuoteSectionID.Tag = "labelQuoteSectionID"
        Me.label1QuoteSectionID.Text = "Quote Section ID:"
        Me.label1QuoteSectionID.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSectionID.AutoSize = True
        Me.label1QuoteSectionID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1QuoteSectionID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1QuoteSectionID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1QuoteSectionID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1QuoteSectionID, 0, 11)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1QuoteSectionID, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1QuoteSectionID, 1)
        Me.label1QuoteSectionID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1QuoteSectionID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSectionID.Size = New System.Drawing.Size(125, 23)
        '
        'textQuoteSectionID
        '
        Me.textQuoteSectionID.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSectionID.Name = "textQuoteSectionID"
        Me.textQuoteSectionID.Tag = "QuoteSectionID"
        Me.textQuoteSectionID.TabIndex = 0
        Me.textQuoteSectionID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textQuoteSectionID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textQuoteSectionID.ReadOnly = False
        Me.textQuoteSectionID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textQuoteSectionID.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSectionID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "QuoteSectionID"))
        Me.textQuoteSectionID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSectionID.MaxValue = Decimal.MaxValue
        Me.textQuoteSectionID.MinValue = Decimal.MinValue
        Me.textQuoteSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        EditorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton
        EditorButton2.Key = "editorButtonaQuoteSectionsQuoteSectionID"
        EditorButton2.Tag = "editorButtonaQuoteSectionsQuoteSectionID"
        EditorButton2.Text = "..."
        Me.textQuoteSectionID.ButtonsRight.Add(EditorButton2)
        AddHandler Me.textQuoteSectionID.EditorButtonClick, AddressOf Me.CallPromptaQuoteSectionsQuoteSectionID
        Me.layoutManagerformaQuotes.Controls.Add(Me.textQuoteSectionID, 1, 11)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textQuoteSectionID, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textQuoteSectionID, 1)
        Me.textQuoteSectionID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textQuoteSectionID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textQuoteSectionID.Size = New System.Drawing.Size(119, 22)
        '
        'label1JobSectionID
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
        Me.layoutManagerformaQuotes.Controls.Add(Me.label1JobSectionID, 0, 12)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1JobSectionID, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1JobSectionID, 1)
        Me.label1JobSectionID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobSectionID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobSectionID.Size = New System.Drawing.Size(109, 23)
        '
        'textJobSectionID
        '
        Me.textJobSectionID.Location = New System.Drawing.Point(0, 0)
        Me.textJobSectionID.Name = "textJobSectionID"
        Me.textJobSectionID.Tag = "JobSectionID"
        Me.textJobSectionID.TabIndex = 0
        Me.textJobSectionID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textJobSectionID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobSectionID.ReadOnly = False
        Me.textJobSectionID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textJobSectionID.Enter, AddressOf Me.numericEditor_Enter
        Me.textJobSectionID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotes, "JobSectionID"))
        Me.textJobSectionID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobSectionID.MaxValue = Decimal.MaxValue
        Me.textJobSectionID.MinValue = Decimal.MinValue
        Me.textJobSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        EditorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton
        EditorButton1.Key = "editorButtonaJobSectionsJobSectionID"
        EditorButton1.Tag = "editorButtonaJobSectionsJobSectionID"
        EditorButton1.Text = "..."
        Me.textJobSectionID.ButtonsRight.Add(EditorButton1)
        AddHandler Me.textJobSectionID.EditorButtonClick, AddressOf Me.CallPromptaJobSectionsJobSectionID
        Me.layoutManagerformaQuotes.Controls.Add(Me.textJobSectionID, 1, 12)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textJobSectionID, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textJobSectionID, 1)
        Me.textJobSectionID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobSectionID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobSectionID.Size = New System.Drawing.Size(119, 22)
        '
        'aQuotesUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaQuotes)

        'contextMenu1
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaQuotes
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aQuotesUserControl
        '
        Me.Name = "aQuotesFormUserControl"
        Me.Text = "aQuotes"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aQuotesFormUserControl_Load
        Me.layoutManagerformaQuotes.ResumeLayout(False)
        Me.layoutManagerformaQuotes.PerformLayout()
        CType(Me.bindingSourceaQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteExt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteExtValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSubbie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteERW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteLabour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSectionID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobSectionID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaQuotesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
End Namespace
