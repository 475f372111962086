Namespace SmartParts
Partial Class aVariationsSummaryFormUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaVariationsSummary As BindingSource
    Protected layoutManagerformaVariationsSummary As TableLayoutPanel
    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ChargeTypeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textChargeTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1VariationSummaryCharge As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVariationSummaryCharge As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1VariationSummaryQuantity As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVariationSummaryQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1VariationSummaryQuoted As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVariationSummaryQuoted As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1VariationSummaryVariance As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVariationSummaryVariance As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1VariationSummaryTotal As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVariationSummaryTotal As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1VariationSummaryVarianceTotal As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVariationSummaryVarianceTotal As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1VariationSummaryNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textVariationSummaryNumber As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aVariationsSummaryFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaVariationsSummary = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaVariationsSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaVariationsSummary = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaVariationsSummary.SuspendLayout()
        Me.layoutManagerformaVariationsSummary.AutoSize = True
        Me.layoutManagerformaVariationsSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaVariationsSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaVariationsSummary.AutoScroll = False
        Me.layoutManagerformaVariationsSummary.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaVariationsSummary.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaVariationsSummary.ColumnCount = 2
        Me.layoutManagerformaVariationsSummary.RowCount = 10
        Me.layoutManagerformaVariationsSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaVariationsSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel()
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1ChargeTypeID = New Infragistics.Win.Misc.UltraLabel()
        Me.textChargeTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1VariationSummaryCharge = New Infragistics.Win.Misc.UltraLabel()
        Me.textVariationSummaryCharge = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1VariationSummaryQuantity = New Infragistics.Win.Misc.UltraLabel()
        Me.textVariationSummaryQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1VariationSummaryQuoted = New Infragistics.Win.Misc.UltraLabel()
        Me.textVariationSummaryQuoted = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1VariationSummaryVariance = New Infragistics.Win.Misc.UltraLabel()
        Me.textVariationSummaryVariance = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1VariationSummaryTotal = New Infragistics.Win.Misc.UltraLabel()
        Me.textVariationSummaryTotal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1VariationSummaryVarianceTotal = New Infragistics.Win.Misc.UltraLabel()
        Me.textVariationSummaryVarianceTotal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1VariationSummaryNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.textVariationSummaryNumber = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textVariationSummaryCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textVariationSummaryQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textVariationSummaryQuoted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textVariationSummaryVariance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textVariationSummaryTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textVariationSummaryVarianceTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textVariationSummaryNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaVariationsSummaryDataSet1 = New ValtatiaGeneric.aVariationsSummaryDataSet()
        CType(Me.dsaVariationsSummaryDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaVariationsSummaryDataSet1
        '
        Me.dsaVariationsSummaryDataSet1.DataSetName = "dsaVariationsSummary"
        Me.dsaVariationsSummaryDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaVariationsSummary
        '
        Me.bindingSourceaVariationsSummary.DataSource = Me.dsaVariationsSummaryDataSet1
        Me.bindingSourceaVariationsSummary.DataMember = "aVariationsSummary"
        CType(Me.bindingSourceaVariationsSummary, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1JobID, 0, 0)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1JobID, 1)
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
        Me.textJobID.PromptChar = " "c
        AddHandler Me.textJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationsSummary, "JobID"))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobID.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
        Me.textJobID.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorButtonaJobsJobID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        editorButtonaJobsJobID.Key = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Tag = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Text = "..."
        Me.textJobID.ButtonsRight.Add(editorButtonaJobsJobID)
        AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textJobID, 1, 0)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textJobID, 1)
        Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobID.Size = New System.Drawing.Size(119, 22)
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
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1ChargeTypeID, 0, 1)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1ChargeTypeID, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1ChargeTypeID, 1)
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
        Me.textChargeTypeID.PromptChar = " "c
        AddHandler Me.textChargeTypeID.Enter, AddressOf Me.numericEditor_Enter
        Me.textChargeTypeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationsSummary, "ChargeTypeID"))
        Me.textChargeTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textChargeTypeID.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
        Me.textChargeTypeID.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
        Me.textChargeTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorButtonaChargeTypeChargeTypeID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        editorButtonaChargeTypeChargeTypeID.Key = "editorButtonaChargeTypeChargeTypeID"
        editorButtonaChargeTypeChargeTypeID.Tag = "editorButtonaChargeTypeChargeTypeID"
        editorButtonaChargeTypeChargeTypeID.Text = "..."
        Me.textChargeTypeID.ButtonsRight.Add(editorButtonaChargeTypeChargeTypeID)
        AddHandler Me.textChargeTypeID.EditorButtonClick, AddressOf Me.CallPromptaChargeTypeChargeTypeID
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textChargeTypeID, 1, 1)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textChargeTypeID, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textChargeTypeID, 1)
        Me.textChargeTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textChargeTypeID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textChargeTypeID.Size = New System.Drawing.Size(119, 22)
        '
        'label1VariationSummaryCharge
        '
        Me.label1VariationSummaryCharge.Location = New System.Drawing.Point(0, 0)
        Me.label1VariationSummaryCharge.Name = "label1VariationSummaryCharge"
        Me.label1VariationSummaryCharge.TabIndex = 1
        Me.label1VariationSummaryCharge.Tag = "labelVariationSummaryCharge"
        Me.label1VariationSummaryCharge.Text = "Variation Summary Quoted:"
        Me.label1VariationSummaryCharge.StyleSetName = "FieldUltraLabel"
        Me.label1VariationSummaryCharge.AutoSize = True
        Me.label1VariationSummaryCharge.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1VariationSummaryCharge.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1VariationSummaryCharge.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1VariationSummaryCharge.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1VariationSummaryCharge, 0, 2)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1VariationSummaryCharge, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1VariationSummaryCharge, 1)
        Me.label1VariationSummaryCharge.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1VariationSummaryCharge.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1VariationSummaryCharge.Size = New System.Drawing.Size(187, 23)
        '
        'textVariationSummaryCharge
        '
        Me.textVariationSummaryCharge.Location = New System.Drawing.Point(0, 0)
        Me.textVariationSummaryCharge.Name = "textVariationSummaryCharge"
        Me.textVariationSummaryCharge.Tag = "VariationSummaryCharge"
        Me.textVariationSummaryCharge.TabIndex = 0
        Me.textVariationSummaryCharge.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textVariationSummaryCharge.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textVariationSummaryCharge.ReadOnly = False
        Me.textVariationSummaryCharge.PromptChar = " "c
        AddHandler Me.textVariationSummaryCharge.Enter, AddressOf Me.numericEditor_Enter
        Me.textVariationSummaryCharge.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationsSummary, "VariationSummaryCharge"))
        Me.textVariationSummaryCharge.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textVariationSummaryCharge.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
        Me.textVariationSummaryCharge.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
        Me.textVariationSummaryCharge.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textVariationSummaryCharge, 1, 2)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textVariationSummaryCharge, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textVariationSummaryCharge, 1)
        Me.textVariationSummaryCharge.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textVariationSummaryCharge.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textVariationSummaryCharge.Size = New System.Drawing.Size(89, 22)
        '
        'label1VariationSummaryQuantity
        '
        Me.label1VariationSummaryQuantity.Location = New System.Drawing.Point(0, 0)
        Me.label1VariationSummaryQuantity.Name = "label1VariationSummaryQuantity"
        Me.label1VariationSummaryQuantity.TabIndex = 1
        Me.label1VariationSummaryQuantity.Tag = "labelVariationSummaryQuantity"
        Me.label1VariationSummaryQuantity.Text = "Variation Summary Quantity:"
        Me.label1VariationSummaryQuantity.StyleSetName = "FieldUltraLabel"
        Me.label1VariationSummaryQuantity.AutoSize = True
        Me.label1VariationSummaryQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1VariationSummaryQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1VariationSummaryQuantity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1VariationSummaryQuantity.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1VariationSummaryQuantity, 0, 3)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1VariationSummaryQuantity, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1VariationSummaryQuantity, 1)
        Me.label1VariationSummaryQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1VariationSummaryQuantity.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1VariationSummaryQuantity.Size = New System.Drawing.Size(196, 23)
        '
        'textVariationSummaryQuantity
        '
        Me.textVariationSummaryQuantity.Location = New System.Drawing.Point(0, 0)
        Me.textVariationSummaryQuantity.Name = "textVariationSummaryQuantity"
        Me.textVariationSummaryQuantity.Tag = "VariationSummaryQuantity"
        Me.textVariationSummaryQuantity.TabIndex = 0
        Me.textVariationSummaryQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textVariationSummaryQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textVariationSummaryQuantity.ReadOnly = False
        Me.textVariationSummaryQuantity.PromptChar = " "c
        AddHandler Me.textVariationSummaryQuantity.Enter, AddressOf Me.numericEditor_Enter
        Me.textVariationSummaryQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationsSummary, "VariationSummaryQuantity"))
        Me.textVariationSummaryQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textVariationSummaryQuantity.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textVariationSummaryQuantity, 1, 3)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textVariationSummaryQuantity, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textVariationSummaryQuantity, 1)
        Me.textVariationSummaryQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textVariationSummaryQuantity.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textVariationSummaryQuantity.Size = New System.Drawing.Size(51, 22)
        '
        'label1VariationSummaryQuoted
        '
        Me.label1VariationSummaryQuoted.Location = New System.Drawing.Point(0, 0)
        Me.label1VariationSummaryQuoted.Name = "label1VariationSummaryQuoted"
        Me.label1VariationSummaryQuoted.TabIndex = 1
        Me.label1VariationSummaryQuoted.Tag = "labelVariationSummaryQuoted"
        Me.label1VariationSummaryQuoted.Text = "Variation Summary Quoted:"
        Me.label1VariationSummaryQuoted.StyleSetName = "FieldUltraLabel"
        Me.label1VariationSummaryQuoted.AutoSize = True
        Me.label1VariationSummaryQuoted.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1VariationSummaryQuoted.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1VariationSummaryQuoted.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1VariationSummaryQuoted.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1VariationSummaryQuoted, 0, 4)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1VariationSummaryQuoted, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1VariationSummaryQuoted, 1)
        Me.label1VariationSummaryQuoted.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1VariationSummaryQuoted.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1VariationSummaryQuoted.Size = New System.Drawing.Size(187, 23)
        '
        'textVariationSummaryQuoted
        '
        Me.textVariationSummaryQuoted.Location = New System.Drawing.Point(0, 0)
        Me.textVariationSummaryQuoted.Name = "textVariationSummaryQuoted"
        Me.textVariationSummaryQuoted.Tag = "VariationSummaryQuoted"
        Me.textVariationSummaryQuoted.TabIndex = 0
        Me.textVariationSummaryQuoted.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textVariationSummaryQuoted.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textVariationSummaryQuoted.ReadOnly = False
        Me.textVariationSummaryQuoted.PromptChar = " "c
        AddHandler Me.textVariationSummaryQuoted.Enter, AddressOf Me.numericEditor_Enter
        Me.textVariationSummaryQuoted.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationsSummary, "VariationSummaryQuoted"))
        Me.textVariationSummaryQuoted.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textVariationSummaryQuoted.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textVariationSummaryQuoted, 1, 4)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textVariationSummaryQuoted, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textVariationSummaryQuoted, 1)
        Me.textVariationSummaryQuoted.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textVariationSummaryQuoted.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textVariationSummaryQuoted.Size = New System.Drawing.Size(51, 22)
        '
        'label1VariationSummaryVariance
        '
        Me.label1VariationSummaryVariance.Location = New System.Drawing.Point(0, 0)
        Me.label1VariationSummaryVariance.Name = "label1VariationSummaryVariance"
        Me.label1VariationSummaryVariance.TabIndex = 1
        Me.label1VariationSummaryVariance.Tag = "labelVariationSummaryVariance"
        Me.label1VariationSummaryVariance.Text = "Variation Summary Variance:"
        Me.label1VariationSummaryVariance.StyleSetName = "FieldUltraLabel"
        Me.label1VariationSummaryVariance.AutoSize = True
        Me.label1VariationSummaryVariance.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1VariationSummaryVariance.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1VariationSummaryVariance.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1VariationSummaryVariance.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1VariationSummaryVariance, 0, 5)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1VariationSummaryVariance, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1VariationSummaryVariance, 1)
        Me.label1VariationSummaryVariance.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1VariationSummaryVariance.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1VariationSummaryVariance.Size = New System.Drawing.Size(196, 23)
        '
        'textVariationSummaryVariance
        '
        Me.textVariationSummaryVariance.Location = New System.Drawing.Point(0, 0)
        Me.textVariationSummaryVariance.Name = "textVariationSummaryVariance"
        Me.textVariationSummaryVariance.Tag = "VariationSummaryVariance"
        Me.textVariationSummaryVariance.TabIndex = 0
        Me.textVariationSummaryVariance.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textVariationSummaryVariance.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textVariationSummaryVariance.ReadOnly = False
        Me.textVariationSummaryVariance.PromptChar = " "c
        AddHandler Me.textVariationSummaryVariance.Enter, AddressOf Me.numericEditor_Enter
        Me.textVariationSummaryVariance.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationsSummary, "VariationSummaryVariance"))
        Me.textVariationSummaryVariance.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textVariationSummaryVariance.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textVariationSummaryVariance, 1, 5)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textVariationSummaryVariance, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textVariationSummaryVariance, 1)
        Me.textVariationSummaryVariance.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textVariationSummaryVariance.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textVariationSummaryVariance.Size = New System.Drawing.Size(51, 22)
        '
        'label1VariationSummaryTotal
        '
        Me.label1VariationSummaryTotal.Location = New System.Drawing.Point(0, 0)
        Me.label1VariationSummaryTotal.Name = "label1VariationSummaryTotal"
        Me.label1VariationSummaryTotal.TabIndex = 1
        Me.label1VariationSummaryTotal.Tag = "labelVariationSummaryTotal"
        Me.label1VariationSummaryTotal.Text = "Variation Summary Total:"
        Me.label1VariationSummaryTotal.StyleSetName = "FieldUltraLabel"
        Me.label1VariationSummaryTotal.AutoSize = True
        Me.label1VariationSummaryTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1VariationSummaryTotal.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1VariationSummaryTotal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1VariationSummaryTotal.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1VariationSummaryTotal, 0, 6)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1VariationSummaryTotal, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1VariationSummaryTotal, 1)
        Me.label1VariationSummaryTotal.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1VariationSummaryTotal.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1VariationSummaryTotal.Size = New System.Drawing.Size(174, 23)
        '
        'textVariationSummaryTotal
        '
        Me.textVariationSummaryTotal.Location = New System.Drawing.Point(0, 0)
        Me.textVariationSummaryTotal.Name = "textVariationSummaryTotal"
        Me.textVariationSummaryTotal.Tag = "VariationSummaryTotal"
        Me.textVariationSummaryTotal.TabIndex = 0
        Me.textVariationSummaryTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textVariationSummaryTotal.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textVariationSummaryTotal.ReadOnly = False
        Me.textVariationSummaryTotal.PromptChar = " "c
        AddHandler Me.textVariationSummaryTotal.Enter, AddressOf Me.numericEditor_Enter
        Me.textVariationSummaryTotal.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationsSummary, "VariationSummaryTotal"))
        Me.textVariationSummaryTotal.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textVariationSummaryTotal.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
        Me.textVariationSummaryTotal.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
        Me.textVariationSummaryTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textVariationSummaryTotal, 1, 6)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textVariationSummaryTotal, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textVariationSummaryTotal, 1)
        Me.textVariationSummaryTotal.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textVariationSummaryTotal.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textVariationSummaryTotal.Size = New System.Drawing.Size(89, 22)
        '
        'label1VariationSummaryVarianceTotal
        '
        Me.label1VariationSummaryVarianceTotal.Location = New System.Drawing.Point(0, 0)
        Me.label1VariationSummaryVarianceTotal.Name = "label1VariationSummaryVarianceTotal"
        Me.label1VariationSummaryVarianceTotal.TabIndex = 1
        Me.label1VariationSummaryVarianceTotal.Tag = "labelVariationSummaryVarianceTotal"
        Me.label1VariationSummaryVarianceTotal.Text = "Variation Summary Variance Total:"
        Me.label1VariationSummaryVarianceTotal.StyleSetName = "FieldUltraLabel"
        Me.label1VariationSummaryVarianceTotal.AutoSize = True
        Me.label1VariationSummaryVarianceTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1VariationSummaryVarianceTotal.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1VariationSummaryVarianceTotal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1VariationSummaryVarianceTotal.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1VariationSummaryVarianceTotal, 0, 7)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1VariationSummaryVarianceTotal, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1VariationSummaryVarianceTotal, 1)
        Me.label1VariationSummaryVarianceTotal.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1VariationSummaryVarianceTotal.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1VariationSummaryVarianceTotal.Size = New System.Drawing.Size(231, 23)
        '
        'textVariationSummaryVarianceTotal
        '
        Me.textVariationSummaryVarianceTotal.Location = New System.Drawing.Point(0, 0)
        Me.textVariationSummaryVarianceTotal.Name = "textVariationSummaryVarianceTotal"
        Me.textVariationSummaryVarianceTotal.Tag = "VariationSummaryVarianceTotal"
        Me.textVariationSummaryVarianceTotal.TabIndex = 0
        Me.textVariationSummaryVarianceTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textVariationSummaryVarianceTotal.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textVariationSummaryVarianceTotal.ReadOnly = False
        Me.textVariationSummaryVarianceTotal.PromptChar = " "c
        AddHandler Me.textVariationSummaryVarianceTotal.Enter, AddressOf Me.numericEditor_Enter
        Me.textVariationSummaryVarianceTotal.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationsSummary, "VariationSummaryVarianceTotal"))
        Me.textVariationSummaryVarianceTotal.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textVariationSummaryVarianceTotal.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
        Me.textVariationSummaryVarianceTotal.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
        Me.textVariationSummaryVarianceTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textVariationSummaryVarianceTotal, 1, 7)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textVariationSummaryVarianceTotal, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textVariationSummaryVarianceTotal, 1)
        Me.textVariationSummaryVarianceTotal.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textVariationSummaryVarianceTotal.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textVariationSummaryVarianceTotal.Size = New System.Drawing.Size(89, 22)
        '
        'label1VariationSummaryNumber
        '
        Me.label1VariationSummaryNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1VariationSummaryNumber.Name = "label1VariationSummaryNumber"
        Me.label1VariationSummaryNumber.TabIndex = 1
        Me.label1VariationSummaryNumber.Tag = "labelVariationSummaryNumber"
        Me.label1VariationSummaryNumber.Text = "Variation Summary Number:"
        Me.label1VariationSummaryNumber.StyleSetName = "FieldUltraLabel"
        Me.label1VariationSummaryNumber.AutoSize = True
        Me.label1VariationSummaryNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1VariationSummaryNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1VariationSummaryNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1VariationSummaryNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1VariationSummaryNumber, 0, 8)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1VariationSummaryNumber, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1VariationSummaryNumber, 1)
        Me.label1VariationSummaryNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1VariationSummaryNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1VariationSummaryNumber.Size = New System.Drawing.Size(192, 23)
        '
        'textVariationSummaryNumber
        '
        Me.textVariationSummaryNumber.Location = New System.Drawing.Point(0, 0)
        Me.textVariationSummaryNumber.Name = "textVariationSummaryNumber"
        Me.textVariationSummaryNumber.Tag = "VariationSummaryNumber"
        Me.textVariationSummaryNumber.TabIndex = 0
        Me.textVariationSummaryNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textVariationSummaryNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textVariationSummaryNumber.ReadOnly = False
        Me.textVariationSummaryNumber.PromptChar = " "c
        AddHandler Me.textVariationSummaryNumber.Enter, AddressOf Me.numericEditor_Enter
        Me.textVariationSummaryNumber.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationsSummary, "VariationSummaryNumber"))
        Me.textVariationSummaryNumber.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textVariationSummaryNumber.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textVariationSummaryNumber, 1, 8)
        Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textVariationSummaryNumber, 1)
        Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textVariationSummaryNumber, 1)
        Me.textVariationSummaryNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textVariationSummaryNumber.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textVariationSummaryNumber.Size = New System.Drawing.Size(51, 22)
        '
        'aVariationsSummaryFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaVariationsSummary)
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
        'DataSource
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaVariationsSummary
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aVariationsSummaryFormUserControl"
        Me.Text = "aVariationsSummary"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aVariationsSummaryFormUserControl_Load
        Me.layoutManagerformaVariationsSummary.ResumeLayout(False)
        Me.layoutManagerformaVariationsSummary.PerformLayout()
        CType(Me.bindingSourceaVariationsSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textVariationSummaryCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textVariationSummaryQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textVariationSummaryQuoted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textVariationSummaryVariance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textVariationSummaryTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textVariationSummaryVarianceTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textVariationSummaryNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaVariationsSummaryDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    
End Class
End Namespace
