Namespace SmartParts
    Partial Class aVariationMaterialsFormUserControl
        Inherits UserControl

#Region " Windows Form Designer generated code "

        Private WithEvents contextMenu1 As ContextMenu
        Private WithEvents SetNullItem As MenuItem
        Private WithEvents toolTip1 As ToolTip
        Private WithEvents errorProvider1 As ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Private bindingSourceaVariationMaterials As BindingSource
        Protected layoutManagerformaVariationMaterials As TableLayoutPanel
        Protected WithEvents label1VariationMaterialPO As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVariationMaterialPO As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1VariationMaterialDate As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents datePickerVariationMaterialDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Protected WithEvents label1VariationMaterialDD As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVariationMaterialDD As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1VariationMaterialSupplierID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVariationMaterialSupplierID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1VariationMaterialPart As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVariationMaterialPart As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1VariationMaterialHeatNo As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVariationMaterialHeatNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1VariationMaterialHeatCert As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVariationMaterialHeatCert As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1VariationMaterialQuantity As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVariationMaterialQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1VaiationMaterialAmount As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVaiationMaterialAmount As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1VariationMaterialCostEx As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVariationMaterialCostEx As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1VariationMaterialCostInc As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textVariationMaterialCostInc As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        ' NOTE: The following procedure is required by the Windows Form Designer
        ' It can be modified using the Windows Form Designer.  
        ' Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aVariationMaterialsFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu
            Me.SetNullItem = New System.Windows.Forms.MenuItem
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourceaVariationMaterials = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourceaVariationMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaVariationMaterials = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaVariationMaterials.SuspendLayout()
            Me.layoutManagerformaVariationMaterials.AutoSize = True
            Me.layoutManagerformaVariationMaterials.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaVariationMaterials.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaVariationMaterials.AutoScroll = False
            Me.layoutManagerformaVariationMaterials.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaVariationMaterials.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaVariationMaterials.ColumnCount = 2
            Me.layoutManagerformaVariationMaterials.RowCount = 13
            Me.layoutManagerformaVariationMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaVariationMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1VariationMaterialPO = New Infragistics.Win.Misc.UltraLabel
            Me.textVariationMaterialPO = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1VariationMaterialDate = New Infragistics.Win.Misc.UltraLabel
            Me.datePickerVariationMaterialDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
            Me.label1VariationMaterialDD = New Infragistics.Win.Misc.UltraLabel
            Me.textVariationMaterialDD = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1VariationMaterialSupplierID = New Infragistics.Win.Misc.UltraLabel
            Me.textVariationMaterialSupplierID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1VariationMaterialPart = New Infragistics.Win.Misc.UltraLabel
            Me.textVariationMaterialPart = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1VariationMaterialHeatNo = New Infragistics.Win.Misc.UltraLabel
            Me.textVariationMaterialHeatNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1VariationMaterialHeatCert = New Infragistics.Win.Misc.UltraLabel
            Me.textVariationMaterialHeatCert = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1VariationMaterialQuantity = New Infragistics.Win.Misc.UltraLabel
            Me.textVariationMaterialQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1VaiationMaterialAmount = New Infragistics.Win.Misc.UltraLabel
            Me.textVaiationMaterialAmount = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1VariationMaterialCostEx = New Infragistics.Win.Misc.UltraLabel
            Me.textVariationMaterialCostEx = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1VariationMaterialCostInc = New Infragistics.Win.Misc.UltraLabel
            Me.textVariationMaterialCostInc = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
            Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            CType(Me.textVariationMaterialPO, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationMaterialDD, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationMaterialSupplierID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationMaterialPart, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationMaterialHeatNo, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationMaterialHeatCert, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationMaterialQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVaiationMaterialAmount, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationMaterialCostEx, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationMaterialCostInc, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaVariationMaterialsDataSet1 = New ValtatiaGeneric.aVariationMaterialsDataSet
            CType(Me.dsaVariationMaterialsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsaVariationMaterialsDataSet1
            '
            Me.dsaVariationMaterialsDataSet1.DataSetName = "dsaVariationMaterials"
            Me.dsaVariationMaterialsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourceaVariationMaterials
            '
            Me.bindingSourceaVariationMaterials.DataSource = Me.dsaVariationMaterialsDataSet1
            Me.bindingSourceaVariationMaterials.DataMember = "aVariationMaterials"
            CType(Me.bindingSourceaVariationMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.label1VariationMaterialPO.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialPO.Name = "label1VariationMaterialPO"
            Me.label1VariationMaterialPO.TabIndex = 1
            Me.label1VariationMaterialPO.Tag = "labelVariationMaterialPO"
            Me.label1VariationMaterialPO.Text = "Variation Material PO:"
            Me.label1VariationMaterialPO.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialPO.AutoSize = True
            Me.label1VariationMaterialPO.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1VariationMaterialPO.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialPO.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialPO.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialPO, 0, 0)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialPO, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialPO, 1)
            Me.label1VariationMaterialPO.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialPO.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialPO.Size = New System.Drawing.Size(152, 23)
            '
            'textVariationMaterialPO
            '
            Me.textVariationMaterialPO.Location = New System.Drawing.Point(0, 0)
            Me.textVariationMaterialPO.Name = "textVariationMaterialPO"
            Me.textVariationMaterialPO.Tag = "VariationMaterialPO"
            Me.textVariationMaterialPO.TabIndex = 0
            Me.textVariationMaterialPO.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationMaterialPO.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationMaterialPO.ReadOnly = False
            Me.textVariationMaterialPO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaVariationMaterials, "VariationMaterialPO"))
            Me.textVariationMaterialPO.Multiline = True
            Me.textVariationMaterialPO.MaxLength = 250
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVariationMaterialPO, 1, 0)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVariationMaterialPO, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVariationMaterialPO, 1)
            Me.textVariationMaterialPO.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationMaterialPO.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialPO.Size = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialPO.Dock = System.Windows.Forms.DockStyle.Fill
            Me.label1VariationMaterialDate.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialDate.Name = "label1VariationMaterialDate"
            Me.label1VariationMaterialDate.TabIndex = 1
            Me.label1VariationMaterialDate.Tag = "labelVariationMaterialDate"
            Me.label1VariationMaterialDate.Text = "Variation Material Date:"
            Me.label1VariationMaterialDate.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialDate.AutoSize = True
            Me.label1VariationMaterialDate.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationMaterialDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialDate.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialDate.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialDate, 0, 1)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialDate, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialDate, 1)
            Me.label1VariationMaterialDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialDate.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialDate.Size = New System.Drawing.Size(163, 23)
            '
            'datePickerVariationMaterialDate
            '
            Me.datePickerVariationMaterialDate.Location = New System.Drawing.Point(0, 0)
            Me.datePickerVariationMaterialDate.Name = "datePickerVariationMaterialDate"
            Me.datePickerVariationMaterialDate.Tag = "VariationMaterialDate"
            Me.datePickerVariationMaterialDate.TabIndex = 0
            Me.datePickerVariationMaterialDate.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.datePickerVariationMaterialDate.MouseEnter, AddressOf mouseEnter_Text
            Me.datePickerVariationMaterialDate.Enabled = True
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.datePickerVariationMaterialDate, 1, 1)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.datePickerVariationMaterialDate, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.datePickerVariationMaterialDate, 1)
            Me.datePickerVariationMaterialDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.datePickerVariationMaterialDate.MinimumSize = New System.Drawing.Size(100, 22)
            Me.datePickerVariationMaterialDate.Size = New System.Drawing.Size(100, 22)
            Me.label1VariationMaterialDD.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialDD.Name = "label1VariationMaterialDD"
            Me.label1VariationMaterialDD.TabIndex = 1
            Me.label1VariationMaterialDD.Tag = "labelVariationMaterialDD"
            Me.label1VariationMaterialDD.Text = "Variation Material DD:"
            Me.label1VariationMaterialDD.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialDD.AutoSize = True
            Me.label1VariationMaterialDD.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1VariationMaterialDD.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialDD.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialDD.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialDD, 0, 2)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialDD, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialDD, 1)
            Me.label1VariationMaterialDD.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialDD.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialDD.Size = New System.Drawing.Size(153, 23)
            '
            'textVariationMaterialDD
            '
            Me.textVariationMaterialDD.Location = New System.Drawing.Point(0, 0)
            Me.textVariationMaterialDD.Name = "textVariationMaterialDD"
            Me.textVariationMaterialDD.Tag = "VariationMaterialDD"
            Me.textVariationMaterialDD.TabIndex = 0
            Me.textVariationMaterialDD.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationMaterialDD.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationMaterialDD.ReadOnly = False
            Me.textVariationMaterialDD.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaVariationMaterials, "VariationMaterialDD"))
            Me.textVariationMaterialDD.Multiline = True
            Me.textVariationMaterialDD.MaxLength = 250
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVariationMaterialDD, 1, 2)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVariationMaterialDD, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVariationMaterialDD, 1)
            Me.textVariationMaterialDD.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationMaterialDD.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialDD.Size = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialDD.Dock = System.Windows.Forms.DockStyle.Fill
            Me.label1VariationMaterialSupplierID.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialSupplierID.Name = "label1VariationMaterialSupplierID"
            Me.label1VariationMaterialSupplierID.TabIndex = 1
            Me.label1VariationMaterialSupplierID.Tag = "labelVariationMaterialSupplierID"
            Me.label1VariationMaterialSupplierID.Text = "Variation Material Supplier ID:"
            Me.label1VariationMaterialSupplierID.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialSupplierID.AutoSize = True
            Me.label1VariationMaterialSupplierID.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationMaterialSupplierID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialSupplierID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialSupplierID.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialSupplierID, 0, 3)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialSupplierID, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialSupplierID, 1)
            Me.label1VariationMaterialSupplierID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialSupplierID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialSupplierID.Size = New System.Drawing.Size(204, 23)
            '
            'textVariationMaterialSupplierID
            '
            Me.textVariationMaterialSupplierID.Location = New System.Drawing.Point(0, 0)
            Me.textVariationMaterialSupplierID.Name = "textVariationMaterialSupplierID"
            Me.textVariationMaterialSupplierID.Tag = "VariationMaterialSupplierID"
            Me.textVariationMaterialSupplierID.TabIndex = 0
            Me.textVariationMaterialSupplierID.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationMaterialSupplierID.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationMaterialSupplierID.ReadOnly = False
            Me.textVariationMaterialSupplierID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textVariationMaterialSupplierID.Enter, AddressOf numericEditor_Enter
            Me.textVariationMaterialSupplierID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationMaterials, "VariationMaterialSupplierID"))
            Me.textVariationMaterialSupplierID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textVariationMaterialSupplierID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textVariationMaterialSupplierID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textVariationMaterialSupplierID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVariationMaterialSupplierID, 1, 3)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVariationMaterialSupplierID, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVariationMaterialSupplierID, 1)
            Me.textVariationMaterialSupplierID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationMaterialSupplierID.MinimumSize = New System.Drawing.Size(99, 22)
            Me.textVariationMaterialSupplierID.Size = New System.Drawing.Size(99, 22)
            Me.label1VariationMaterialPart.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialPart.Name = "label1VariationMaterialPart"
            Me.label1VariationMaterialPart.TabIndex = 1
            Me.label1VariationMaterialPart.Tag = "labelVariationMaterialPart"
            Me.label1VariationMaterialPart.Text = "Variation Material Part:"
            Me.label1VariationMaterialPart.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialPart.AutoSize = True
            Me.label1VariationMaterialPart.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1VariationMaterialPart.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialPart.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialPart.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialPart, 0, 4)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialPart, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialPart, 1)
            Me.label1VariationMaterialPart.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialPart.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialPart.Size = New System.Drawing.Size(160, 23)
            '
            'textVariationMaterialPart
            '
            Me.textVariationMaterialPart.Location = New System.Drawing.Point(0, 0)
            Me.textVariationMaterialPart.Name = "textVariationMaterialPart"
            Me.textVariationMaterialPart.Tag = "VariationMaterialPart"
            Me.textVariationMaterialPart.TabIndex = 0
            Me.textVariationMaterialPart.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationMaterialPart.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationMaterialPart.ReadOnly = False
            Me.textVariationMaterialPart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaVariationMaterials, "VariationMaterialPart"))
            Me.textVariationMaterialPart.Multiline = True
            Me.textVariationMaterialPart.MaxLength = 250
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVariationMaterialPart, 1, 4)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVariationMaterialPart, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVariationMaterialPart, 1)
            Me.textVariationMaterialPart.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationMaterialPart.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialPart.Size = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialPart.Dock = System.Windows.Forms.DockStyle.Fill
            Me.label1VariationMaterialHeatNo.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialHeatNo.Name = "label1VariationMaterialHeatNo"
            Me.label1VariationMaterialHeatNo.TabIndex = 1
            Me.label1VariationMaterialHeatNo.Tag = "labelVariationMaterialHeatNo"
            Me.label1VariationMaterialHeatNo.Text = "Variation Material Heat No:"
            Me.label1VariationMaterialHeatNo.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialHeatNo.AutoSize = True
            Me.label1VariationMaterialHeatNo.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1VariationMaterialHeatNo.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialHeatNo.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialHeatNo.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialHeatNo, 0, 5)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialHeatNo, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialHeatNo, 1)
            Me.label1VariationMaterialHeatNo.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialHeatNo.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialHeatNo.Size = New System.Drawing.Size(184, 23)
            '
            'textVariationMaterialHeatNo
            '
            Me.textVariationMaterialHeatNo.Location = New System.Drawing.Point(0, 0)
            Me.textVariationMaterialHeatNo.Name = "textVariationMaterialHeatNo"
            Me.textVariationMaterialHeatNo.Tag = "VariationMaterialHeatNo"
            Me.textVariationMaterialHeatNo.TabIndex = 0
            Me.textVariationMaterialHeatNo.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationMaterialHeatNo.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationMaterialHeatNo.ReadOnly = False
            Me.textVariationMaterialHeatNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaVariationMaterials, "VariationMaterialHeatNo"))
            Me.textVariationMaterialHeatNo.Multiline = True
            Me.textVariationMaterialHeatNo.MaxLength = 250
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVariationMaterialHeatNo, 1, 5)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVariationMaterialHeatNo, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVariationMaterialHeatNo, 1)
            Me.textVariationMaterialHeatNo.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationMaterialHeatNo.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialHeatNo.Size = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialHeatNo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.label1VariationMaterialHeatCert.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialHeatCert.Name = "label1VariationMaterialHeatCert"
            Me.label1VariationMaterialHeatCert.TabIndex = 1
            Me.label1VariationMaterialHeatCert.Tag = "labelVariationMaterialHeatCert"
            Me.label1VariationMaterialHeatCert.Text = "Variation Material Heat Cert:"
            Me.label1VariationMaterialHeatCert.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialHeatCert.AutoSize = True
            Me.label1VariationMaterialHeatCert.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1VariationMaterialHeatCert.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialHeatCert.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialHeatCert.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialHeatCert, 0, 6)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialHeatCert, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialHeatCert, 1)
            Me.label1VariationMaterialHeatCert.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialHeatCert.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialHeatCert.Size = New System.Drawing.Size(193, 23)
            '
            'textVariationMaterialHeatCert
            '
            Me.textVariationMaterialHeatCert.Location = New System.Drawing.Point(0, 0)
            Me.textVariationMaterialHeatCert.Name = "textVariationMaterialHeatCert"
            Me.textVariationMaterialHeatCert.Tag = "VariationMaterialHeatCert"
            Me.textVariationMaterialHeatCert.TabIndex = 0
            Me.textVariationMaterialHeatCert.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationMaterialHeatCert.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationMaterialHeatCert.ReadOnly = False
            Me.textVariationMaterialHeatCert.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaVariationMaterials, "VariationMaterialHeatCert"))
            Me.textVariationMaterialHeatCert.Multiline = True
            Me.textVariationMaterialHeatCert.MaxLength = 250
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVariationMaterialHeatCert, 1, 6)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVariationMaterialHeatCert, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVariationMaterialHeatCert, 1)
            Me.textVariationMaterialHeatCert.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationMaterialHeatCert.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialHeatCert.Size = New System.Drawing.Size(576, 66)
            Me.textVariationMaterialHeatCert.Dock = System.Windows.Forms.DockStyle.Fill
            Me.label1VariationMaterialQuantity.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialQuantity.Name = "label1VariationMaterialQuantity"
            Me.label1VariationMaterialQuantity.TabIndex = 1
            Me.label1VariationMaterialQuantity.Tag = "labelVariationMaterialQuantity"
            Me.label1VariationMaterialQuantity.Text = "Variation Material Quantity:"
            Me.label1VariationMaterialQuantity.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialQuantity.AutoSize = True
            Me.label1VariationMaterialQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationMaterialQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialQuantity.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialQuantity.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialQuantity, 0, 7)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialQuantity, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialQuantity, 1)
            Me.label1VariationMaterialQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialQuantity.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialQuantity.Size = New System.Drawing.Size(188, 23)
            '
            'textVariationMaterialQuantity
            '
            Me.textVariationMaterialQuantity.Location = New System.Drawing.Point(0, 0)
            Me.textVariationMaterialQuantity.Name = "textVariationMaterialQuantity"
            Me.textVariationMaterialQuantity.Tag = "VariationMaterialQuantity"
            Me.textVariationMaterialQuantity.TabIndex = 0
            Me.textVariationMaterialQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationMaterialQuantity.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationMaterialQuantity.ReadOnly = False
            Me.textVariationMaterialQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textVariationMaterialQuantity.Enter, AddressOf numericEditor_Enter
            Me.textVariationMaterialQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationMaterials, "VariationMaterialQuantity"))
            Me.textVariationMaterialQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textVariationMaterialQuantity.MaskInput = "{LOC}-nnnnn"
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVariationMaterialQuantity, 1, 7)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVariationMaterialQuantity, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVariationMaterialQuantity, 1)
            Me.textVariationMaterialQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationMaterialQuantity.MinimumSize = New System.Drawing.Size(51, 22)
            Me.textVariationMaterialQuantity.Size = New System.Drawing.Size(51, 22)
            Me.label1VaiationMaterialAmount.Location = New System.Drawing.Point(0, 0)
            Me.label1VaiationMaterialAmount.Name = "label1VaiationMaterialAmount"
            Me.label1VaiationMaterialAmount.TabIndex = 1
            Me.label1VaiationMaterialAmount.Tag = "labelVaiationMaterialAmount"
            Me.label1VaiationMaterialAmount.Text = "VaiationMaterialAmount:"
            Me.label1VaiationMaterialAmount.StyleSetName = "FieldUltraLabel"
            Me.label1VaiationMaterialAmount.AutoSize = True
            Me.label1VaiationMaterialAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1VaiationMaterialAmount.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VaiationMaterialAmount.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VaiationMaterialAmount.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VaiationMaterialAmount, 0, 8)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VaiationMaterialAmount, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VaiationMaterialAmount, 1)
            Me.label1VaiationMaterialAmount.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VaiationMaterialAmount.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VaiationMaterialAmount.Size = New System.Drawing.Size(170, 23)
            '
            'textVaiationMaterialAmount
            '
            Me.textVaiationMaterialAmount.Location = New System.Drawing.Point(0, 0)
            Me.textVaiationMaterialAmount.Name = "textVaiationMaterialAmount"
            Me.textVaiationMaterialAmount.Tag = "VaiationMaterialAmount"
            Me.textVaiationMaterialAmount.TabIndex = 0
            Me.textVaiationMaterialAmount.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVaiationMaterialAmount.MouseEnter, AddressOf mouseEnter_Text
            Me.textVaiationMaterialAmount.ReadOnly = False
            Me.textVaiationMaterialAmount.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textVaiationMaterialAmount.Enter, AddressOf numericEditor_Enter
            Me.textVaiationMaterialAmount.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationMaterials, "VaiationMaterialAmount"))
            Me.textVaiationMaterialAmount.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textVaiationMaterialAmount.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textVaiationMaterialAmount.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textVaiationMaterialAmount.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVaiationMaterialAmount, 1, 8)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVaiationMaterialAmount, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVaiationMaterialAmount, 1)
            Me.textVaiationMaterialAmount.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVaiationMaterialAmount.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textVaiationMaterialAmount.Size = New System.Drawing.Size(89, 22)
            Me.label1VariationMaterialCostEx.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialCostEx.Name = "label1VariationMaterialCostEx"
            Me.label1VariationMaterialCostEx.TabIndex = 1
            Me.label1VariationMaterialCostEx.Tag = "labelVariationMaterialCostEx"
            Me.label1VariationMaterialCostEx.Text = "Variation Material Cost Ex:"
            Me.label1VariationMaterialCostEx.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialCostEx.AutoSize = True
            Me.label1VariationMaterialCostEx.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationMaterialCostEx.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialCostEx.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialCostEx.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialCostEx, 0, 9)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialCostEx, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialCostEx, 1)
            Me.label1VariationMaterialCostEx.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialCostEx.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialCostEx.Size = New System.Drawing.Size(180, 23)
            '
            'textVariationMaterialCostEx
            '
            Me.textVariationMaterialCostEx.Location = New System.Drawing.Point(0, 0)
            Me.textVariationMaterialCostEx.Name = "textVariationMaterialCostEx"
            Me.textVariationMaterialCostEx.Tag = "VariationMaterialCostEx"
            Me.textVariationMaterialCostEx.TabIndex = 0
            Me.textVariationMaterialCostEx.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationMaterialCostEx.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationMaterialCostEx.ReadOnly = False
            Me.textVariationMaterialCostEx.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textVariationMaterialCostEx.Enter, AddressOf numericEditor_Enter
            Me.textVariationMaterialCostEx.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationMaterials, "VariationMaterialCostEx"))
            Me.textVariationMaterialCostEx.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textVariationMaterialCostEx.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textVariationMaterialCostEx.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textVariationMaterialCostEx.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVariationMaterialCostEx, 1, 9)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVariationMaterialCostEx, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVariationMaterialCostEx, 1)
            Me.textVariationMaterialCostEx.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationMaterialCostEx.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textVariationMaterialCostEx.Size = New System.Drawing.Size(89, 22)
            Me.label1VariationMaterialCostInc.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationMaterialCostInc.Name = "label1VariationMaterialCostInc"
            Me.label1VariationMaterialCostInc.TabIndex = 1
            Me.label1VariationMaterialCostInc.Tag = "labelVariationMaterialCostInc"
            Me.label1VariationMaterialCostInc.Text = "Variation Material Cost Inc:"
            Me.label1VariationMaterialCostInc.StyleSetName = "FieldUltraLabel"
            Me.label1VariationMaterialCostInc.AutoSize = True
            Me.label1VariationMaterialCostInc.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationMaterialCostInc.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationMaterialCostInc.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1VariationMaterialCostInc.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1VariationMaterialCostInc, 0, 10)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1VariationMaterialCostInc, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1VariationMaterialCostInc, 1)
            Me.label1VariationMaterialCostInc.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationMaterialCostInc.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationMaterialCostInc.Size = New System.Drawing.Size(185, 23)
            '
            'textVariationMaterialCostInc
            '
            Me.textVariationMaterialCostInc.Location = New System.Drawing.Point(0, 0)
            Me.textVariationMaterialCostInc.Name = "textVariationMaterialCostInc"
            Me.textVariationMaterialCostInc.Tag = "VariationMaterialCostInc"
            Me.textVariationMaterialCostInc.TabIndex = 0
            Me.textVariationMaterialCostInc.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationMaterialCostInc.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationMaterialCostInc.ReadOnly = False
            Me.textVariationMaterialCostInc.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textVariationMaterialCostInc.Enter, AddressOf numericEditor_Enter
            Me.textVariationMaterialCostInc.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationMaterials, "VariationMaterialCostInc"))
            Me.textVariationMaterialCostInc.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textVariationMaterialCostInc.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textVariationMaterialCostInc.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textVariationMaterialCostInc.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textVariationMaterialCostInc, 1, 10)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textVariationMaterialCostInc, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textVariationMaterialCostInc, 1)
            Me.textVariationMaterialCostInc.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationMaterialCostInc.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textVariationMaterialCostInc.Size = New System.Drawing.Size(89, 22)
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
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1JobID, 0, 11)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1JobID, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1JobID, 1)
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
            AddHandler Me.textJobID.MouseEnter, AddressOf mouseEnter_Text
            Me.textJobID.ReadOnly = False
            Me.textJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobID.Enter, AddressOf numericEditor_Enter
            Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariationMaterials, "JobID"))
            Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton
            editorButton1.Key = "editorButtonaJobsJobID"
            editorButton1.Tag = "editorButtonaJobsJobID"
            editorButton1.Text = "..."
            Me.textJobID.ButtonsRight.Add(editorButton1)
            AddHandler Me.textJobID.EditorButtonClick, AddressOf CallPromptaJobsJobID
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textJobID, 1, 11)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textJobID, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textJobID, 1)
            Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textJobID.Size = New System.Drawing.Size(119, 22)
            Me.Controls.Add(Me.layoutManagerformaVariationMaterials)
            '
            'SetNullItem
            '
            Me.SetNullItem.Index = 0
            Me.SetNullItem.Text = "Set Null"
            AddHandler Me.SetNullItem.Click, AddressOf SetNullItem_Click
            '
            'contextMenu1
            '
            AddHandler Me.contextMenu1.Popup, AddressOf contextMenu1_Popup
            Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
            '
            'errorProvider1
            '
            Me.errorProvider1.DataSource = Me.bindingSourceaVariationMaterials
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'aVariationMaterialsFormUserControl
            '
            Me.Name = "aVariationMaterialsFormUserControl"
            Me.Text = "aVariationMaterials"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf aVariationMaterialsFormUserControl_Load
            Me.layoutManagerformaVariationMaterials.ResumeLayout(False)
            Me.layoutManagerformaVariationMaterials.PerformLayout()
            CType(Me.bindingSourceaVariationMaterials, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationMaterialPO, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationMaterialDD, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationMaterialSupplierID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationMaterialPart, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationMaterialHeatNo, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationMaterialHeatCert, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationMaterialQuantity, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVaiationMaterialAmount, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationMaterialCostEx, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationMaterialCostInc, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaVariationMaterialsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub


#End Region

    End Class
End Namespace
