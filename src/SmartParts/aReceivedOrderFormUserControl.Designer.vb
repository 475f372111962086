Option Strict Off
Option Explicit On 

Namespace SmartParts
Partial Class aReceivedOrderFormUserControl
    Inherits System.Windows.Forms.UserControl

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
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaReceivedOrder As System.Windows.Forms.BindingSource

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aReceivedOrderFormUserControl))
        Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaReceivedOrder = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaReceivedOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaReceivedOrder = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaReceivedOrder.SuspendLayout()
        Me.layoutManagerformaReceivedOrder.AutoSize = True
        Me.layoutManagerformaReceivedOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaReceivedOrder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaReceivedOrder.AutoScroll = False
        Me.layoutManagerformaReceivedOrder.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaReceivedOrder.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaReceivedOrder.ColumnCount = 2
        Me.layoutManagerformaReceivedOrder.RowCount = 6
        Me.layoutManagerformaReceivedOrder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaReceivedOrder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaReceivedOrder.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaReceivedOrder.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaReceivedOrder.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaReceivedOrder.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaReceivedOrder.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaReceivedOrder.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1OrderID = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ReceivedOrderQuantity = New Infragistics.Win.Misc.UltraLabel
        Me.textReceivedOrderQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ReceiveOrderDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerReceiveOrderDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1ReceivedOrderBackOrder = New Infragistics.Win.Misc.UltraLabel
        Me.textReceivedOrderBackOrder = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ReceivedOrderETADate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerReceivedOrderETADate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        CType(Me.textOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textReceivedOrderQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textReceivedOrderBackOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaReceivedOrderDataSet1 = New ValtatiaGeneric.aReceivedOrderDataSet
        CType(Me.dsaReceivedOrderDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaReceivedOrderDataSet1
        '
        Me.dsaReceivedOrderDataSet1.DataSetName = "dsaReceivedOrder"
        Me.dsaReceivedOrderDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaReceivedOrder
        '
        Me.bindingSourceaReceivedOrder.DataSource = Me.dsaReceivedOrderDataSet1
        Me.bindingSourceaReceivedOrder.DataMember = "aReceivedOrder"
        CType(Me.bindingSourceaReceivedOrder, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.label1OrderID, 0, 0)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.label1OrderID, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.label1OrderID, 1)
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
        Me.textOrderID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaReceivedOrder, "OrderID"))
        Me.textOrderID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textOrderID.MaxValue = Decimal.MaxValue
        Me.textOrderID.MinValue = Decimal.MinValue
        Me.textOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton
        editorButton1.Key = "editorButtonaOrdersOrderID"
        editorButton1.Tag = "editorButtonaOrdersOrderID"
        editorButton1.Text = "..."
        Me.textOrderID.ButtonsRight.Add(editorButton1)
        AddHandler Me.textOrderID.EditorButtonClick, AddressOf Me.CallPromptaOrdersOrderID
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.textOrderID, 1, 0)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.textOrderID, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.textOrderID, 1)
        Me.textOrderID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textOrderID.Size = New System.Drawing.Size(119, 22)
        '
        'label1ReceivedOrderQuantity
        '
        Me.label1ReceivedOrderQuantity.Location = New System.Drawing.Point(0, 0)
        Me.label1ReceivedOrderQuantity.Name = "label1ReceivedOrderQuantity"
        Me.label1ReceivedOrderQuantity.TabIndex = 1
        Me.label1ReceivedOrderQuantity.Tag = "labelReceivedOrderQuantity"
        Me.label1ReceivedOrderQuantity.Text = "Received Order Quantity:"
        Me.label1ReceivedOrderQuantity.StyleSetName = "FieldUltraLabel"
        Me.label1ReceivedOrderQuantity.AutoSize = True
        Me.label1ReceivedOrderQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ReceivedOrderQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ReceivedOrderQuantity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ReceivedOrderQuantity.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.label1ReceivedOrderQuantity, 0, 1)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.label1ReceivedOrderQuantity, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.label1ReceivedOrderQuantity, 1)
        Me.label1ReceivedOrderQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ReceivedOrderQuantity.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ReceivedOrderQuantity.Size = New System.Drawing.Size(172, 23)
        '
        'textReceivedOrderQuantity
        '
        Me.textReceivedOrderQuantity.Location = New System.Drawing.Point(0, 0)
        Me.textReceivedOrderQuantity.Name = "textReceivedOrderQuantity"
        Me.textReceivedOrderQuantity.Tag = "ReceivedOrderQuantity"
        Me.textReceivedOrderQuantity.TabIndex = 0
        Me.textReceivedOrderQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textReceivedOrderQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textReceivedOrderQuantity.ReadOnly = False
        Me.textReceivedOrderQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textReceivedOrderQuantity.Enter, AddressOf Me.numericEditor_Enter
        Me.textReceivedOrderQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaReceivedOrder, "ReceivedOrderQuantity"))
        Me.textReceivedOrderQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textReceivedOrderQuantity.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.textReceivedOrderQuantity, 1, 1)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.textReceivedOrderQuantity, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.textReceivedOrderQuantity, 1)
        Me.textReceivedOrderQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textReceivedOrderQuantity.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textReceivedOrderQuantity.Size = New System.Drawing.Size(51, 22)
        '
        'label1ReceiveOrderDate
        '
        Me.label1ReceiveOrderDate.Location = New System.Drawing.Point(0, 0)
        Me.label1ReceiveOrderDate.Name = "label1ReceiveOrderDate"
        Me.label1ReceiveOrderDate.TabIndex = 1
        Me.label1ReceiveOrderDate.Tag = "labelReceiveOrderDate"
        Me.label1ReceiveOrderDate.Text = "Receive Order Date:"
        Me.label1ReceiveOrderDate.StyleSetName = "FieldUltraLabel"
        Me.label1ReceiveOrderDate.AutoSize = True
        Me.label1ReceiveOrderDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ReceiveOrderDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ReceiveOrderDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ReceiveOrderDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.label1ReceiveOrderDate, 0, 2)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.label1ReceiveOrderDate, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.label1ReceiveOrderDate, 1)
        Me.label1ReceiveOrderDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ReceiveOrderDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ReceiveOrderDate.Size = New System.Drawing.Size(139, 23)
        '
        'datePickerReceiveOrderDate
        '
        Me.datePickerReceiveOrderDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerReceiveOrderDate.Name = "datePickerReceiveOrderDate"
        Me.datePickerReceiveOrderDate.Tag = "ReceiveOrderDate"
        Me.datePickerReceiveOrderDate.TabIndex = 0
        Me.datePickerReceiveOrderDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerReceiveOrderDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerReceiveOrderDate.Enabled = True
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.datePickerReceiveOrderDate, 1, 2)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.datePickerReceiveOrderDate, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.datePickerReceiveOrderDate, 1)
        Me.datePickerReceiveOrderDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerReceiveOrderDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerReceiveOrderDate.Size = New System.Drawing.Size(100, 22)
        '
        'label1ReceivedOrderBackOrder
        '
        Me.label1ReceivedOrderBackOrder.Location = New System.Drawing.Point(0, 0)
        Me.label1ReceivedOrderBackOrder.Name = "label1ReceivedOrderBackOrder"
        Me.label1ReceivedOrderBackOrder.TabIndex = 1
        Me.label1ReceivedOrderBackOrder.Tag = "labelReceivedOrderBackOrder"
        Me.label1ReceivedOrderBackOrder.Text = "Received Order Back Order:"
        Me.label1ReceivedOrderBackOrder.StyleSetName = "FieldUltraLabel"
        Me.label1ReceivedOrderBackOrder.AutoSize = True
        Me.label1ReceivedOrderBackOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ReceivedOrderBackOrder.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ReceivedOrderBackOrder.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ReceivedOrderBackOrder.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.label1ReceivedOrderBackOrder, 0, 3)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.label1ReceivedOrderBackOrder, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.label1ReceivedOrderBackOrder, 1)
        Me.label1ReceivedOrderBackOrder.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ReceivedOrderBackOrder.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ReceivedOrderBackOrder.Size = New System.Drawing.Size(187, 23)
        '
        'textReceivedOrderBackOrder
        '
        Me.textReceivedOrderBackOrder.Location = New System.Drawing.Point(0, 0)
        Me.textReceivedOrderBackOrder.Name = "textReceivedOrderBackOrder"
        Me.textReceivedOrderBackOrder.Tag = "ReceivedOrderBackOrder"
        Me.textReceivedOrderBackOrder.TabIndex = 0
        Me.textReceivedOrderBackOrder.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textReceivedOrderBackOrder.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textReceivedOrderBackOrder.ReadOnly = False
        Me.textReceivedOrderBackOrder.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textReceivedOrderBackOrder.Enter, AddressOf Me.numericEditor_Enter
        Me.textReceivedOrderBackOrder.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaReceivedOrder, "ReceivedOrderBackOrder"))
        Me.textReceivedOrderBackOrder.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textReceivedOrderBackOrder.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.textReceivedOrderBackOrder, 1, 3)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.textReceivedOrderBackOrder, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.textReceivedOrderBackOrder, 1)
        Me.textReceivedOrderBackOrder.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textReceivedOrderBackOrder.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textReceivedOrderBackOrder.Size = New System.Drawing.Size(51, 22)
        '
        'label1ReceivedOrderETADate
        '
        Me.label1ReceivedOrderETADate.Location = New System.Drawing.Point(0, 0)
        Me.label1ReceivedOrderETADate.Name = "label1ReceivedOrderETADate"
        Me.label1ReceivedOrderETADate.TabIndex = 1
        Me.label1ReceivedOrderETADate.Tag = "labelReceivedOrderETADate"
        Me.label1ReceivedOrderETADate.Text = "Received Order ETA Date:"
        Me.label1ReceivedOrderETADate.StyleSetName = "FieldUltraLabel"
        Me.label1ReceivedOrderETADate.AutoSize = True
        Me.label1ReceivedOrderETADate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ReceivedOrderETADate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ReceivedOrderETADate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ReceivedOrderETADate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.label1ReceivedOrderETADate, 0, 4)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.label1ReceivedOrderETADate, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.label1ReceivedOrderETADate, 1)
        Me.label1ReceivedOrderETADate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ReceivedOrderETADate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ReceivedOrderETADate.Size = New System.Drawing.Size(174, 23)
        '
        'datePickerReceivedOrderETADate
        '
        Me.datePickerReceivedOrderETADate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerReceivedOrderETADate.Name = "datePickerReceivedOrderETADate"
        Me.datePickerReceivedOrderETADate.Tag = "ReceivedOrderETADate"
        Me.datePickerReceivedOrderETADate.TabIndex = 0
        Me.datePickerReceivedOrderETADate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerReceivedOrderETADate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerReceivedOrderETADate.Enabled = True
        Me.layoutManagerformaReceivedOrder.Controls.Add(Me.datePickerReceivedOrderETADate, 1, 4)
        Me.layoutManagerformaReceivedOrder.SetColumnSpan(Me.datePickerReceivedOrderETADate, 1)
        Me.layoutManagerformaReceivedOrder.SetRowSpan(Me.datePickerReceivedOrderETADate, 1)
        Me.datePickerReceivedOrderETADate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerReceivedOrderETADate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerReceivedOrderETADate.Size = New System.Drawing.Size(100, 22)
        '
        'aReceivedOrderFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaReceivedOrder)
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaReceivedOrder
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aReceivedOrderFormUserControl"
        Me.Text = "aReceivedOrder"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aReceivedOrderFormUserControl_Load
        Me.layoutManagerformaReceivedOrder.ResumeLayout(False)
        Me.layoutManagerformaReceivedOrder.PerformLayout()
        CType(Me.bindingSourceaReceivedOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textReceivedOrderQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textReceivedOrderBackOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaReceivedOrderDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected layoutManagerformaReceivedOrder As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1OrderID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ReceivedOrderQuantity As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textReceivedOrderQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ReceiveOrderDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerReceiveOrderDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1ReceivedOrderBackOrder As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textReceivedOrderBackOrder As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ReceivedOrderETADate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerReceivedOrderETADate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
End Namespace
