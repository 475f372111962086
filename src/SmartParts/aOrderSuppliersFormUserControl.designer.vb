Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports NetAdvantage.Controllers
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinPrintPreviewDialog
Imports Infragistics.Win.Misc
Imports Deklarit.Practices.CompositeUI
Imports ValtatiaGeneric

Namespace SmartParts
Partial Public Class aOrderSuppliersFormUserControl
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As New _
         System.Resources.ResourceManager(GetType(aOrderSuppliersFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaOrderSuppliers = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaOrderSuppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaOrderSuppliers = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaOrderSuppliers.SuspendLayout()
        Me.layoutManagerformaOrderSuppliers.AutoSize = True
        Me.layoutManagerformaOrderSuppliers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaOrderSuppliers.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaOrderSuppliers.AutoScroll = False
        Me.layoutManagerformaOrderSuppliers.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaOrderSuppliers.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaOrderSuppliers.ColumnCount = 2
        Me.layoutManagerformaOrderSuppliers.RowCount = 9
        Me.layoutManagerformaOrderSuppliers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaOrderSuppliers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1OrderID = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1OrderSuppliersSupplierID = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderSuppliersSupplierID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1OrderSuppliersPrimary = New Infragistics.Win.Misc.UltraLabel
        Me.checkOrderSuppliersPrimary = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1OrderSuppliersNote = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderSuppliersNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OrderSuppliersIsEmailed = New Infragistics.Win.Misc.UltraLabel
        Me.checkOrderSuppliersIsEmailed = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1OrderSuppliersEmailedDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerOrderSuppliersEmailedDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1OrderSuppliersIsFollowup = New Infragistics.Win.Misc.UltraLabel
        Me.checkOrderSuppliersIsFollowup = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1OrderSuppliersFollowupDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerOrderSuppliersFollowupDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        CType(Me.textOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOrderSuppliersSupplierID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOrderSuppliersNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaOrderSuppliersDataSet1 = New ValtatiaGeneric.aOrderSuppliersDataSet
        CType(Me.dsaOrderSuppliersDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaOrderSuppliersDataSet1
        '
        Me.dsaOrderSuppliersDataSet1.DataSetName = "dsaOrderSuppliers"
        Me.dsaOrderSuppliersDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaOrderSuppliers
        '
        Me.bindingSourceaOrderSuppliers.DataSource = Me.dsaOrderSuppliersDataSet1
        Me.bindingSourceaOrderSuppliers.DataMember = "aOrderSuppliers"
        CType(Me.bindingSourceaOrderSuppliers, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.label1OrderID.Appearance.TextVAlign = VAlign.Middle
        Me.label1OrderID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1OrderID, 0, 0)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1OrderID, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1OrderID, 1)
        Me.label1OrderID.Margin = New Padding(3, 1, 5, 2)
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
        Me.textOrderID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaOrderSuppliers, "OrderID"))
        Me.textOrderID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textOrderID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textOrderID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorButtonaOrdersOrderID As New EditorButton
        editorButtonaOrdersOrderID.Key = "editorButtonaOrdersOrderID"
        editorButtonaOrdersOrderID.Tag = "editorButtonaOrdersOrderID"
        editorButtonaOrdersOrderID.Text = "..."
        Me.textOrderID.ButtonsRight.Add(editorButtonaOrdersOrderID)
        AddHandler Me.textOrderID.EditorButtonClick, AddressOf Me.CallPromptaOrdersOrderID
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.textOrderID, 1, 0)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.textOrderID, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.textOrderID, 1)
        Me.textOrderID.Margin = New Padding(0, 1, 3, 2)
        Me.textOrderID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textOrderID.Size = New System.Drawing.Size(119, 22)
        '
        'label1OrderSuppliersSupplierID
        '
        Me.label1OrderSuppliersSupplierID.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderSuppliersSupplierID.Name = "label1OrderSuppliersSupplierID"
        Me.label1OrderSuppliersSupplierID.TabIndex = 1
        Me.label1OrderSuppliersSupplierID.Tag = "labelOrderSuppliersSupplierID"
        Me.label1OrderSuppliersSupplierID.Text = "Order Suppliers Supplier ID:"
        Me.label1OrderSuppliersSupplierID.StyleSetName = "FieldUltraLabel"
        Me.label1OrderSuppliersSupplierID.AutoSize = True
        Me.label1OrderSuppliersSupplierID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderSuppliersSupplierID.Appearance.TextVAlign = VAlign.Middle
        Me.label1OrderSuppliersSupplierID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderSuppliersSupplierID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1OrderSuppliersSupplierID, 0, 1)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1OrderSuppliersSupplierID, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1OrderSuppliersSupplierID, 1)
        Me.label1OrderSuppliersSupplierID.Margin = New Padding(3, 1, 5, 2)
        Me.label1OrderSuppliersSupplierID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderSuppliersSupplierID.Size = New System.Drawing.Size(190, 23)
        '
        'textOrderSuppliersSupplierID
        '
        Me.textOrderSuppliersSupplierID.Location = New System.Drawing.Point(0, 0)
        Me.textOrderSuppliersSupplierID.Name = "textOrderSuppliersSupplierID"
        Me.textOrderSuppliersSupplierID.Tag = "OrderSuppliersSupplierID"
        Me.textOrderSuppliersSupplierID.TabIndex = 0
        Me.textOrderSuppliersSupplierID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textOrderSuppliersSupplierID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textOrderSuppliersSupplierID.ReadOnly = False
        Me.textOrderSuppliersSupplierID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textOrderSuppliersSupplierID.Enter, AddressOf Me.numericEditor_Enter
        Me.textOrderSuppliersSupplierID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaOrderSuppliers, "OrderSuppliersSupplierID"))
        Me.textOrderSuppliersSupplierID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textOrderSuppliersSupplierID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textOrderSuppliersSupplierID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textOrderSuppliersSupplierID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.textOrderSuppliersSupplierID, 1, 1)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.textOrderSuppliersSupplierID, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.textOrderSuppliersSupplierID, 1)
        Me.textOrderSuppliersSupplierID.Margin = New Padding(0, 1, 3, 2)
        Me.textOrderSuppliersSupplierID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textOrderSuppliersSupplierID.Size = New System.Drawing.Size(99, 22)
        '
        'label1OrderSuppliersPrimary
        '
        Me.label1OrderSuppliersPrimary.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderSuppliersPrimary.Name = "label1OrderSuppliersPrimary"
        Me.label1OrderSuppliersPrimary.TabIndex = 1
        Me.label1OrderSuppliersPrimary.Tag = "labelOrderSuppliersPrimary"
        Me.label1OrderSuppliersPrimary.Text = "Order Suppliers Primary:"
        Me.label1OrderSuppliersPrimary.StyleSetName = "FieldUltraLabel"
        Me.label1OrderSuppliersPrimary.AutoSize = True
        Me.label1OrderSuppliersPrimary.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderSuppliersPrimary.Appearance.TextVAlign = VAlign.Middle
        Me.label1OrderSuppliersPrimary.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderSuppliersPrimary.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1OrderSuppliersPrimary, 0, 2)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1OrderSuppliersPrimary, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1OrderSuppliersPrimary, 1)
        Me.label1OrderSuppliersPrimary.Margin = New Padding(3, 1, 5, 2)
        Me.label1OrderSuppliersPrimary.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderSuppliersPrimary.Size = New System.Drawing.Size(168, 23)
        '
        'checkOrderSuppliersPrimary
        '
        Me.checkOrderSuppliersPrimary.Location = New System.Drawing.Point(0, 0)
        Me.checkOrderSuppliersPrimary.Name = "checkOrderSuppliersPrimary"
        Me.checkOrderSuppliersPrimary.Tag = "OrderSuppliersPrimary"
        Me.checkOrderSuppliersPrimary.TabIndex = 0
        Me.checkOrderSuppliersPrimary.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkOrderSuppliersPrimary.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkOrderSuppliersPrimary.Enabled = True
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.checkOrderSuppliersPrimary, 1, 2)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.checkOrderSuppliersPrimary, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.checkOrderSuppliersPrimary, 1)
        Me.checkOrderSuppliersPrimary.Margin = New Padding(0, 1, 3, 2)
        Me.checkOrderSuppliersPrimary.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkOrderSuppliersPrimary.Size = New System.Drawing.Size(13, 13)
        '
        'label1OrderSuppliersNote
        '
        Me.label1OrderSuppliersNote.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderSuppliersNote.Name = "label1OrderSuppliersNote"
        Me.label1OrderSuppliersNote.TabIndex = 1
        Me.label1OrderSuppliersNote.Tag = "labelOrderSuppliersNote"
        Me.label1OrderSuppliersNote.Text = "Order Suppliers Note:"
        Me.label1OrderSuppliersNote.StyleSetName = "FieldUltraLabel"
        Me.label1OrderSuppliersNote.AutoSize = True
        Me.label1OrderSuppliersNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1OrderSuppliersNote.Appearance.TextVAlign = VAlign.Middle
        Me.label1OrderSuppliersNote.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderSuppliersNote.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1OrderSuppliersNote, 0, 3)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1OrderSuppliersNote, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1OrderSuppliersNote, 1)
        Me.label1OrderSuppliersNote.Margin = New Padding(3, 1, 5, 2)
        Me.label1OrderSuppliersNote.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderSuppliersNote.Size = New System.Drawing.Size(149, 23)
        '
        'textOrderSuppliersNote
        '
        Me.textOrderSuppliersNote.Location = New System.Drawing.Point(0, 0)
        Me.textOrderSuppliersNote.Name = "textOrderSuppliersNote"
        Me.textOrderSuppliersNote.Tag = "OrderSuppliersNote"
        Me.textOrderSuppliersNote.TabIndex = 0
        Me.textOrderSuppliersNote.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textOrderSuppliersNote.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textOrderSuppliersNote.ReadOnly = False
        Me.textOrderSuppliersNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaOrderSuppliers, "OrderSuppliersNote"))
        Me.textOrderSuppliersNote.Multiline = True
        Me.textOrderSuppliersNote.MaxLength = 250
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.textOrderSuppliersNote, 1, 3)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.textOrderSuppliersNote, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.textOrderSuppliersNote, 1)
        Me.textOrderSuppliersNote.Margin = New Padding(0, 1, 3, 2)
        Me.textOrderSuppliersNote.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textOrderSuppliersNote.Size = New System.Drawing.Size(576, 66)
        Me.textOrderSuppliersNote.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1OrderSuppliersIsEmailed
        '
        Me.label1OrderSuppliersIsEmailed.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderSuppliersIsEmailed.Name = "label1OrderSuppliersIsEmailed"
        Me.label1OrderSuppliersIsEmailed.TabIndex = 1
        Me.label1OrderSuppliersIsEmailed.Tag = "labelOrderSuppliersIsEmailed"
        Me.label1OrderSuppliersIsEmailed.Text = "Order Suppliers Is Emailed:"
        Me.label1OrderSuppliersIsEmailed.StyleSetName = "FieldUltraLabel"
        Me.label1OrderSuppliersIsEmailed.AutoSize = True
        Me.label1OrderSuppliersIsEmailed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderSuppliersIsEmailed.Appearance.TextVAlign = VAlign.Middle
        Me.label1OrderSuppliersIsEmailed.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderSuppliersIsEmailed.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1OrderSuppliersIsEmailed, 0, 4)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1OrderSuppliersIsEmailed, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1OrderSuppliersIsEmailed, 1)
        Me.label1OrderSuppliersIsEmailed.Margin = New Padding(3, 1, 5, 2)
        Me.label1OrderSuppliersIsEmailed.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderSuppliersIsEmailed.Size = New System.Drawing.Size(185, 23)
        '
        'checkOrderSuppliersIsEmailed
        '
        Me.checkOrderSuppliersIsEmailed.Location = New System.Drawing.Point(0, 0)
        Me.checkOrderSuppliersIsEmailed.Name = "checkOrderSuppliersIsEmailed"
        Me.checkOrderSuppliersIsEmailed.Tag = "OrderSuppliersIsEmailed"
        Me.checkOrderSuppliersIsEmailed.TabIndex = 0
        Me.checkOrderSuppliersIsEmailed.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkOrderSuppliersIsEmailed.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkOrderSuppliersIsEmailed.Enabled = True
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.checkOrderSuppliersIsEmailed, 1, 4)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.checkOrderSuppliersIsEmailed, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.checkOrderSuppliersIsEmailed, 1)
        Me.checkOrderSuppliersIsEmailed.Margin = New Padding(0, 1, 3, 2)
        Me.checkOrderSuppliersIsEmailed.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkOrderSuppliersIsEmailed.Size = New System.Drawing.Size(13, 13)
        '
        'label1OrderSuppliersEmailedDate
        '
        Me.label1OrderSuppliersEmailedDate.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderSuppliersEmailedDate.Name = "label1OrderSuppliersEmailedDate"
        Me.label1OrderSuppliersEmailedDate.TabIndex = 1
        Me.label1OrderSuppliersEmailedDate.Tag = "labelOrderSuppliersEmailedDate"
        Me.label1OrderSuppliersEmailedDate.Text = "Order Suppliers Emailed Date:"
        Me.label1OrderSuppliersEmailedDate.StyleSetName = "FieldUltraLabel"
        Me.label1OrderSuppliersEmailedDate.AutoSize = True
        Me.label1OrderSuppliersEmailedDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderSuppliersEmailedDate.Appearance.TextVAlign = VAlign.Middle
        Me.label1OrderSuppliersEmailedDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderSuppliersEmailedDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1OrderSuppliersEmailedDate, 0, 5)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1OrderSuppliersEmailedDate, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1OrderSuppliersEmailedDate, 1)
        Me.label1OrderSuppliersEmailedDate.Margin = New Padding(3, 1, 5, 2)
        Me.label1OrderSuppliersEmailedDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderSuppliersEmailedDate.Size = New System.Drawing.Size(202, 23)
        '
        'datePickerOrderSuppliersEmailedDate
        '
        Me.datePickerOrderSuppliersEmailedDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerOrderSuppliersEmailedDate.Name = "datePickerOrderSuppliersEmailedDate"
        Me.datePickerOrderSuppliersEmailedDate.Tag = "OrderSuppliersEmailedDate"
        Me.datePickerOrderSuppliersEmailedDate.TabIndex = 0
        Me.datePickerOrderSuppliersEmailedDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerOrderSuppliersEmailedDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerOrderSuppliersEmailedDate.Enabled = True
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.datePickerOrderSuppliersEmailedDate, 1, 5)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.datePickerOrderSuppliersEmailedDate, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.datePickerOrderSuppliersEmailedDate, 1)
        Me.datePickerOrderSuppliersEmailedDate.Margin = New Padding(0, 1, 3, 2)
        Me.datePickerOrderSuppliersEmailedDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerOrderSuppliersEmailedDate.Size = New System.Drawing.Size(100, 22)
        '
        'label1OrderSuppliersIsFollowup
        '
        Me.label1OrderSuppliersIsFollowup.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderSuppliersIsFollowup.Name = "label1OrderSuppliersIsFollowup"
        Me.label1OrderSuppliersIsFollowup.TabIndex = 1
        Me.label1OrderSuppliersIsFollowup.Tag = "labelOrderSuppliersIsFollowup"
        Me.label1OrderSuppliersIsFollowup.Text = "Order Suppliers Is Followup:"
        Me.label1OrderSuppliersIsFollowup.StyleSetName = "FieldUltraLabel"
        Me.label1OrderSuppliersIsFollowup.AutoSize = True
        Me.label1OrderSuppliersIsFollowup.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderSuppliersIsFollowup.Appearance.TextVAlign = VAlign.Middle
        Me.label1OrderSuppliersIsFollowup.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderSuppliersIsFollowup.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1OrderSuppliersIsFollowup, 0, 6)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1OrderSuppliersIsFollowup, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1OrderSuppliersIsFollowup, 1)
        Me.label1OrderSuppliersIsFollowup.Margin = New Padding(3, 1, 5, 2)
        Me.label1OrderSuppliersIsFollowup.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderSuppliersIsFollowup.Size = New System.Drawing.Size(192, 23)
        '
        'checkOrderSuppliersIsFollowup
        '
        Me.checkOrderSuppliersIsFollowup.Location = New System.Drawing.Point(0, 0)
        Me.checkOrderSuppliersIsFollowup.Name = "checkOrderSuppliersIsFollowup"
        Me.checkOrderSuppliersIsFollowup.Tag = "OrderSuppliersIsFollowup"
        Me.checkOrderSuppliersIsFollowup.TabIndex = 0
        Me.checkOrderSuppliersIsFollowup.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkOrderSuppliersIsFollowup.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkOrderSuppliersIsFollowup.Enabled = True
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.checkOrderSuppliersIsFollowup, 1, 6)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.checkOrderSuppliersIsFollowup, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.checkOrderSuppliersIsFollowup, 1)
        Me.checkOrderSuppliersIsFollowup.Margin = New Padding(0, 1, 3, 2)
        Me.checkOrderSuppliersIsFollowup.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkOrderSuppliersIsFollowup.Size = New System.Drawing.Size(13, 13)
        '
        'label1OrderSuppliersFollowupDate
        '
        Me.label1OrderSuppliersFollowupDate.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderSuppliersFollowupDate.Name = "label1OrderSuppliersFollowupDate"
        Me.label1OrderSuppliersFollowupDate.TabIndex = 1
        Me.label1OrderSuppliersFollowupDate.Tag = "labelOrderSuppliersFollowupDate"
        Me.label1OrderSuppliersFollowupDate.Text = "Order Suppliers Followup Date:"
        Me.label1OrderSuppliersFollowupDate.StyleSetName = "FieldUltraLabel"
        Me.label1OrderSuppliersFollowupDate.AutoSize = True
        Me.label1OrderSuppliersFollowupDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderSuppliersFollowupDate.Appearance.TextVAlign = VAlign.Middle
        Me.label1OrderSuppliersFollowupDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderSuppliersFollowupDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1OrderSuppliersFollowupDate, 0, 7)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1OrderSuppliersFollowupDate, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1OrderSuppliersFollowupDate, 1)
        Me.label1OrderSuppliersFollowupDate.Margin = New Padding(3, 1, 5, 2)
        Me.label1OrderSuppliersFollowupDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderSuppliersFollowupDate.Size = New System.Drawing.Size(209, 23)
        '
        'datePickerOrderSuppliersFollowupDate
        '
        Me.datePickerOrderSuppliersFollowupDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerOrderSuppliersFollowupDate.Name = "datePickerOrderSuppliersFollowupDate"
        Me.datePickerOrderSuppliersFollowupDate.Tag = "OrderSuppliersFollowupDate"
        Me.datePickerOrderSuppliersFollowupDate.TabIndex = 0
        Me.datePickerOrderSuppliersFollowupDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerOrderSuppliersFollowupDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerOrderSuppliersFollowupDate.Enabled = True
        Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.datePickerOrderSuppliersFollowupDate, 1, 7)
        Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.datePickerOrderSuppliersFollowupDate, 1)
        Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.datePickerOrderSuppliersFollowupDate, 1)
        Me.datePickerOrderSuppliersFollowupDate.Margin = New Padding(0, 1, 3, 2)
        Me.datePickerOrderSuppliersFollowupDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerOrderSuppliersFollowupDate.Size = New System.Drawing.Size(100, 22)
        '
        'layoutManagerformaOrderSuppliers
        '
        Me.Controls.Add(Me.layoutManagerformaOrderSuppliers)
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaOrderSuppliers
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aOrderSuppliersFormUserControl"
        Me.Text = "aOrderSuppliers"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Load, AddressOf Me.aOrderSuppliersFormUserControl_Load
        Me.layoutManagerformaOrderSuppliers.ResumeLayout(False)
        Me.layoutManagerformaOrderSuppliers.PerformLayout()
        CType(Me.bindingSourceaOrderSuppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderSuppliersSupplierID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderSuppliersNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaOrderSuppliersDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents contextMenu1 As ContextMenu
    Private WithEvents SetNullItem As MenuItem
    Private WithEvents toolTip1 As ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    Private bindingSourceaOrderSuppliers As BindingSource
    Protected layoutManagerformaOrderSuppliers As TableLayoutPanel
    Protected WithEvents label1OrderID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderID As UltraNumericEditor
    Protected WithEvents label1OrderSuppliersSupplierID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderSuppliersSupplierID As UltraNumericEditor
    Protected WithEvents label1OrderSuppliersPrimary As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkOrderSuppliersPrimary As UltraCheckEditor
    Protected WithEvents label1OrderSuppliersNote As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderSuppliersNote As UltraTextEditor
    Protected WithEvents label1OrderSuppliersIsEmailed As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkOrderSuppliersIsEmailed As UltraCheckEditor
    Protected WithEvents label1OrderSuppliersEmailedDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerOrderSuppliersEmailedDate As UltraDateTimeEditor
    Protected WithEvents label1OrderSuppliersIsFollowup As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkOrderSuppliersIsFollowup As UltraCheckEditor
    Protected WithEvents label1OrderSuppliersFollowupDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerOrderSuppliersFollowupDate As UltraDateTimeEditor
End Class
End Namespace
