Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win


Namespace SmartParts
Partial Class aHydroSummaryFormUserControl
    Inherits System.Windows.Forms.UserControl
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private bindingSourceaHydroSummary As System.Windows.Forms.BindingSource
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    Protected layoutManagerformaHydroSummary As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ChargeTypeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textChargeTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1HydroSummaryCharge As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHydroSummaryCharge As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1HydroSummaryQuantity As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHydroSummaryQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1HydroSummaryQuoteUnit As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHydroSummaryQuoteUnit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1HydroSummaryVariance As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHydroSummaryVariance As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1HydroSummaryTotal As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHydroSummaryTotal As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1HydroSummaryVarianceTotal As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textHydroSummaryVarianceTotal As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer = Nothing

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aHydroSummaryFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaHydroSummary = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaHydroSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaHydroSummary = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaHydroSummary.SuspendLayout()
        Me.layoutManagerformaHydroSummary.AutoSize = True
        Me.layoutManagerformaHydroSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaHydroSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaHydroSummary.AutoScroll = False
        Me.layoutManagerformaHydroSummary.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaHydroSummary.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaHydroSummary.ColumnCount = 2
        Me.layoutManagerformaHydroSummary.RowCount = 9
        Me.layoutManagerformaHydroSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaHydroSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ChargeTypeID = New Infragistics.Win.Misc.UltraLabel
        Me.textChargeTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1HydroSummaryCharge = New Infragistics.Win.Misc.UltraLabel
        Me.textHydroSummaryCharge = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1HydroSummaryQuantity = New Infragistics.Win.Misc.UltraLabel
        Me.textHydroSummaryQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1HydroSummaryQuoteUnit = New Infragistics.Win.Misc.UltraLabel
        Me.textHydroSummaryQuoteUnit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1HydroSummaryVariance = New Infragistics.Win.Misc.UltraLabel
        Me.textHydroSummaryVariance = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1HydroSummaryTotal = New Infragistics.Win.Misc.UltraLabel
        Me.textHydroSummaryTotal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1HydroSummaryVarianceTotal = New Infragistics.Win.Misc.UltraLabel
        Me.textHydroSummaryVarianceTotal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textHydroSummaryCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textHydroSummaryQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textHydroSummaryQuoteUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textHydroSummaryVariance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textHydroSummaryTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textHydroSummaryVarianceTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaHydroSummaryDataSet1 = New ValtatiaGeneric.aHydroSummaryDataSet
        CType(Me.dsaHydroSummaryDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaHydroSummaryDataSet1
        '
        Me.dsaHydroSummaryDataSet1.DataSetName = "dsaHydroSummary"
        Me.dsaHydroSummaryDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaHydroSummary
        '
        Me.bindingSourceaHydroSummary.DataSource = Me.dsaHydroSummaryDataSet1
        Me.bindingSourceaHydroSummary.DataMember = "aHydroSummary"
        CType(Me.bindingSourceaHydroSummary, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1JobID, 0, 0)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1JobID, 1)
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
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroSummary, "JobID"))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textJobID.MaxValue = Decimal.MaxValue
        Me.textJobID.MinValue = Decimal.MinValue
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorButtonJobID As New EditorButton
        editorButtonJobID.Key = "editorButtonaJobsJobID"
        editorButtonJobID.Tag = "editorButtonaJobsJobID"
        editorButtonJobID.Text = "..."
        Me.textJobID.ButtonsRight.Add(editorButtonJobID)
        AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textJobID, 1, 0)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textJobID, 1)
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
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1ChargeTypeID, 0, 1)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1ChargeTypeID, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1ChargeTypeID, 1)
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
        Me.textChargeTypeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroSummary, "ChargeTypeID"))
        Me.textChargeTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textChargeTypeID.MaxValue = Decimal.MaxValue
        Me.textChargeTypeID.MinValue = Decimal.MinValue
        Me.textChargeTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorButtonChargeTypeID As New EditorButton
        editorButtonChargeTypeID.Key = "editorButtonaChargeTypeChargeTypeID"
        editorButtonChargeTypeID.Tag = "editorButtonaChargeTypeChargeTypeID"
        editorButtonChargeTypeID.Text = "..."
        Me.textChargeTypeID.ButtonsRight.Add(editorButtonChargeTypeID)
        AddHandler Me.textChargeTypeID.EditorButtonClick, AddressOf Me.CallPromptaChargeTypeChargeTypeID
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textChargeTypeID, 1, 1)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textChargeTypeID, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textChargeTypeID, 1)
        Me.textChargeTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textChargeTypeID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textChargeTypeID.Size = New System.Drawing.Size(119, 22)
        '
        'label1HydroSummaryCharge
        '
        Me.label1HydroSummaryCharge.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroSummaryCharge.Name = "label1HydroSummaryCharge"
        Me.label1HydroSummaryCharge.TabIndex = 1
        Me.label1HydroSummaryCharge.Tag = "labelHydroSummaryCharge"
        Me.label1HydroSummaryCharge.Text = "Hydro Summary Charge:"
        Me.label1HydroSummaryCharge.StyleSetName = "FieldUltraLabel"
        Me.label1HydroSummaryCharge.AutoSize = True
        Me.label1HydroSummaryCharge.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1HydroSummaryCharge.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroSummaryCharge.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroSummaryCharge.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1HydroSummaryCharge, 0, 2)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1HydroSummaryCharge, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1HydroSummaryCharge, 1)
        Me.label1HydroSummaryCharge.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroSummaryCharge.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroSummaryCharge.Size = New System.Drawing.Size(167, 23)
        '
        'textHydroSummaryCharge
        '
        Me.textHydroSummaryCharge.Location = New System.Drawing.Point(0, 0)
        Me.textHydroSummaryCharge.Name = "textHydroSummaryCharge"
        Me.textHydroSummaryCharge.Tag = "HydroSummaryCharge"
        Me.textHydroSummaryCharge.TabIndex = 0
        Me.textHydroSummaryCharge.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textHydroSummaryCharge.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textHydroSummaryCharge.ReadOnly = False
        Me.textHydroSummaryCharge.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textHydroSummaryCharge.Enter, AddressOf Me.numericEditor_Enter
        Me.textHydroSummaryCharge.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroSummary, "HydroSummaryCharge"))
        Me.textHydroSummaryCharge.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textHydroSummaryCharge.MaxValue = Decimal.MaxValue
        Me.textHydroSummaryCharge.MinValue = Decimal.MinValue
        Me.textHydroSummaryCharge.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textHydroSummaryCharge, 1, 2)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textHydroSummaryCharge, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textHydroSummaryCharge, 1)
        Me.textHydroSummaryCharge.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textHydroSummaryCharge.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textHydroSummaryCharge.Size = New System.Drawing.Size(89, 22)
        '
        'label1HydroSummaryQuantity
        '
        Me.label1HydroSummaryQuantity.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroSummaryQuantity.Name = "label1HydroSummaryQuantity"
        Me.label1HydroSummaryQuantity.TabIndex = 1
        Me.label1HydroSummaryQuantity.Tag = "labelHydroSummaryQuantity"
        Me.label1HydroSummaryQuantity.Text = "Hydro Summary Quantity:"
        Me.label1HydroSummaryQuantity.StyleSetName = "FieldUltraLabel"
        Me.label1HydroSummaryQuantity.AutoSize = True
        Me.label1HydroSummaryQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1HydroSummaryQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroSummaryQuantity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroSummaryQuantity.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1HydroSummaryQuantity, 0, 3)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1HydroSummaryQuantity, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1HydroSummaryQuantity, 1)
        Me.label1HydroSummaryQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroSummaryQuantity.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroSummaryQuantity.Size = New System.Drawing.Size(177, 23)
        '
        'textHydroSummaryQuantity
        '
        Me.textHydroSummaryQuantity.Location = New System.Drawing.Point(0, 0)
        Me.textHydroSummaryQuantity.Name = "textHydroSummaryQuantity"
        Me.textHydroSummaryQuantity.Tag = "HydroSummaryQuantity"
        Me.textHydroSummaryQuantity.TabIndex = 0
        Me.textHydroSummaryQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textHydroSummaryQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textHydroSummaryQuantity.ReadOnly = False
        Me.textHydroSummaryQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textHydroSummaryQuantity.Enter, AddressOf Me.numericEditor_Enter
        Me.textHydroSummaryQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroSummary, "HydroSummaryQuantity"))
        Me.textHydroSummaryQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textHydroSummaryQuantity.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textHydroSummaryQuantity, 1, 3)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textHydroSummaryQuantity, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textHydroSummaryQuantity, 1)
        Me.textHydroSummaryQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textHydroSummaryQuantity.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textHydroSummaryQuantity.Size = New System.Drawing.Size(51, 22)
        '
        'label1HydroSummaryQuoteUnit
        '
        Me.label1HydroSummaryQuoteUnit.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroSummaryQuoteUnit.Name = "label1HydroSummaryQuoteUnit"
        Me.label1HydroSummaryQuoteUnit.TabIndex = 1
        Me.label1HydroSummaryQuoteUnit.Tag = "labelHydroSummaryQuoteUnit"
        Me.label1HydroSummaryQuoteUnit.Text = "Hydro Summary Quoted:"
        Me.label1HydroSummaryQuoteUnit.StyleSetName = "FieldUltraLabel"
        Me.label1HydroSummaryQuoteUnit.AutoSize = True
        Me.label1HydroSummaryQuoteUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1HydroSummaryQuoteUnit.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroSummaryQuoteUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroSummaryQuoteUnit.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1HydroSummaryQuoteUnit, 0, 4)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1HydroSummaryQuoteUnit, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1HydroSummaryQuoteUnit, 1)
        Me.label1HydroSummaryQuoteUnit.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroSummaryQuoteUnit.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroSummaryQuoteUnit.Size = New System.Drawing.Size(168, 23)
        '
        'textHydroSummaryQuoteUnit
        '
        Me.textHydroSummaryQuoteUnit.Location = New System.Drawing.Point(0, 0)
        Me.textHydroSummaryQuoteUnit.Name = "textHydroSummaryQuoteUnit"
        Me.textHydroSummaryQuoteUnit.Tag = "HydroSummaryQuoteUnit"
        Me.textHydroSummaryQuoteUnit.TabIndex = 0
        Me.textHydroSummaryQuoteUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textHydroSummaryQuoteUnit.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textHydroSummaryQuoteUnit.ReadOnly = False
        Me.textHydroSummaryQuoteUnit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textHydroSummaryQuoteUnit.Enter, AddressOf Me.numericEditor_Enter
        Me.textHydroSummaryQuoteUnit.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroSummary, "HydroSummaryQuoteUnit"))
        Me.textHydroSummaryQuoteUnit.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textHydroSummaryQuoteUnit.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textHydroSummaryQuoteUnit, 1, 4)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textHydroSummaryQuoteUnit, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textHydroSummaryQuoteUnit, 1)
        Me.textHydroSummaryQuoteUnit.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textHydroSummaryQuoteUnit.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textHydroSummaryQuoteUnit.Size = New System.Drawing.Size(51, 22)
        '
        'label1HydroSummaryVariance
        '
        Me.label1HydroSummaryVariance.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroSummaryVariance.Name = "label1HydroSummaryVariance"
        Me.label1HydroSummaryVariance.TabIndex = 1
        Me.label1HydroSummaryVariance.Tag = "labelHydroSummaryVariance"
        Me.label1HydroSummaryVariance.Text = "Hydro Summary Variance:"
        Me.label1HydroSummaryVariance.StyleSetName = "FieldUltraLabel"
        Me.label1HydroSummaryVariance.AutoSize = True
        Me.label1HydroSummaryVariance.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1HydroSummaryVariance.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroSummaryVariance.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroSummaryVariance.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1HydroSummaryVariance, 0, 5)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1HydroSummaryVariance, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1HydroSummaryVariance, 1)
        Me.label1HydroSummaryVariance.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroSummaryVariance.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroSummaryVariance.Size = New System.Drawing.Size(177, 23)
        '
        'textHydroSummaryVariance
        '
        Me.textHydroSummaryVariance.Location = New System.Drawing.Point(0, 0)
        Me.textHydroSummaryVariance.Name = "textHydroSummaryVariance"
        Me.textHydroSummaryVariance.Tag = "HydroSummaryVariance"
        Me.textHydroSummaryVariance.TabIndex = 0
        Me.textHydroSummaryVariance.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textHydroSummaryVariance.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textHydroSummaryVariance.ReadOnly = False
        Me.textHydroSummaryVariance.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textHydroSummaryVariance.Enter, AddressOf Me.numericEditor_Enter
        Me.textHydroSummaryVariance.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroSummary, "HydroSummaryVariance"))
        Me.textHydroSummaryVariance.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textHydroSummaryVariance.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textHydroSummaryVariance, 1, 5)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textHydroSummaryVariance, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textHydroSummaryVariance, 1)
        Me.textHydroSummaryVariance.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textHydroSummaryVariance.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textHydroSummaryVariance.Size = New System.Drawing.Size(51, 22)
        '
        'label1HydroSummaryTotal
        '
        Me.label1HydroSummaryTotal.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroSummaryTotal.Name = "label1HydroSummaryTotal"
        Me.label1HydroSummaryTotal.TabIndex = 1
        Me.label1HydroSummaryTotal.Tag = "labelHydroSummaryTotal"
        Me.label1HydroSummaryTotal.Text = "Hydro Summary Total:"
        Me.label1HydroSummaryTotal.StyleSetName = "FieldUltraLabel"
        Me.label1HydroSummaryTotal.AutoSize = True
        Me.label1HydroSummaryTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1HydroSummaryTotal.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroSummaryTotal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroSummaryTotal.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1HydroSummaryTotal, 0, 6)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1HydroSummaryTotal, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1HydroSummaryTotal, 1)
        Me.label1HydroSummaryTotal.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroSummaryTotal.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroSummaryTotal.Size = New System.Drawing.Size(154, 23)
        '
        'textHydroSummaryTotal
        '
        Me.textHydroSummaryTotal.Location = New System.Drawing.Point(0, 0)
        Me.textHydroSummaryTotal.Name = "textHydroSummaryTotal"
        Me.textHydroSummaryTotal.Tag = "HydroSummaryTotal"
        Me.textHydroSummaryTotal.TabIndex = 0
        Me.textHydroSummaryTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textHydroSummaryTotal.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textHydroSummaryTotal.ReadOnly = False
        Me.textHydroSummaryTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textHydroSummaryTotal.Enter, AddressOf Me.numericEditor_Enter
        Me.textHydroSummaryTotal.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroSummary, "HydroSummaryTotal"))
        Me.textHydroSummaryTotal.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textHydroSummaryTotal.MaxValue = Decimal.MaxValue
        Me.textHydroSummaryTotal.MinValue = Decimal.MinValue
        Me.textHydroSummaryTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textHydroSummaryTotal, 1, 6)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textHydroSummaryTotal, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textHydroSummaryTotal, 1)
        Me.textHydroSummaryTotal.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textHydroSummaryTotal.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textHydroSummaryTotal.Size = New System.Drawing.Size(89, 22)
        '
        'label1HydroSummaryVarianceTotal
        '
        Me.label1HydroSummaryVarianceTotal.Location = New System.Drawing.Point(0, 0)
        Me.label1HydroSummaryVarianceTotal.Name = "label1HydroSummaryVarianceTotal"
        Me.label1HydroSummaryVarianceTotal.TabIndex = 1
        Me.label1HydroSummaryVarianceTotal.Tag = "labelHydroSummaryVarianceTotal"
        Me.label1HydroSummaryVarianceTotal.Text = "Hydro Summary Variance Total:"
        Me.label1HydroSummaryVarianceTotal.StyleSetName = "FieldUltraLabel"
        Me.label1HydroSummaryVarianceTotal.AutoSize = True
        Me.label1HydroSummaryVarianceTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1HydroSummaryVarianceTotal.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1HydroSummaryVarianceTotal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1HydroSummaryVarianceTotal.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1HydroSummaryVarianceTotal, 0, 7)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1HydroSummaryVarianceTotal, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1HydroSummaryVarianceTotal, 1)
        Me.label1HydroSummaryVarianceTotal.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1HydroSummaryVarianceTotal.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1HydroSummaryVarianceTotal.Size = New System.Drawing.Size(212, 23)
        '
        'textHydroSummaryVarianceTotal
        '
        Me.textHydroSummaryVarianceTotal.Location = New System.Drawing.Point(0, 0)
        Me.textHydroSummaryVarianceTotal.Name = "textHydroSummaryVarianceTotal"
        Me.textHydroSummaryVarianceTotal.Tag = "HydroSummaryVarianceTotal"
        Me.textHydroSummaryVarianceTotal.TabIndex = 0
        Me.textHydroSummaryVarianceTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textHydroSummaryVarianceTotal.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textHydroSummaryVarianceTotal.ReadOnly = False
        Me.textHydroSummaryVarianceTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textHydroSummaryVarianceTotal.Enter, AddressOf Me.numericEditor_Enter
        Me.textHydroSummaryVarianceTotal.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaHydroSummary, "HydroSummaryVarianceTotal"))
        Me.textHydroSummaryVarianceTotal.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textHydroSummaryVarianceTotal.MaxValue = Decimal.MaxValue
        Me.textHydroSummaryVarianceTotal.MinValue = Decimal.MinValue
        Me.textHydroSummaryVarianceTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textHydroSummaryVarianceTotal, 1, 7)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textHydroSummaryVarianceTotal, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textHydroSummaryVarianceTotal, 1)
        Me.textHydroSummaryVarianceTotal.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textHydroSummaryVarianceTotal.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textHydroSummaryVarianceTotal.Size = New System.Drawing.Size(89, 22)
        '
        'aHydroSummaryFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaHydroSummary)
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaHydroSummary
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aHydroSummaryFormUserControl"
        Me.Text = "aHydroSummary"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aHydroSummaryFormUserControl_Load
        Me.layoutManagerformaHydroSummary.ResumeLayout(False)
        Me.layoutManagerformaHydroSummary.PerformLayout()
        CType(Me.bindingSourceaHydroSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textHydroSummaryCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textHydroSummaryQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textHydroSummaryQuoteUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textHydroSummaryVariance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textHydroSummaryTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textHydroSummaryVarianceTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaHydroSummaryDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
