Namespace SmartParts

    Partial Public Class aInventoryFormUserControl
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "
        Private WithEvents contextMenu1 As ContextMenu
        Private WithEvents SetNullItem As MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Private bindingSourceaInventory As BindingSource
        Protected layoutManagerformaInventory As TableLayoutPanel
        Protected WithEvents label1PartID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textPartID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1InventoryQuantityOnHand As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textInventoryQuantityOnHand As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1InventoryOnOrder As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textInventoryOnOrder As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1InventoryAssigned As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkInventoryAssigned As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1InventoryMinimumLevel As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textInventoryMinimumLevel As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1InventoryMaximumLevel As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textInventoryMaximumLevel As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1LocationID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textLocationID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1InventoryHeatNo As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textInventoryHeatNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1InventoryHeatCert As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textInventoryHeatCert As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1InventoryBatchNo As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textInventoryBatchNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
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
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aInventoryFormUserControl))
            Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
            Dim editorButton2 As Infragistics.Win.UltraWinEditors.EditorButton
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
            Me.SetNullItem = New System.Windows.Forms.MenuItem()
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourceaInventory = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourceaInventory, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaInventory = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaInventory.SuspendLayout()
            '
            'layoutManagerformaInventory
            '
            Me.layoutManagerformaInventory.AutoSize = true
            Me.layoutManagerformaInventory.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaInventory.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaInventory.AutoScroll = false
            Me.layoutManagerformaInventory.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaInventory.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaInventory.ColumnCount = 2
            Me.layoutManagerformaInventory.RowCount = 10
            Me.layoutManagerformaInventory.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaInventory.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1PartID = New Infragistics.Win.Misc.UltraLabel()
            Me.textPartID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1InventoryQuantityOnHand = New Infragistics.Win.Misc.UltraLabel()
            Me.textInventoryQuantityOnHand = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1InventoryOnOrder = New Infragistics.Win.Misc.UltraLabel()
            Me.textInventoryOnOrder = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1InventoryAssigned = New Infragistics.Win.Misc.UltraLabel()
            Me.checkInventoryAssigned = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
            Me.label1InventoryMinimumLevel = New Infragistics.Win.Misc.UltraLabel()
            Me.textInventoryMinimumLevel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1InventoryMaximumLevel = New Infragistics.Win.Misc.UltraLabel()
            Me.textInventoryMaximumLevel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1LocationID = New Infragistics.Win.Misc.UltraLabel()
            Me.textLocationID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1InventoryHeatNo = New Infragistics.Win.Misc.UltraLabel()
            Me.textInventoryHeatNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1InventoryHeatCert = New Infragistics.Win.Misc.UltraLabel()
            Me.textInventoryHeatCert = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1InventoryBatchNo = New Infragistics.Win.Misc.UltraLabel()
            Me.textInventoryBatchNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            CType(Me.textPartID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textInventoryQuantityOnHand, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textInventoryOnOrder, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textInventoryMinimumLevel, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textInventoryMaximumLevel, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textLocationID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textInventoryHeatNo, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textInventoryHeatCert, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textInventoryBatchNo, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaInventoryDataSet1 = New ValtatiaGeneric.aInventoryDataSet()
            CType(Me.dsaInventoryDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsaInventoryDataSet1
            '
            Me.dsaInventoryDataSet1.DataSetName = "dsaInventory"
            Me.dsaInventoryDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourceaInventory
            '
            Me.bindingSourceaInventory.DataSource = Me.dsaInventoryDataSet1
            Me.bindingSourceaInventory.DataMember = "aInventory"
            CType(Me.bindingSourceaInventory, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'label1PartID
            '
            Me.label1PartID.Location = New System.Drawing.Point(0, 0)
            Me.label1PartID.Name = "label1PartID"
            Me.label1PartID.TabIndex = 1
            Me.label1PartID.Tag = "labelPartID"
            Me.label1PartID.Text = "Part ID:"
            Me.label1PartID.StyleSetName = "FieldUltraLabel"
            Me.label1PartID.AutoSize = true
            Me.label1PartID.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1PartID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1PartID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1PartID.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1PartID, 0, 0)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1PartID, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1PartID, 1)
            Me.label1PartID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1PartID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1PartID.Size = New System.Drawing.Size(64, 23)
            '
            'textPartID
            '
            Me.textPartID.Location = New System.Drawing.Point(0, 0)
            Me.textPartID.Name = "textPartID"
            Me.textPartID.Tag = "PartID"
            Me.textPartID.TabIndex = 0
            Me.textPartID.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textPartID.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.textPartID.ReadOnly = false
            Me.textPartID.PromptChar = Global.Microsoft.VisualBasic.ChrW( 32)
            AddHandler Me.textPartID.Enter,  AddressOf Me.numericEditor_Enter
            Me.textPartID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaInventory, "PartID"))
            Me.textPartID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textPartID.MaxValue = New Decimal( New Integer() {-1, -1, -1, 0})
            Me.textPartID.MinValue = New Decimal( New Integer() {-1, -1, -1, -2147483648})
            Me.textPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton()
            editorButton1.Key = "editorButtonaPartsPartID"
            editorButton1.Tag = "editorButtonaPartsPartID"
            editorButton1.Text = "..."
            Me.textPartID.ButtonsRight.Add(editorButton1)
            AddHandler Me.textPartID.EditorButtonClick,  AddressOf Me.CallPromptaPartsPartID
            Me.layoutManagerformaInventory.Controls.Add(Me.textPartID, 1, 0)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textPartID, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textPartID, 1)
            Me.textPartID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textPartID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textPartID.Size = New System.Drawing.Size(119, 22)
            '
            'label1InventoryQuantityOnHand
            '
            Me.label1InventoryQuantityOnHand.Location = New System.Drawing.Point(0, 0)
            Me.label1InventoryQuantityOnHand.Name = "label1InventoryQuantityOnHand"
            Me.label1InventoryQuantityOnHand.TabIndex = 1
            Me.label1InventoryQuantityOnHand.Tag = "labelInventoryQuantityOnHand"
            Me.label1InventoryQuantityOnHand.Text = "Inventory Quantity On Hand:"
            Me.label1InventoryQuantityOnHand.StyleSetName = "FieldUltraLabel"
            Me.label1InventoryQuantityOnHand.AutoSize = true
            Me.label1InventoryQuantityOnHand.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1InventoryQuantityOnHand.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1InventoryQuantityOnHand.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1InventoryQuantityOnHand.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1InventoryQuantityOnHand, 0, 1)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1InventoryQuantityOnHand, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1InventoryQuantityOnHand, 1)
            Me.label1InventoryQuantityOnHand.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1InventoryQuantityOnHand.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1InventoryQuantityOnHand.Size = New System.Drawing.Size(195, 23)
            '
            'textInventoryQuantityOnHand
            '
            Me.textInventoryQuantityOnHand.Location = New System.Drawing.Point(0, 0)
            Me.textInventoryQuantityOnHand.Name = "textInventoryQuantityOnHand"
            Me.textInventoryQuantityOnHand.Tag = "InventoryQuantityOnHand"
            Me.textInventoryQuantityOnHand.TabIndex = 0
            Me.textInventoryQuantityOnHand.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textInventoryQuantityOnHand.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.textInventoryQuantityOnHand.ReadOnly = false
            Me.textInventoryQuantityOnHand.PromptChar = ChrW(32)
            AddHandler Me.textInventoryQuantityOnHand.Enter,  AddressOf Me.numericEditor_Enter
            Me.textInventoryQuantityOnHand.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaInventory, "InventoryQuantityOnHand"))
            Me.textInventoryQuantityOnHand.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textInventoryQuantityOnHand.MaxValue = New Decimal( New Integer() {-1, -1, -1, 0})
            Me.textInventoryQuantityOnHand.MinValue = New Decimal( New Integer() {-1, -1, -1, -2147483648})
            Me.textInventoryQuantityOnHand.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaInventory.Controls.Add(Me.textInventoryQuantityOnHand, 1, 1)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textInventoryQuantityOnHand, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textInventoryQuantityOnHand, 1)
            Me.textInventoryQuantityOnHand.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textInventoryQuantityOnHand.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textInventoryQuantityOnHand.Size = New System.Drawing.Size(89, 22)
            '
            'label1InventoryOnOrder
            '
            Me.label1InventoryOnOrder.Location = New System.Drawing.Point(0, 0)
            Me.label1InventoryOnOrder.Name = "label1InventoryOnOrder"
            Me.label1InventoryOnOrder.TabIndex = 1
            Me.label1InventoryOnOrder.Tag = "labelInventoryOnOrder"
            Me.label1InventoryOnOrder.Text = "Inventory On Order:"
            Me.label1InventoryOnOrder.StyleSetName = "FieldUltraLabel"
            Me.label1InventoryOnOrder.AutoSize = true
            Me.label1InventoryOnOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1InventoryOnOrder.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1InventoryOnOrder.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1InventoryOnOrder.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1InventoryOnOrder, 0, 2)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1InventoryOnOrder, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1InventoryOnOrder, 1)
            Me.label1InventoryOnOrder.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1InventoryOnOrder.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1InventoryOnOrder.Size = New System.Drawing.Size(141, 23)
            '
            'textInventoryOnOrder
            '
            Me.textInventoryOnOrder.Location = New System.Drawing.Point(0, 0)
            Me.textInventoryOnOrder.Name = "textInventoryOnOrder"
            Me.textInventoryOnOrder.Tag = "InventoryOnOrder"
            Me.textInventoryOnOrder.TabIndex = 0
            Me.textInventoryOnOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textInventoryOnOrder.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.textInventoryOnOrder.ReadOnly = false
            Me.textInventoryOnOrder.PromptChar = ChrW(32)
            AddHandler Me.textInventoryOnOrder.Enter,  AddressOf Me.numericEditor_Enter
            Me.textInventoryOnOrder.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaInventory, "InventoryOnOrder"))
            Me.textInventoryOnOrder.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textInventoryOnOrder.MaxValue = New Decimal( New Integer() {-1, -1, -1, 0})
            Me.textInventoryOnOrder.MinValue = New Decimal( New Integer() {-1, -1, -1, -2147483648})
            Me.textInventoryOnOrder.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaInventory.Controls.Add(Me.textInventoryOnOrder, 1, 2)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textInventoryOnOrder, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textInventoryOnOrder, 1)
            Me.textInventoryOnOrder.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textInventoryOnOrder.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textInventoryOnOrder.Size = New System.Drawing.Size(89, 22)
            '
            'label1InventoryAssigned
            '
            Me.label1InventoryAssigned.Location = New System.Drawing.Point(0, 0)
            Me.label1InventoryAssigned.Name = "label1InventoryAssigned"
            Me.label1InventoryAssigned.TabIndex = 1
            Me.label1InventoryAssigned.Tag = "labelInventoryAssigned"
            Me.label1InventoryAssigned.Text = "Inventory Assigned:"
            Me.label1InventoryAssigned.StyleSetName = "FieldUltraLabel"
            Me.label1InventoryAssigned.AutoSize = true
            Me.label1InventoryAssigned.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1InventoryAssigned.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1InventoryAssigned.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1InventoryAssigned.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1InventoryAssigned, 0, 3)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1InventoryAssigned, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1InventoryAssigned, 1)
            Me.label1InventoryAssigned.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1InventoryAssigned.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1InventoryAssigned.Size = New System.Drawing.Size(140, 23)
            '
            'checkInventoryAssigned
            '
            Me.checkInventoryAssigned.Location = New System.Drawing.Point(0, 0)
            Me.checkInventoryAssigned.Name = "checkInventoryAssigned"
            Me.checkInventoryAssigned.Tag = "InventoryAssigned"
            Me.checkInventoryAssigned.TabIndex = 0
            Me.checkInventoryAssigned.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.checkInventoryAssigned.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.checkInventoryAssigned.Enabled = true
            Me.layoutManagerformaInventory.Controls.Add(Me.checkInventoryAssigned, 1, 3)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.checkInventoryAssigned, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.checkInventoryAssigned, 1)
            Me.checkInventoryAssigned.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkInventoryAssigned.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkInventoryAssigned.Size = New System.Drawing.Size(13, 13)
            '
            'label1InventoryMinimumLevel
            '
            Me.label1InventoryMinimumLevel.Location = New System.Drawing.Point(0, 0)
            Me.label1InventoryMinimumLevel.Name = "label1InventoryMinimumLevel"
            Me.label1InventoryMinimumLevel.TabIndex = 1
            Me.label1InventoryMinimumLevel.Tag = "labelInventoryMinimumLevel"
            Me.label1InventoryMinimumLevel.Text = "Inventory Minimum Level:"
            Me.label1InventoryMinimumLevel.StyleSetName = "FieldUltraLabel"
            Me.label1InventoryMinimumLevel.AutoSize = true
            Me.label1InventoryMinimumLevel.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1InventoryMinimumLevel.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1InventoryMinimumLevel.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1InventoryMinimumLevel.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1InventoryMinimumLevel, 0, 4)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1InventoryMinimumLevel, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1InventoryMinimumLevel, 1)
            Me.label1InventoryMinimumLevel.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1InventoryMinimumLevel.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1InventoryMinimumLevel.Size = New System.Drawing.Size(178, 23)
            '
            'textInventoryMinimumLevel
            '
            Me.textInventoryMinimumLevel.Location = New System.Drawing.Point(0, 0)
            Me.textInventoryMinimumLevel.Name = "textInventoryMinimumLevel"
            Me.textInventoryMinimumLevel.Tag = "InventoryMinimumLevel"
            Me.textInventoryMinimumLevel.TabIndex = 0
            Me.textInventoryMinimumLevel.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textInventoryMinimumLevel.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.textInventoryMinimumLevel.ReadOnly = false
            Me.textInventoryMinimumLevel.PromptChar = ChrW(32)
            AddHandler Me.textInventoryMinimumLevel.Enter,  AddressOf Me.numericEditor_Enter
            Me.textInventoryMinimumLevel.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaInventory, "InventoryMinimumLevel"))
            Me.textInventoryMinimumLevel.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textInventoryMinimumLevel.MaxValue = New Decimal( New Integer() {-1, -1, -1, 0})
            Me.textInventoryMinimumLevel.MinValue = New Decimal( New Integer() {-1, -1, -1, -2147483648})
            Me.textInventoryMinimumLevel.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaInventory.Controls.Add(Me.textInventoryMinimumLevel, 1, 4)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textInventoryMinimumLevel, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textInventoryMinimumLevel, 1)
            Me.textInventoryMinimumLevel.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textInventoryMinimumLevel.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textInventoryMinimumLevel.Size = New System.Drawing.Size(89, 22)
            '
            'label1InventoryMaximumLevel
            '
            Me.label1InventoryMaximumLevel.Location = New System.Drawing.Point(0, 0)
            Me.label1InventoryMaximumLevel.Name = "label1InventoryMaximumLevel"
            Me.label1InventoryMaximumLevel.TabIndex = 1
            Me.label1InventoryMaximumLevel.Tag = "labelInventoryMaximumLevel"
            Me.label1InventoryMaximumLevel.Text = "Inventory Maximum Level:"
            Me.label1InventoryMaximumLevel.StyleSetName = "FieldUltraLabel"
            Me.label1InventoryMaximumLevel.AutoSize = true
            Me.label1InventoryMaximumLevel.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1InventoryMaximumLevel.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1InventoryMaximumLevel.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1InventoryMaximumLevel.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1InventoryMaximumLevel, 0, 5)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1InventoryMaximumLevel, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1InventoryMaximumLevel, 1)
            Me.label1InventoryMaximumLevel.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1InventoryMaximumLevel.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1InventoryMaximumLevel.Size = New System.Drawing.Size(182, 23)
            '
            'textInventoryMaximumLevel
            '
            Me.textInventoryMaximumLevel.Location = New System.Drawing.Point(0, 0)
            Me.textInventoryMaximumLevel.Name = "textInventoryMaximumLevel"
            Me.textInventoryMaximumLevel.Tag = "InventoryMaximumLevel"
            Me.textInventoryMaximumLevel.TabIndex = 0
            Me.textInventoryMaximumLevel.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textInventoryMaximumLevel.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.textInventoryMaximumLevel.ReadOnly = false
            Me.textInventoryMaximumLevel.PromptChar = ChrW(32)
            AddHandler Me.textInventoryMaximumLevel.Enter,  AddressOf Me.numericEditor_Enter
            Me.textInventoryMaximumLevel.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaInventory, "InventoryMaximumLevel"))
            Me.textInventoryMaximumLevel.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textInventoryMaximumLevel.MaxValue = New Decimal( New Integer() {-1, -1, -1, 0})
            Me.textInventoryMaximumLevel.MinValue = New Decimal( New Integer() {-1, -1, -1, -2147483648})
            Me.textInventoryMaximumLevel.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaInventory.Controls.Add(Me.textInventoryMaximumLevel, 1, 5)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textInventoryMaximumLevel, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textInventoryMaximumLevel, 1)
            Me.textInventoryMaximumLevel.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textInventoryMaximumLevel.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textInventoryMaximumLevel.Size = New System.Drawing.Size(89, 22)
            '
            'label1LocationID
            '
            Me.label1LocationID.Location = New System.Drawing.Point(0, 0)
            Me.label1LocationID.Name = "label1LocationID"
            Me.label1LocationID.TabIndex = 1
            Me.label1LocationID.Tag = "labelLocationID"
            Me.label1LocationID.Text = "Location ID:"
            Me.label1LocationID.StyleSetName = "FieldUltraLabel"
            Me.label1LocationID.AutoSize = true
            Me.label1LocationID.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1LocationID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1LocationID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1LocationID.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1LocationID, 0, 6)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1LocationID, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1LocationID, 1)
            Me.label1LocationID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1LocationID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1LocationID.Size = New System.Drawing.Size(91, 23)
            '
            'textLocationID
            '
            Me.textLocationID.Location = New System.Drawing.Point(0, 0)
            Me.textLocationID.Name = "textLocationID"
            Me.textLocationID.Tag = "LocationID"
            Me.textLocationID.TabIndex = 0
            Me.textLocationID.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textLocationID.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.textLocationID.ReadOnly = false
            Me.textLocationID.PromptChar = Global.Microsoft.VisualBasic.ChrW( 32)
            AddHandler Me.textLocationID.Enter,  AddressOf Me.numericEditor_Enter
            Me.textLocationID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaInventory, "LocationID"))
            Me.textLocationID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textLocationID.MaxValue = New Decimal( New Integer() {-1, -1, -1, 0})
            Me.textLocationID.MinValue = New Decimal( New Integer() {-1, -1, -1, -2147483648})
            Me.textLocationID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton()
            editorButton2.Key = "editorButtonaLocationsLocationID"
            editorButton2.Tag = "editorButtonaLocationsLocationID"
            editorButton2.Text = "..."
            Me.textLocationID.ButtonsRight.Add(editorButton2)
            AddHandler Me.textLocationID.EditorButtonClick,  AddressOf Me.CallPromptaLocationsLocationID
            Me.layoutManagerformaInventory.Controls.Add(Me.textLocationID, 1, 6)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textLocationID, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textLocationID, 1)
            Me.textLocationID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textLocationID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textLocationID.Size = New System.Drawing.Size(119, 22)
            '
            'label1InventoryHeatNo
            '
            Me.label1InventoryHeatNo.Location = New System.Drawing.Point(0, 0)
            Me.label1InventoryHeatNo.Name = "label1InventoryHeatNo"
            Me.label1InventoryHeatNo.TabIndex = 1
            Me.label1InventoryHeatNo.Tag = "labelInventoryHeatNo"
            Me.label1InventoryHeatNo.Text = "Inventory Heat No:"
            Me.label1InventoryHeatNo.StyleSetName = "FieldUltraLabel"
            Me.label1InventoryHeatNo.AutoSize = true
            Me.label1InventoryHeatNo.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1InventoryHeatNo.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1InventoryHeatNo.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1InventoryHeatNo.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1InventoryHeatNo, 0, 7)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1InventoryHeatNo, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1InventoryHeatNo, 1)
            Me.label1InventoryHeatNo.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1InventoryHeatNo.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1InventoryHeatNo.Size = New System.Drawing.Size(134, 23)
            '
            'textInventoryHeatNo
            '
            Me.textInventoryHeatNo.Location = New System.Drawing.Point(0, 0)
            Me.textInventoryHeatNo.Name = "textInventoryHeatNo"
            Me.textInventoryHeatNo.Tag = "InventoryHeatNo"
            Me.textInventoryHeatNo.TabIndex = 0
            Me.textInventoryHeatNo.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textInventoryHeatNo.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.textInventoryHeatNo.ReadOnly = false
            Me.textInventoryHeatNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaInventory, "InventoryHeatNo"))
            Me.textInventoryHeatNo.Multiline = true
            Me.textInventoryHeatNo.MaxLength = 250
            Me.layoutManagerformaInventory.Controls.Add(Me.textInventoryHeatNo, 1, 7)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textInventoryHeatNo, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textInventoryHeatNo, 1)
            Me.textInventoryHeatNo.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textInventoryHeatNo.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textInventoryHeatNo.Size = New System.Drawing.Size(576, 66)
            Me.textInventoryHeatNo.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1InventoryHeatCert
            '
            Me.label1InventoryHeatCert.Location = New System.Drawing.Point(0, 0)
            Me.label1InventoryHeatCert.Name = "label1InventoryHeatCert"
            Me.label1InventoryHeatCert.TabIndex = 1
            Me.label1InventoryHeatCert.Tag = "labelInventoryHeatCert"
            Me.label1InventoryHeatCert.Text = "Inventory Heat Cert:"
            Me.label1InventoryHeatCert.StyleSetName = "FieldUltraLabel"
            Me.label1InventoryHeatCert.AutoSize = true
            Me.label1InventoryHeatCert.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1InventoryHeatCert.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1InventoryHeatCert.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1InventoryHeatCert.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1InventoryHeatCert, 0, 8)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1InventoryHeatCert, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1InventoryHeatCert, 1)
            Me.label1InventoryHeatCert.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1InventoryHeatCert.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1InventoryHeatCert.Size = New System.Drawing.Size(143, 23)
            '
            'textInventoryHeatCert
            '
            Me.textInventoryHeatCert.Location = New System.Drawing.Point(0, 0)
            Me.textInventoryHeatCert.Name = "textInventoryHeatCert"
            Me.textInventoryHeatCert.Tag = "InventoryHeatCert"
            Me.textInventoryHeatCert.TabIndex = 0
            Me.textInventoryHeatCert.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textInventoryHeatCert.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.textInventoryHeatCert.ReadOnly = false
            Me.textInventoryHeatCert.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaInventory, "InventoryHeatCert"))
            Me.textInventoryHeatCert.Multiline = true
            Me.textInventoryHeatCert.MaxLength = 250
            Me.layoutManagerformaInventory.Controls.Add(Me.textInventoryHeatCert, 1, 8)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textInventoryHeatCert, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textInventoryHeatCert, 1)
            Me.textInventoryHeatCert.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textInventoryHeatCert.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textInventoryHeatCert.Size = New System.Drawing.Size(576, 66)
            Me.textInventoryHeatCert.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1InventoryBatchNo
            '
            Me.label1InventoryBatchNo.Location = New System.Drawing.Point(0, 0)
            Me.label1InventoryBatchNo.Name = "label1InventoryBatchNo"
            Me.label1InventoryBatchNo.TabIndex = 1
            Me.label1InventoryBatchNo.Tag = "labelInventoryBatchNo"
            Me.label1InventoryBatchNo.Text = "Inventory Batch No:"
            Me.label1InventoryBatchNo.StyleSetName = "FieldUltraLabel"
            Me.label1InventoryBatchNo.AutoSize = true
            Me.label1InventoryBatchNo.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1InventoryBatchNo.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1InventoryBatchNo.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1InventoryBatchNo.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaInventory.Controls.Add(Me.label1InventoryBatchNo, 0, 9)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1InventoryBatchNo, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1InventoryBatchNo, 1)
            Me.label1InventoryBatchNo.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1InventoryBatchNo.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1InventoryBatchNo.Size = New System.Drawing.Size(140, 23)
            '
            'textInventoryBatchNo
            '
            Me.textInventoryBatchNo.Location = New System.Drawing.Point(0, 0)
            Me.textInventoryBatchNo.Name = "textInventoryBatchNo"
            Me.textInventoryBatchNo.Tag = "InventoryBatchNo"
            Me.textInventoryBatchNo.TabIndex = 0
            Me.textInventoryBatchNo.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textInventoryBatchNo.MouseEnter,  AddressOf Me.mouseEnter_Text
            Me.textInventoryBatchNo.ReadOnly = false
            Me.textInventoryBatchNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaInventory, "InventoryBatchNo"))
            Me.textInventoryBatchNo.Multiline = true
            Me.textInventoryBatchNo.MaxLength = 250
            Me.layoutManagerformaInventory.Controls.Add(Me.textInventoryBatchNo, 1, 9)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textInventoryBatchNo, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textInventoryBatchNo, 1)
            Me.textInventoryBatchNo.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textInventoryBatchNo.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textInventoryBatchNo.Size = New System.Drawing.Size(576, 66)
            Me.textInventoryBatchNo.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'aInventoryFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformaInventory)
            '
            'SetNullItem
            '
            Me.SetNullItem.Index = 0
            Me.SetNullItem.Text = "Set Null"
            AddHandler Me.SetNullItem.Click,  AddressOf Me.SetNullItem_Click
            '
            'contextMenu1
            '
            AddHandler Me.contextMenu1.Popup,  AddressOf Me.contextMenu1_Popup
            Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
            '
            'errorProvider1
            '
            Me.errorProvider1.DataSource = Me.bindingSourceaInventory
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'aInventoryFormUserControl
            '
            Me.Name = "aInventoryFormUserControl"
            Me.Text = "aInventory"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load,  AddressOf Me.aInventoryFormUserControl_Load
            Me.layoutManagerformaInventory.ResumeLayout(false)
            Me.layoutManagerformaInventory.PerformLayout
            CType(Me.bindingSourceaInventory, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textPartID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textInventoryQuantityOnHand, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textInventoryOnOrder, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textInventoryMinimumLevel, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textInventoryMaximumLevel, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textLocationID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textInventoryHeatNo, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textInventoryHeatCert, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textInventoryBatchNo, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaInventoryDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(false)
            Me.PerformLayout

        End Sub
#End Region

    End Class
End Namespace
