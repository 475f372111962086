Namespace SmartParts

Partial Class aWorkSummaryFormUserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaWorkSummary As System.Windows.Forms.BindingSource

    Protected layoutManagerformaWorkSummary As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ChargeTypeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textChargeTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WorkSummaryCharge As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWorkSummaryCharge As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WorkSummaryQuantity As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWorkSummaryQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WorkSummaryQuotedUnit As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWorkSummaryQuotedUnit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WorkSummaryVariance As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWorkSummaryVariance As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WorkSummaryTotal As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWorkSummaryTotal As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WorkSummaryVarianceTotal As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWorkSummaryVarianceTotal As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private dsaWorkSummaryDataSet1 As ValtatiaGeneric.aWorkSummaryDataSet

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWorkSummaryFormUserControl))
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaWorkSummary = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaWorkSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaWorkSummary = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWorkSummary.SuspendLayout()
        '
        'layoutManagerformaWorkSummary
        '
        CType(Me.layoutManagerformaWorkSummary, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaWorkSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWorkSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWorkSummary.AutoScroll = False
        Me.layoutManagerformaWorkSummary.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWorkSummary.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWorkSummary.ColumnCount = 2
        Me.layoutManagerformaWorkSummary.RowCount = 9
        Me.layoutManagerformaWorkSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaWorkSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ChargeTypeID = New Infragistics.Win.Misc.UltraLabel
        Me.textChargeTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1WorkSummaryCharge = New Infragistics.Win.Misc.UltraLabel
        Me.textWorkSummaryCharge = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1WorkSummaryQuantity = New Infragistics.Win.Misc.UltraLabel
        Me.textWorkSummaryQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1WorkSummaryQuotedUnit = New Infragistics.Win.Misc.UltraLabel
        Me.textWorkSummaryQuotedUnit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1WorkSummaryVariance = New Infragistics.Win.Misc.UltraLabel
        Me.textWorkSummaryVariance = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1WorkSummaryTotal = New Infragistics.Win.Misc.UltraLabel
        Me.textWorkSummaryTotal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1WorkSummaryVarianceTotal = New Infragistics.Win.Misc.UltraLabel
        Me.textWorkSummaryVarianceTotal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textWorkSummaryCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textWorkSummaryQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textWorkSummaryQuotedUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textWorkSummaryVariance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textWorkSummaryTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textWorkSummaryVarianceTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaWorkSummaryDataSet1 = New ValtatiaGeneric.aWorkSummaryDataSet
        CType(Me.dsaWorkSummaryDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaWorkSummaryDataSet1
        '
        Me.dsaWorkSummaryDataSet1.DataSetName = "dsaWorkSummary"
        Me.dsaWorkSummaryDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaWorkSummary
        '
        Me.bindingSourceaWorkSummary.DataSource = Me.dsaWorkSummaryDataSet1
        Me.bindingSourceaWorkSummary.DataMember = "aWorkSummary"
        CType(Me.bindingSourceaWorkSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1JobID
        '
        Me.label1JobID.Location = New System.Drawing.Point(0, 0)
        Me.label1JobID.Name = "label1JobID"
        Me.label1JobID.TabIndex = 1
        Me.label1JobID.Tag = "labelJobID"
        Me.label1JobID.Text = "Job ID:"
        Me.label1JobID.StyleSetName = "FieldUltraLabel"
        CType(Me.label1JobID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1JobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1JobID, 0, 0)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1JobID, 1)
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
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkSummary, "JobID", True))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobID.MaxValue = Decimal.MaxValue
        Me.textJobID.MinValue = Decimal.MinValue
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        EditorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton
        EditorButton1.Key = "editorButtonaJobsJobID"
        EditorButton1.Tag = "editorButtonaJobsJobID"
        EditorButton1.Text = "..."
        Me.textJobID.ButtonsRight.Add(EditorButton1)
        AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.textJobID, 1, 0)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textJobID, 1)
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
        CType(Me.label1ChargeTypeID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1ChargeTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ChargeTypeID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ChargeTypeID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ChargeTypeID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1ChargeTypeID, 0, 1)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1ChargeTypeID, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1ChargeTypeID, 1)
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
        Me.textChargeTypeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkSummary, "ChargeTypeID", True))
        Me.textChargeTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textChargeTypeID.MaxValue = Decimal.MaxValue
        Me.textChargeTypeID.MinValue = Decimal.MinValue
        Me.textChargeTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        EditorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton
        EditorButton2.Key = "editorButtonaChargeTypeChargeTypeID"
        EditorButton2.Tag = "editorButtonaChargeTypeChargeTypeID"
        EditorButton2.Text = "..."
        Me.textChargeTypeID.ButtonsRight.Add(EditorButton2)
        AddHandler Me.textChargeTypeID.EditorButtonClick, AddressOf Me.CallPromptaChargeTypeChargeTypeID
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.textChargeTypeID, 1, 1)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textChargeTypeID, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textChargeTypeID, 1)
        Me.textChargeTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textChargeTypeID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textChargeTypeID.Size = New System.Drawing.Size(119, 22)
        '
        'label1WorkSummaryCharge
        '
        Me.label1WorkSummaryCharge.Location = New System.Drawing.Point(0, 0)
        Me.label1WorkSummaryCharge.Name = "label1WorkSummaryCharge"
        Me.label1WorkSummaryCharge.TabIndex = 1
        Me.label1WorkSummaryCharge.Tag = "labelWorkSummaryCharge"
        Me.label1WorkSummaryCharge.Text = "Work Summary Charge:"
        Me.label1WorkSummaryCharge.StyleSetName = "FieldUltraLabel"
        CType(Me.label1WorkSummaryCharge, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1WorkSummaryCharge.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WorkSummaryCharge.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WorkSummaryCharge.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WorkSummaryCharge.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1WorkSummaryCharge, 0, 2)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1WorkSummaryCharge, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1WorkSummaryCharge, 1)
        Me.label1WorkSummaryCharge.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WorkSummaryCharge.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WorkSummaryCharge.Size = New System.Drawing.Size(163, 23)
        '
        'textWorkSummaryCharge
        '
        Me.textWorkSummaryCharge.Location = New System.Drawing.Point(0, 0)
        Me.textWorkSummaryCharge.Name = "textWorkSummaryCharge"
        Me.textWorkSummaryCharge.Tag = "WorkSummaryCharge"
        Me.textWorkSummaryCharge.TabIndex = 0
        Me.textWorkSummaryCharge.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWorkSummaryCharge.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWorkSummaryCharge.ReadOnly = False
        Me.textWorkSummaryCharge.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWorkSummaryCharge.Enter, AddressOf Me.numericEditor_Enter
        Me.textWorkSummaryCharge.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkSummary, "WorkSummaryCharge", True))
        Me.textWorkSummaryCharge.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWorkSummaryCharge.MaxValue = Decimal.MaxValue
        Me.textWorkSummaryCharge.MinValue = Decimal.MinValue
        Me.textWorkSummaryCharge.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.textWorkSummaryCharge, 1, 2)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textWorkSummaryCharge, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textWorkSummaryCharge, 1)
        Me.textWorkSummaryCharge.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWorkSummaryCharge.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textWorkSummaryCharge.Size = New System.Drawing.Size(89, 22)
        '
        'label1WorkSummaryQuantity
        '
        Me.label1WorkSummaryQuantity.Location = New System.Drawing.Point(0, 0)
        Me.label1WorkSummaryQuantity.Name = "label1WorkSummaryQuantity"
        Me.label1WorkSummaryQuantity.TabIndex = 1
        Me.label1WorkSummaryQuantity.Tag = "labelWorkSummaryQuantity"
        Me.label1WorkSummaryQuantity.Text = "Work Summary Quantity:"
        Me.label1WorkSummaryQuantity.StyleSetName = "FieldUltraLabel"
        CType(Me.label1WorkSummaryQuantity, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1WorkSummaryQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WorkSummaryQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WorkSummaryQuantity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WorkSummaryQuantity.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1WorkSummaryQuantity, 0, 3)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1WorkSummaryQuantity, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1WorkSummaryQuantity, 1)
        Me.label1WorkSummaryQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WorkSummaryQuantity.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WorkSummaryQuantity.Size = New System.Drawing.Size(172, 23)
        '
        'textWorkSummaryQuantity
        '
        Me.textWorkSummaryQuantity.Location = New System.Drawing.Point(0, 0)
        Me.textWorkSummaryQuantity.Name = "textWorkSummaryQuantity"
        Me.textWorkSummaryQuantity.Tag = "WorkSummaryQuantity"
        Me.textWorkSummaryQuantity.TabIndex = 0
        Me.textWorkSummaryQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWorkSummaryQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWorkSummaryQuantity.ReadOnly = False
        Me.textWorkSummaryQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWorkSummaryQuantity.Enter, AddressOf Me.numericEditor_Enter
        Me.textWorkSummaryQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkSummary, "WorkSummaryQuantity", True))
        Me.textWorkSummaryQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWorkSummaryQuantity.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.textWorkSummaryQuantity, 1, 3)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textWorkSummaryQuantity, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textWorkSummaryQuantity, 1)
        Me.textWorkSummaryQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWorkSummaryQuantity.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textWorkSummaryQuantity.Size = New System.Drawing.Size(51, 22)
        '
        'label1WorkSummaryQuotedUnit
        '
        Me.label1WorkSummaryQuotedUnit.Location = New System.Drawing.Point(0, 0)
        Me.label1WorkSummaryQuotedUnit.Name = "label1WorkSummaryQuotedUnit"
        Me.label1WorkSummaryQuotedUnit.TabIndex = 1
        Me.label1WorkSummaryQuotedUnit.Tag = "labelWorkSummaryQuotedUnit"
        Me.label1WorkSummaryQuotedUnit.Text = "Work Summary Quoted Unit:"
        Me.label1WorkSummaryQuotedUnit.StyleSetName = "FieldUltraLabel"
        CType(Me.label1WorkSummaryQuotedUnit, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1WorkSummaryQuotedUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WorkSummaryQuotedUnit.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WorkSummaryQuotedUnit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WorkSummaryQuotedUnit.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1WorkSummaryQuotedUnit, 0, 4)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1WorkSummaryQuotedUnit, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1WorkSummaryQuotedUnit, 1)
        Me.label1WorkSummaryQuotedUnit.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WorkSummaryQuotedUnit.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WorkSummaryQuotedUnit.Size = New System.Drawing.Size(193, 23)
        '
        'textWorkSummaryQuotedUnit
        '
        Me.textWorkSummaryQuotedUnit.Location = New System.Drawing.Point(0, 0)
        Me.textWorkSummaryQuotedUnit.Name = "textWorkSummaryQuotedUnit"
        Me.textWorkSummaryQuotedUnit.Tag = "WorkSummaryQuotedUnit"
        Me.textWorkSummaryQuotedUnit.TabIndex = 0
        Me.textWorkSummaryQuotedUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWorkSummaryQuotedUnit.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWorkSummaryQuotedUnit.ReadOnly = False
        Me.textWorkSummaryQuotedUnit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWorkSummaryQuotedUnit.Enter, AddressOf Me.numericEditor_Enter
        Me.textWorkSummaryQuotedUnit.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkSummary, "WorkSummaryQuotedUnit", True))
        Me.textWorkSummaryQuotedUnit.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWorkSummaryQuotedUnit.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.textWorkSummaryQuotedUnit, 1, 4)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textWorkSummaryQuotedUnit, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textWorkSummaryQuotedUnit, 1)
        Me.textWorkSummaryQuotedUnit.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWorkSummaryQuotedUnit.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textWorkSummaryQuotedUnit.Size = New System.Drawing.Size(51, 22)
        '
        'label1WorkSummaryVariance
        '
        Me.label1WorkSummaryVariance.Location = New System.Drawing.Point(0, 0)
        Me.label1WorkSummaryVariance.Name = "label1WorkSummaryVariance"
        Me.label1WorkSummaryVariance.TabIndex = 1
        Me.label1WorkSummaryVariance.Tag = "labelWorkSummaryVariance"
        Me.label1WorkSummaryVariance.Text = "Work Summary Variance:"
        Me.label1WorkSummaryVariance.StyleSetName = "FieldUltraLabel"
        CType(Me.label1WorkSummaryVariance, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1WorkSummaryVariance.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WorkSummaryVariance.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WorkSummaryVariance.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WorkSummaryVariance.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1WorkSummaryVariance, 0, 5)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1WorkSummaryVariance, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1WorkSummaryVariance, 1)
        Me.label1WorkSummaryVariance.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WorkSummaryVariance.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WorkSummaryVariance.Size = New System.Drawing.Size(173, 23)
        '
        'textWorkSummaryVariance
        '
        Me.textWorkSummaryVariance.Location = New System.Drawing.Point(0, 0)
        Me.textWorkSummaryVariance.Name = "textWorkSummaryVariance"
        Me.textWorkSummaryVariance.Tag = "WorkSummaryVariance"
        Me.textWorkSummaryVariance.TabIndex = 0
        Me.textWorkSummaryVariance.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWorkSummaryVariance.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWorkSummaryVariance.ReadOnly = False
        Me.textWorkSummaryVariance.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWorkSummaryVariance.Enter, AddressOf Me.numericEditor_Enter
        Me.textWorkSummaryVariance.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkSummary, "WorkSummaryVariance", True))
        Me.textWorkSummaryVariance.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWorkSummaryVariance.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.textWorkSummaryVariance, 1, 5)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textWorkSummaryVariance, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textWorkSummaryVariance, 1)
        Me.textWorkSummaryVariance.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWorkSummaryVariance.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textWorkSummaryVariance.Size = New System.Drawing.Size(51, 22)
        '
        'label1WorkSummaryTotal
        '
        Me.label1WorkSummaryTotal.Location = New System.Drawing.Point(0, 0)
        Me.label1WorkSummaryTotal.Name = "label1WorkSummaryTotal"
        Me.label1WorkSummaryTotal.TabIndex = 1
        Me.label1WorkSummaryTotal.Tag = "labelWorkSummaryTotal"
        Me.label1WorkSummaryTotal.Text = "Work Summary Total:"
        Me.label1WorkSummaryTotal.StyleSetName = "FieldUltraLabel"
        CType(Me.label1WorkSummaryTotal, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1WorkSummaryTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WorkSummaryTotal.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WorkSummaryTotal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WorkSummaryTotal.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1WorkSummaryTotal, 0, 6)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1WorkSummaryTotal, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1WorkSummaryTotal, 1)
        Me.label1WorkSummaryTotal.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WorkSummaryTotal.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WorkSummaryTotal.Size = New System.Drawing.Size(150, 23)
        '
        'textWorkSummaryTotal
        '
        Me.textWorkSummaryTotal.Location = New System.Drawing.Point(0, 0)
        Me.textWorkSummaryTotal.Name = "textWorkSummaryTotal"
        Me.textWorkSummaryTotal.Tag = "WorkSummaryTotal"
        Me.textWorkSummaryTotal.TabIndex = 0
        Me.textWorkSummaryTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWorkSummaryTotal.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWorkSummaryTotal.ReadOnly = False
        Me.textWorkSummaryTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWorkSummaryTotal.Enter, AddressOf Me.numericEditor_Enter
        Me.textWorkSummaryTotal.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkSummary, "WorkSummaryTotal", True))
        Me.textWorkSummaryTotal.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWorkSummaryTotal.MaxValue = Decimal.MaxValue
        Me.textWorkSummaryTotal.MinValue = Decimal.MinValue
        Me.textWorkSummaryTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.textWorkSummaryTotal, 1, 6)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textWorkSummaryTotal, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textWorkSummaryTotal, 1)
        Me.textWorkSummaryTotal.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWorkSummaryTotal.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textWorkSummaryTotal.Size = New System.Drawing.Size(89, 22)
        '
        'label1WorkSummaryVarianceTotal
        '
        Me.label1WorkSummaryVarianceTotal.Location = New System.Drawing.Point(0, 0)
        Me.label1WorkSummaryVarianceTotal.Name = "label1WorkSummaryVarianceTotal"
        Me.label1WorkSummaryVarianceTotal.TabIndex = 1
        Me.label1WorkSummaryVarianceTotal.Tag = "labelWorkSummaryVarianceTotal"
        Me.label1WorkSummaryVarianceTotal.Text = "Work Summary Variance Total:"
        Me.label1WorkSummaryVarianceTotal.StyleSetName = "FieldUltraLabel"
        CType(Me.label1WorkSummaryVarianceTotal, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1WorkSummaryVarianceTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WorkSummaryVarianceTotal.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WorkSummaryVarianceTotal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WorkSummaryVarianceTotal.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1WorkSummaryVarianceTotal, 0, 7)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1WorkSummaryVarianceTotal, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1WorkSummaryVarianceTotal, 1)
        Me.label1WorkSummaryVarianceTotal.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WorkSummaryVarianceTotal.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WorkSummaryVarianceTotal.Size = New System.Drawing.Size(208, 23)
        '
        'textWorkSummaryVarianceTotal
        '
        Me.textWorkSummaryVarianceTotal.Location = New System.Drawing.Point(0, 0)
        Me.textWorkSummaryVarianceTotal.Name = "textWorkSummaryVarianceTotal"
        Me.textWorkSummaryVarianceTotal.Tag = "WorkSummaryVarianceTotal"
        Me.textWorkSummaryVarianceTotal.TabIndex = 0
        Me.textWorkSummaryVarianceTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWorkSummaryVarianceTotal.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWorkSummaryVarianceTotal.ReadOnly = False
        Me.textWorkSummaryVarianceTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWorkSummaryVarianceTotal.Enter, AddressOf Me.numericEditor_Enter
        Me.textWorkSummaryVarianceTotal.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWorkSummary, "WorkSummaryVarianceTotal", True))
        Me.textWorkSummaryVarianceTotal.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWorkSummaryVarianceTotal.MaxValue = Decimal.MaxValue
        Me.textWorkSummaryVarianceTotal.MinValue = Decimal.MinValue
        Me.textWorkSummaryVarianceTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaWorkSummary.Controls.Add(Me.textWorkSummaryVarianceTotal, 1, 7)
        Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textWorkSummaryVarianceTotal, 1)
        Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textWorkSummaryVarianceTotal, 1)
        Me.textWorkSummaryVarianceTotal.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWorkSummaryVarianceTotal.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textWorkSummaryVarianceTotal.Size = New System.Drawing.Size(89, 22)
        '
        'Me
        '
        Me.Controls.Add(Me.layoutManagerformaWorkSummary)
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaWorkSummary
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aWorkSummaryFormUserControl"
        Me.Text = "aWorkSummary"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aWorkSummaryFormUserControl_Load
        Me.layoutManagerformaWorkSummary.ResumeLayout(False)
        Me.layoutManagerformaWorkSummary.PerformLayout()
        CType(Me.bindingSourceaWorkSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWorkSummaryCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWorkSummaryQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWorkSummaryQuotedUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWorkSummaryVariance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWorkSummaryTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWorkSummaryVarianceTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaWorkSummaryDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
