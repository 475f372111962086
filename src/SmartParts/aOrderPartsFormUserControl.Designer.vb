Namespace SmartParts
Partial Class aOrderPartsFormUserControl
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aOrderPartsFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaOrderParts = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaOrderParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaOrderParts = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaOrderParts.SuspendLayout()
        Me.layoutManagerformaOrderParts.AutoSize = True
        Me.layoutManagerformaOrderParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaOrderParts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaOrderParts.AutoScroll = False
        Me.layoutManagerformaOrderParts.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaOrderParts.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaOrderParts.ColumnCount = 2
        Me.layoutManagerformaOrderParts.RowCount = 7
        Me.layoutManagerformaOrderParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaOrderParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1PartID = New Infragistics.Win.Misc.UltraLabel
        Me.textPartID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1OrderID = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1OrderPartIsCommitted = New Infragistics.Win.Misc.UltraLabel
        Me.checkOrderPartIsCommitted = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1OrderPartQuantity = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderPartQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1OrderPartReceiveQuantity = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderPartReceiveQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1OrderPartBackOrderQuantity = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderPartBackOrderQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textPartID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOrderPartQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOrderPartReceiveQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOrderPartBackOrderQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaOrderPartsDataSet1 = New ValtatiaGeneric.aOrderPartsDataSet
        CType(Me.dsaOrderPartsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaOrderPartsDataSet1
        '
        Me.dsaOrderPartsDataSet1.DataSetName = "dsaOrderParts"
        Me.dsaOrderPartsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaOrderParts
        '
        Me.bindingSourceaOrderParts.DataSource = Me.dsaOrderPartsDataSet1
        Me.bindingSourceaOrderParts.DataMember = "aOrderParts"
        CType(Me.bindingSourceaOrderParts, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1PartID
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
        Me.layoutManagerformaOrderParts.Controls.Add(Me.label1PartID, 0, 0)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.label1PartID, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.label1PartID, 1)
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
        AddHandler Me.textPartID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textPartID.ReadOnly = False
        Me.textPartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textPartID.Enter, AddressOf Me.numericEditor_Enter
        Me.textPartID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaOrderParts, "PartID"))
        Me.textPartID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textPartID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textPartID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorButtonaPartsPartID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        editorButtonaPartsPartID.Key = "editorButtonaPartsPartID"
        editorButtonaPartsPartID.Tag = "editorButtonaPartsPartID"
        editorButtonaPartsPartID.Text = "..."
        Me.textPartID.ButtonsRight.Add(editorButtonaPartsPartID)
        AddHandler Me.textPartID.EditorButtonClick, AddressOf Me.CallPromptaPartsPartID
        Me.layoutManagerformaOrderParts.Controls.Add(Me.textPartID, 1, 0)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.textPartID, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.textPartID, 1)
        Me.textPartID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPartID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textPartID.Size = New System.Drawing.Size(119, 22)
        '
        'label1OrderID
        '
        Me.label1OrderID.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderID.Name = "label1OrderID"
        Me.label1OrderID.TabIndex = 1
        Me.label1OrderID.Tag = "labelOrderID"
        Me.label1OrderID.Text = "Order ID:"
        Me.label1OrderID.StyleSetName = "FieldUltraLabel"
        Me.label1OrderID.AutoSize = True
        Me.label1OrderID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderParts.Controls.Add(Me.label1OrderID, 0, 1)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.label1OrderID, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.label1OrderID, 1)
        Me.label1OrderID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderID.Size = New System.Drawing.Size(73, 23)
        '
        'textOrderID
        '
        Me.textOrderID.Location = New System.Drawing.Point(0, 0)
        Me.textOrderID.Name = "textOrderID"
        Me.textOrderID.Tag = "OrderID"
        Me.textOrderID.TabIndex = 0
        Me.textOrderID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textOrderID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textOrderID.ReadOnly = False
        Me.textOrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textOrderID.Enter, AddressOf Me.numericEditor_Enter
        Me.textOrderID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaOrderParts, "OrderID"))
        Me.textOrderID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textOrderID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textOrderID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorButtonaOrdersOrderID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        editorButtonaOrdersOrderID.Key = "editorButtonaOrdersOrderID"
        editorButtonaOrdersOrderID.Tag = "editorButtonaOrdersOrderID"
        editorButtonaOrdersOrderID.Text = "..."
        Me.textOrderID.ButtonsRight.Add(editorButtonaOrdersOrderID)
        AddHandler Me.textOrderID.EditorButtonClick, AddressOf Me.CallPromptaOrdersOrderID
        Me.layoutManagerformaOrderParts.Controls.Add(Me.textOrderID, 1, 1)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.textOrderID, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.textOrderID, 1)
        Me.textOrderID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textOrderID.Size = New System.Drawing.Size(119, 22)
        '
        'label1OrderPartIsCommitted
        '
        Me.label1OrderPartIsCommitted.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderPartIsCommitted.Name = "label1OrderPartIsCommitted"
        Me.label1OrderPartIsCommitted.TabIndex = 1
        Me.label1OrderPartIsCommitted.Tag = "labelOrderPartIsCommitted"
        Me.label1OrderPartIsCommitted.Text = "Order Part Is Commited:"
        Me.label1OrderPartIsCommitted.StyleSetName = "FieldUltraLabel"
        Me.label1OrderPartIsCommitted.AutoSize = True
        Me.label1OrderPartIsCommitted.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderPartIsCommitted.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderPartIsCommitted.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderPartIsCommitted.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderParts.Controls.Add(Me.label1OrderPartIsCommitted, 0, 2)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.label1OrderPartIsCommitted, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.label1OrderPartIsCommitted, 1)
        Me.label1OrderPartIsCommitted.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderPartIsCommitted.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderPartIsCommitted.Size = New System.Drawing.Size(167, 23)
        '
        'checkOrderPartIsCommitted
        '
        Me.checkOrderPartIsCommitted.Location = New System.Drawing.Point(0, 0)
        Me.checkOrderPartIsCommitted.Name = "checkOrderPartIsCommitted"
        Me.checkOrderPartIsCommitted.Tag = "OrderPartIsCommitted"
        Me.checkOrderPartIsCommitted.TabIndex = 0
        Me.checkOrderPartIsCommitted.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkOrderPartIsCommitted.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkOrderPartIsCommitted.Enabled = True
        Me.layoutManagerformaOrderParts.Controls.Add(Me.checkOrderPartIsCommitted, 1, 2)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.checkOrderPartIsCommitted, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.checkOrderPartIsCommitted, 1)
        Me.checkOrderPartIsCommitted.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkOrderPartIsCommitted.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkOrderPartIsCommitted.Size = New System.Drawing.Size(13, 13)
        '
        'label1OrderPartQuantity
        '
        Me.label1OrderPartQuantity.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderPartQuantity.Name = "label1OrderPartQuantity"
        Me.label1OrderPartQuantity.TabIndex = 1
        Me.label1OrderPartQuantity.Tag = "labelOrderPartQuantity"
        Me.label1OrderPartQuantity.Text = "Order Part Quantity:"
        Me.label1OrderPartQuantity.StyleSetName = "FieldUltraLabel"
        Me.label1OrderPartQuantity.AutoSize = True
        Me.label1OrderPartQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderPartQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderPartQuantity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderPartQuantity.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderParts.Controls.Add(Me.label1OrderPartQuantity, 0, 3)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.label1OrderPartQuantity, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.label1OrderPartQuantity, 1)
        Me.label1OrderPartQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderPartQuantity.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderPartQuantity.Size = New System.Drawing.Size(141, 23)
        '
        'textOrderPartQuantity
        '
        Me.textOrderPartQuantity.Location = New System.Drawing.Point(0, 0)
        Me.textOrderPartQuantity.Name = "textOrderPartQuantity"
        Me.textOrderPartQuantity.Tag = "OrderPartQuantity"
        Me.textOrderPartQuantity.TabIndex = 0
        Me.textOrderPartQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textOrderPartQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textOrderPartQuantity.ReadOnly = False
        Me.textOrderPartQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textOrderPartQuantity.Enter, AddressOf Me.numericEditor_Enter
        Me.textOrderPartQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaOrderParts, "OrderPartQuantity"))
        Me.textOrderPartQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textOrderPartQuantity.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaOrderParts.Controls.Add(Me.textOrderPartQuantity, 1, 3)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.textOrderPartQuantity, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.textOrderPartQuantity, 1)
        Me.textOrderPartQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderPartQuantity.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textOrderPartQuantity.Size = New System.Drawing.Size(51, 22)
        '
        'label1OrderPartReceiveQuantity
        '
        Me.label1OrderPartReceiveQuantity.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderPartReceiveQuantity.Name = "label1OrderPartReceiveQuantity"
        Me.label1OrderPartReceiveQuantity.TabIndex = 1
        Me.label1OrderPartReceiveQuantity.Tag = "labelOrderPartReceiveQuantity"
        Me.label1OrderPartReceiveQuantity.Text = "Order Part Receive Quantity:"
        Me.label1OrderPartReceiveQuantity.StyleSetName = "FieldUltraLabel"
        Me.label1OrderPartReceiveQuantity.AutoSize = True
        Me.label1OrderPartReceiveQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderPartReceiveQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderPartReceiveQuantity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderPartReceiveQuantity.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderParts.Controls.Add(Me.label1OrderPartReceiveQuantity, 0, 4)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.label1OrderPartReceiveQuantity, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.label1OrderPartReceiveQuantity, 1)
        Me.label1OrderPartReceiveQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderPartReceiveQuantity.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderPartReceiveQuantity.Size = New System.Drawing.Size(193, 23)
        '
        'textOrderPartReceiveQuantity
        '
        Me.textOrderPartReceiveQuantity.Location = New System.Drawing.Point(0, 0)
        Me.textOrderPartReceiveQuantity.Name = "textOrderPartReceiveQuantity"
        Me.textOrderPartReceiveQuantity.Tag = "OrderPartReceiveQuantity"
        Me.textOrderPartReceiveQuantity.TabIndex = 0
        Me.textOrderPartReceiveQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textOrderPartReceiveQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textOrderPartReceiveQuantity.ReadOnly = False
        Me.textOrderPartReceiveQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textOrderPartReceiveQuantity.Enter, AddressOf Me.numericEditor_Enter
        Me.textOrderPartReceiveQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaOrderParts, "OrderPartReceiveQuantity"))
        Me.textOrderPartReceiveQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textOrderPartReceiveQuantity.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaOrderParts.Controls.Add(Me.textOrderPartReceiveQuantity, 1, 4)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.textOrderPartReceiveQuantity, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.textOrderPartReceiveQuantity, 1)
        Me.textOrderPartReceiveQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderPartReceiveQuantity.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textOrderPartReceiveQuantity.Size = New System.Drawing.Size(51, 22)
        '
        'label1OrderPartBackOrderQuantity
        '
        Me.label1OrderPartBackOrderQuantity.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderPartBackOrderQuantity.Name = "label1OrderPartBackOrderQuantity"
        Me.label1OrderPartBackOrderQuantity.TabIndex = 1
        Me.label1OrderPartBackOrderQuantity.Tag = "labelOrderPartBackOrderQuantity"
        Me.label1OrderPartBackOrderQuantity.Text = "Order Part Back Order Quantity:"
        Me.label1OrderPartBackOrderQuantity.StyleSetName = "FieldUltraLabel"
        Me.label1OrderPartBackOrderQuantity.AutoSize = True
        Me.label1OrderPartBackOrderQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderPartBackOrderQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderPartBackOrderQuantity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderPartBackOrderQuantity.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderParts.Controls.Add(Me.label1OrderPartBackOrderQuantity, 0, 5)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.label1OrderPartBackOrderQuantity, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.label1OrderPartBackOrderQuantity, 1)
        Me.label1OrderPartBackOrderQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderPartBackOrderQuantity.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderPartBackOrderQuantity.Size = New System.Drawing.Size(214, 23)
        '
        'textOrderPartBackOrderQuantity
        '
        Me.textOrderPartBackOrderQuantity.Location = New System.Drawing.Point(0, 0)
        Me.textOrderPartBackOrderQuantity.Name = "textOrderPartBackOrderQuantity"
        Me.textOrderPartBackOrderQuantity.Tag = "OrderPartBackOrderQuantity"
        Me.textOrderPartBackOrderQuantity.TabIndex = 0
        Me.textOrderPartBackOrderQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textOrderPartBackOrderQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textOrderPartBackOrderQuantity.ReadOnly = False
        Me.textOrderPartBackOrderQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textOrderPartBackOrderQuantity.Enter, AddressOf Me.numericEditor_Enter
        Me.textOrderPartBackOrderQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaOrderParts, "OrderPartBackOrderQuantity"))
        Me.textOrderPartBackOrderQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textOrderPartBackOrderQuantity.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaOrderParts.Controls.Add(Me.textOrderPartBackOrderQuantity, 1, 5)
        Me.layoutManagerformaOrderParts.SetColumnSpan(Me.textOrderPartBackOrderQuantity, 1)
        Me.layoutManagerformaOrderParts.SetRowSpan(Me.textOrderPartBackOrderQuantity, 1)
        Me.textOrderPartBackOrderQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderPartBackOrderQuantity.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textOrderPartBackOrderQuantity.Size = New System.Drawing.Size(51, 22)
        '
        'aOrderPartsFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaOrderParts)
        Me.Name = "aOrderPartsFormUserControl"
        Me.Text = "aOrderParts"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aOrderPartsFormUserControl_Load
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaOrderParts
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.layoutManagerformaOrderParts.ResumeLayout(False)
        Me.layoutManagerformaOrderParts.PerformLayout()
        CType(Me.bindingSourceaOrderParts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPartID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderPartQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderPartReceiveQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderPartBackOrderQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaOrderPartsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaOrderParts As System.Windows.Forms.BindingSource
    Protected layoutManagerformaOrderParts As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1PartID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPartID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1OrderID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1OrderPartIsCommitted As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkOrderPartIsCommitted As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1OrderPartQuantity As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderPartQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1OrderPartReceiveQuantity As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderPartReceiveQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1OrderPartBackOrderQuantity As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderPartBackOrderQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
End Namespace
