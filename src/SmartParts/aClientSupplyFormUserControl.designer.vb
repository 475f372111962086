Namespace SmartParts
Partial Class aClientSupplyFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaClientSupply As System.Windows.Forms.BindingSource
    Protected layoutManagerformaClientSupply As System.Windows.Forms.TableLayoutPanel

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
    Private components As System.ComponentModel.IContainer = Nothing

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aClientSupplyFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaClientSupply = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaClientSupply, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaClientSupply = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaClientSupply.SuspendLayout()
        CType(Me.layoutManagerformaClientSupply, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaClientSupply.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaClientSupply.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaClientSupply.AutoScroll = False
        Me.layoutManagerformaClientSupply.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaClientSupply.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaClientSupply.ColumnCount = 2
        Me.layoutManagerformaClientSupply.RowCount = 13
        Me.layoutManagerformaClientSupply.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaClientSupply.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1ClientSupplySupplier = New Infragistics.Win.Misc.UltraLabel
        Me.textClientSupplySupplier = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ClientSupplyDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerClientSupplyDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1ClientSupplyDeliveryDocket = New Infragistics.Win.Misc.UltraLabel
        Me.textClientSupplyDeliveryDocket = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ClientSupplyInvoiceNo = New Infragistics.Win.Misc.UltraLabel
        Me.textClientSupplyInvoiceNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ClientSupplyPartNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textClientSupplyPartNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ClientSupplyPartDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textClientSupplyPartDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ClientSupplyHeatNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textClientSupplyHeatNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ClientSupplyQuantity = New Infragistics.Win.Misc.UltraLabel
        Me.textClientSupplyQuantity = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ClientSupplyQuantityUsed = New Infragistics.Win.Misc.UltraLabel
        Me.textClientSupplyQuantityUsed = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ClientSupplyIsReturn = New Infragistics.Win.Misc.UltraLabel
        Me.checkClientSupplyIsReturn = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1ClientSupplyReturnDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerClientSupplyReturnDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textClientSupplySupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textClientSupplyDeliveryDocket, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textClientSupplyInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textClientSupplyPartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textClientSupplyPartDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textClientSupplyHeatNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textClientSupplyQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textClientSupplyQuantityUsed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaClientSupplyDataSet1 = New ValtatiaGeneric.aClientSupplyDataSet
        CType(Me.dsaClientSupplyDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaClientSupplyDataSet1
        '
        Me.dsaClientSupplyDataSet1.DataSetName = "dsaClientSupply"
        Me.dsaClientSupplyDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaClientSupply
        '
        Me.bindingSourceaClientSupply.DataSource = Me.dsaClientSupplyDataSet1
        Me.bindingSourceaClientSupply.DataMember = "aClientSupply"
        CType(Me.bindingSourceaClientSupply, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1ClientSupplySupplier
        '
        Me.label1ClientSupplySupplier.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplySupplier.Name = "label1ClientSupplySupplier"
        Me.label1ClientSupplySupplier.TabIndex = 1
        Me.label1ClientSupplySupplier.Tag = "labelClientSupplySupplier"
        Me.label1ClientSupplySupplier.Text = "Client Supply Supplier:"
        Me.label1ClientSupplySupplier.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplySupplier.AutoSize = True
        Me.label1ClientSupplySupplier.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplySupplier.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplySupplier.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplySupplier.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplySupplier, 0, 0)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplySupplier, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplySupplier, 1)
        Me.label1ClientSupplySupplier.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplySupplier.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplySupplier.Size = New System.Drawing.Size(156, 23)
        '
        'textClientSupplySupplier
        '
        Me.textClientSupplySupplier.Location = New System.Drawing.Point(0, 0)
        Me.textClientSupplySupplier.Name = "textClientSupplySupplier"
        Me.textClientSupplySupplier.Tag = "ClientSupplySupplier"
        Me.textClientSupplySupplier.TabIndex = 0
        Me.textClientSupplySupplier.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textClientSupplySupplier.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textClientSupplySupplier.ReadOnly = False
        Me.textClientSupplySupplier.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaClientSupply, "ClientSupplySupplier"))
        Me.textClientSupplySupplier.Multiline = True
        Me.textClientSupplySupplier.MaxLength = 250
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textClientSupplySupplier, 1, 0)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textClientSupplySupplier, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textClientSupplySupplier, 1)
        Me.textClientSupplySupplier.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textClientSupplySupplier.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textClientSupplySupplier.Size = New System.Drawing.Size(576, 66)
        Me.textClientSupplySupplier.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1ClientSupplyDate
        '
        Me.label1ClientSupplyDate.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyDate.Name = "label1ClientSupplyDate"
        Me.label1ClientSupplyDate.TabIndex = 1
        Me.label1ClientSupplyDate.Tag = "labelClientSupplyDate"
        Me.label1ClientSupplyDate.Text = "Client Supply Date:"
        Me.label1ClientSupplyDate.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyDate.AutoSize = True
        Me.label1ClientSupplyDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyDate, 0, 1)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyDate, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyDate, 1)
        Me.label1ClientSupplyDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyDate.Size = New System.Drawing.Size(134, 23)
        '
        'datePickerClientSupplyDate
        '
        Me.datePickerClientSupplyDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerClientSupplyDate.Name = "datePickerClientSupplyDate"
        Me.datePickerClientSupplyDate.Tag = "ClientSupplyDate"
        Me.datePickerClientSupplyDate.TabIndex = 0
        Me.datePickerClientSupplyDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerClientSupplyDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerClientSupplyDate.Enabled = True
        Me.layoutManagerformaClientSupply.Controls.Add(Me.datePickerClientSupplyDate, 1, 1)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.datePickerClientSupplyDate, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.datePickerClientSupplyDate, 1)
        Me.datePickerClientSupplyDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerClientSupplyDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerClientSupplyDate.Size = New System.Drawing.Size(100, 22)
        '
        'label1ClientSupplyDeliveryDocket
        '
        Me.label1ClientSupplyDeliveryDocket.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyDeliveryDocket.Name = "label1ClientSupplyDeliveryDocket"
        Me.label1ClientSupplyDeliveryDocket.TabIndex = 1
        Me.label1ClientSupplyDeliveryDocket.Tag = "labelClientSupplyDeliveryDocket"
        Me.label1ClientSupplyDeliveryDocket.Text = "Client Supply Delivery Docket:"
        Me.label1ClientSupplyDeliveryDocket.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyDeliveryDocket.AutoSize = True
        Me.label1ClientSupplyDeliveryDocket.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyDeliveryDocket.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyDeliveryDocket.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyDeliveryDocket.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyDeliveryDocket, 0, 2)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyDeliveryDocket, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyDeliveryDocket, 1)
        Me.label1ClientSupplyDeliveryDocket.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyDeliveryDocket.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyDeliveryDocket.Size = New System.Drawing.Size(203, 23)
        '
        'textClientSupplyDeliveryDocket
        '
        Me.textClientSupplyDeliveryDocket.Location = New System.Drawing.Point(0, 0)
        Me.textClientSupplyDeliveryDocket.Name = "textClientSupplyDeliveryDocket"
        Me.textClientSupplyDeliveryDocket.Tag = "ClientSupplyDeliveryDocket"
        Me.textClientSupplyDeliveryDocket.TabIndex = 0
        Me.textClientSupplyDeliveryDocket.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textClientSupplyDeliveryDocket.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textClientSupplyDeliveryDocket.ReadOnly = False
        Me.textClientSupplyDeliveryDocket.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaClientSupply, "ClientSupplyDeliveryDocket"))
        Me.textClientSupplyDeliveryDocket.Multiline = True
        Me.textClientSupplyDeliveryDocket.MaxLength = 250
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textClientSupplyDeliveryDocket, 1, 2)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textClientSupplyDeliveryDocket, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textClientSupplyDeliveryDocket, 1)
        Me.textClientSupplyDeliveryDocket.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textClientSupplyDeliveryDocket.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textClientSupplyDeliveryDocket.Size = New System.Drawing.Size(576, 66)
        Me.textClientSupplyDeliveryDocket.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1ClientSupplyInvoiceNo
        '
        Me.label1ClientSupplyInvoiceNo.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyInvoiceNo.Name = "label1ClientSupplyInvoiceNo"
        Me.label1ClientSupplyInvoiceNo.TabIndex = 1
        Me.label1ClientSupplyInvoiceNo.Tag = "labelClientSupplyInvoiceNo"
        Me.label1ClientSupplyInvoiceNo.Text = "Client Supply Invoice No:"
        Me.label1ClientSupplyInvoiceNo.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyInvoiceNo.AutoSize = True
        Me.label1ClientSupplyInvoiceNo.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyInvoiceNo.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyInvoiceNo.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyInvoiceNo.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyInvoiceNo, 0, 3)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyInvoiceNo, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyInvoiceNo, 1)
        Me.label1ClientSupplyInvoiceNo.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyInvoiceNo.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyInvoiceNo.Size = New System.Drawing.Size(172, 23)
        '
        'textClientSupplyInvoiceNo
        '
        Me.textClientSupplyInvoiceNo.Location = New System.Drawing.Point(0, 0)
        Me.textClientSupplyInvoiceNo.Name = "textClientSupplyInvoiceNo"
        Me.textClientSupplyInvoiceNo.Tag = "ClientSupplyInvoiceNo"
        Me.textClientSupplyInvoiceNo.TabIndex = 0
        Me.textClientSupplyInvoiceNo.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textClientSupplyInvoiceNo.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textClientSupplyInvoiceNo.ReadOnly = False
        Me.textClientSupplyInvoiceNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaClientSupply, "ClientSupplyInvoiceNo"))
        Me.textClientSupplyInvoiceNo.Multiline = True
        Me.textClientSupplyInvoiceNo.MaxLength = 250
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textClientSupplyInvoiceNo, 1, 3)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textClientSupplyInvoiceNo, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textClientSupplyInvoiceNo, 1)
        Me.textClientSupplyInvoiceNo.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textClientSupplyInvoiceNo.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textClientSupplyInvoiceNo.Size = New System.Drawing.Size(576, 66)
        Me.textClientSupplyInvoiceNo.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1ClientSupplyPartNumber
        '
        Me.label1ClientSupplyPartNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyPartNumber.Name = "label1ClientSupplyPartNumber"
        Me.label1ClientSupplyPartNumber.TabIndex = 1
        Me.label1ClientSupplyPartNumber.Tag = "labelClientSupplyPartNumber"
        Me.label1ClientSupplyPartNumber.Text = "Client Supply Part Number:"
        Me.label1ClientSupplyPartNumber.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyPartNumber.AutoSize = True
        Me.label1ClientSupplyPartNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyPartNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyPartNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyPartNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyPartNumber, 0, 4)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyPartNumber, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyPartNumber, 1)
        Me.label1ClientSupplyPartNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyPartNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyPartNumber.Size = New System.Drawing.Size(184, 23)
        '
        'textClientSupplyPartNumber
        '
        Me.textClientSupplyPartNumber.Location = New System.Drawing.Point(0, 0)
        Me.textClientSupplyPartNumber.Name = "textClientSupplyPartNumber"
        Me.textClientSupplyPartNumber.Tag = "ClientSupplyPartNumber"
        Me.textClientSupplyPartNumber.TabIndex = 0
        Me.textClientSupplyPartNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textClientSupplyPartNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textClientSupplyPartNumber.ReadOnly = False
        Me.textClientSupplyPartNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaClientSupply, "ClientSupplyPartNumber"))
        Me.textClientSupplyPartNumber.Multiline = True
        Me.textClientSupplyPartNumber.MaxLength = 250
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textClientSupplyPartNumber, 1, 4)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textClientSupplyPartNumber, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textClientSupplyPartNumber, 1)
        Me.textClientSupplyPartNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textClientSupplyPartNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textClientSupplyPartNumber.Size = New System.Drawing.Size(576, 66)
        Me.textClientSupplyPartNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1ClientSupplyPartDescription
        '
        Me.label1ClientSupplyPartDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyPartDescription.Name = "label1ClientSupplyPartDescription"
        Me.label1ClientSupplyPartDescription.TabIndex = 1
        Me.label1ClientSupplyPartDescription.Tag = "labelClientSupplyPartDescription"
        Me.label1ClientSupplyPartDescription.Text = "Client Supply Part Description:"
        Me.label1ClientSupplyPartDescription.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyPartDescription.AutoSize = True
        Me.label1ClientSupplyPartDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyPartDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyPartDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyPartDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyPartDescription, 0, 5)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyPartDescription, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyPartDescription, 1)
        Me.label1ClientSupplyPartDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyPartDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyPartDescription.Size = New System.Drawing.Size(205, 23)
        '
        'textClientSupplyPartDescription
        '
        Me.textClientSupplyPartDescription.Location = New System.Drawing.Point(0, 0)
        Me.textClientSupplyPartDescription.Name = "textClientSupplyPartDescription"
        Me.textClientSupplyPartDescription.Tag = "ClientSupplyPartDescription"
        Me.textClientSupplyPartDescription.TabIndex = 0
        Me.textClientSupplyPartDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textClientSupplyPartDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textClientSupplyPartDescription.ReadOnly = False
        Me.textClientSupplyPartDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaClientSupply, "ClientSupplyPartDescription"))
        Me.textClientSupplyPartDescription.Multiline = True
        Me.textClientSupplyPartDescription.MaxLength = 250
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textClientSupplyPartDescription, 1, 5)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textClientSupplyPartDescription, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textClientSupplyPartDescription, 1)
        Me.textClientSupplyPartDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textClientSupplyPartDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textClientSupplyPartDescription.Size = New System.Drawing.Size(576, 66)
        Me.textClientSupplyPartDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1ClientSupplyHeatNumber
        '
        Me.label1ClientSupplyHeatNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyHeatNumber.Name = "label1ClientSupplyHeatNumber"
        Me.label1ClientSupplyHeatNumber.TabIndex = 1
        Me.label1ClientSupplyHeatNumber.Tag = "labelClientSupplyHeatNumber"
        Me.label1ClientSupplyHeatNumber.Text = "Client Supply Heat Number:"
        Me.label1ClientSupplyHeatNumber.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyHeatNumber.AutoSize = True
        Me.label1ClientSupplyHeatNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyHeatNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyHeatNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyHeatNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyHeatNumber, 0, 6)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyHeatNumber, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyHeatNumber, 1)
        Me.label1ClientSupplyHeatNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyHeatNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyHeatNumber.Size = New System.Drawing.Size(187, 23)
        '
        'textClientSupplyHeatNumber
        '
        Me.textClientSupplyHeatNumber.Location = New System.Drawing.Point(0, 0)
        Me.textClientSupplyHeatNumber.Name = "textClientSupplyHeatNumber"
        Me.textClientSupplyHeatNumber.Tag = "ClientSupplyHeatNumber"
        Me.textClientSupplyHeatNumber.TabIndex = 0
        Me.textClientSupplyHeatNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textClientSupplyHeatNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textClientSupplyHeatNumber.ReadOnly = False
        Me.textClientSupplyHeatNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaClientSupply, "ClientSupplyHeatNumber"))
        Me.textClientSupplyHeatNumber.Multiline = True
        Me.textClientSupplyHeatNumber.MaxLength = 250
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textClientSupplyHeatNumber, 1, 6)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textClientSupplyHeatNumber, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textClientSupplyHeatNumber, 1)
        Me.textClientSupplyHeatNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textClientSupplyHeatNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textClientSupplyHeatNumber.Size = New System.Drawing.Size(576, 66)
        Me.textClientSupplyHeatNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1ClientSupplyQuantity
        '
        Me.label1ClientSupplyQuantity.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyQuantity.Name = "label1ClientSupplyQuantity"
        Me.label1ClientSupplyQuantity.TabIndex = 1
        Me.label1ClientSupplyQuantity.Tag = "labelClientSupplyQuantity"
        Me.label1ClientSupplyQuantity.Text = "Client Supply Quantity:"
        Me.label1ClientSupplyQuantity.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyQuantity.AutoSize = True
        Me.label1ClientSupplyQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyQuantity.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyQuantity.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyQuantity, 0, 7)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyQuantity, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyQuantity, 1)
        Me.label1ClientSupplyQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyQuantity.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyQuantity.Size = New System.Drawing.Size(158, 23)
        '
        'textClientSupplyQuantity
        '
        Me.textClientSupplyQuantity.Location = New System.Drawing.Point(0, 0)
        Me.textClientSupplyQuantity.Name = "textClientSupplyQuantity"
        Me.textClientSupplyQuantity.Tag = "ClientSupplyQuantity"
        Me.textClientSupplyQuantity.TabIndex = 0
        Me.textClientSupplyQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textClientSupplyQuantity.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textClientSupplyQuantity.ReadOnly = False
        Me.textClientSupplyQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textClientSupplyQuantity.Enter, AddressOf Me.numericEditor_Enter
        Me.textClientSupplyQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaClientSupply, "ClientSupplyQuantity"))
        Me.textClientSupplyQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textClientSupplyQuantity.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textClientSupplyQuantity, 1, 7)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textClientSupplyQuantity, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textClientSupplyQuantity, 1)
        Me.textClientSupplyQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textClientSupplyQuantity.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textClientSupplyQuantity.Size = New System.Drawing.Size(51, 22)
        '
        'label1ClientSupplyQuantityUsed
        '
        Me.label1ClientSupplyQuantityUsed.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyQuantityUsed.Name = "label1ClientSupplyQuantityUsed"
        Me.label1ClientSupplyQuantityUsed.TabIndex = 1
        Me.label1ClientSupplyQuantityUsed.Tag = "labelClientSupplyQuantityUsed"
        Me.label1ClientSupplyQuantityUsed.Text = "Client Supply Quantity Return:"
        Me.label1ClientSupplyQuantityUsed.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyQuantityUsed.AutoSize = True
        Me.label1ClientSupplyQuantityUsed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyQuantityUsed.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyQuantityUsed.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyQuantityUsed.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyQuantityUsed, 0, 8)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyQuantityUsed, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyQuantityUsed, 1)
        Me.label1ClientSupplyQuantityUsed.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyQuantityUsed.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyQuantityUsed.Size = New System.Drawing.Size(205, 23)
        '
        'textClientSupplyQuantityUsed
        '
        Me.textClientSupplyQuantityUsed.Location = New System.Drawing.Point(0, 0)
        Me.textClientSupplyQuantityUsed.Name = "textClientSupplyQuantityUsed"
        Me.textClientSupplyQuantityUsed.Tag = "ClientSupplyQuantityUsed"
        Me.textClientSupplyQuantityUsed.TabIndex = 0
        Me.textClientSupplyQuantityUsed.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textClientSupplyQuantityUsed.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textClientSupplyQuantityUsed.ReadOnly = False
        Me.textClientSupplyQuantityUsed.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textClientSupplyQuantityUsed.Enter, AddressOf Me.numericEditor_Enter
        Me.textClientSupplyQuantityUsed.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaClientSupply, "ClientSupplyQuantityUsed"))
        Me.textClientSupplyQuantityUsed.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textClientSupplyQuantityUsed.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textClientSupplyQuantityUsed, 1, 8)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textClientSupplyQuantityUsed, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textClientSupplyQuantityUsed, 1)
        Me.textClientSupplyQuantityUsed.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textClientSupplyQuantityUsed.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textClientSupplyQuantityUsed.Size = New System.Drawing.Size(51, 22)
        '
        'label1ClientSupplyIsReturn
        '
        Me.label1ClientSupplyIsReturn.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyIsReturn.Name = "label1ClientSupplyIsReturn"
        Me.label1ClientSupplyIsReturn.TabIndex = 1
        Me.label1ClientSupplyIsReturn.Tag = "labelClientSupplyIsReturn"
        Me.label1ClientSupplyIsReturn.Text = "Client Supply Is Return:"
        Me.label1ClientSupplyIsReturn.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyIsReturn.AutoSize = True
        Me.label1ClientSupplyIsReturn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyIsReturn.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyIsReturn.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyIsReturn.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyIsReturn, 0, 9)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyIsReturn, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyIsReturn, 1)
        Me.label1ClientSupplyIsReturn.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyIsReturn.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyIsReturn.Size = New System.Drawing.Size(163, 23)
        '
        'checkClientSupplyIsReturn
        '
        Me.checkClientSupplyIsReturn.Location = New System.Drawing.Point(0, 0)
        Me.checkClientSupplyIsReturn.Name = "checkClientSupplyIsReturn"
        Me.checkClientSupplyIsReturn.Tag = "ClientSupplyIsReturn"
        Me.checkClientSupplyIsReturn.TabIndex = 0
        Me.checkClientSupplyIsReturn.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkClientSupplyIsReturn.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkClientSupplyIsReturn.Enabled = True
        Me.layoutManagerformaClientSupply.Controls.Add(Me.checkClientSupplyIsReturn, 1, 9)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.checkClientSupplyIsReturn, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.checkClientSupplyIsReturn, 1)
        Me.checkClientSupplyIsReturn.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkClientSupplyIsReturn.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkClientSupplyIsReturn.Size = New System.Drawing.Size(13, 13)
        '
        'label1ClientSupplyReturnDate
        '
        Me.label1ClientSupplyReturnDate.Location = New System.Drawing.Point(0, 0)
        Me.label1ClientSupplyReturnDate.Name = "label1ClientSupplyReturnDate"
        Me.label1ClientSupplyReturnDate.TabIndex = 1
        Me.label1ClientSupplyReturnDate.Tag = "labelClientSupplyReturnDate"
        Me.label1ClientSupplyReturnDate.Text = "Client Supply Return Date:"
        Me.label1ClientSupplyReturnDate.StyleSetName = "FieldUltraLabel"
        Me.label1ClientSupplyReturnDate.AutoSize = True
        Me.label1ClientSupplyReturnDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ClientSupplyReturnDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ClientSupplyReturnDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ClientSupplyReturnDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1ClientSupplyReturnDate, 0, 10)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1ClientSupplyReturnDate, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1ClientSupplyReturnDate, 1)
        Me.label1ClientSupplyReturnDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ClientSupplyReturnDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ClientSupplyReturnDate.Size = New System.Drawing.Size(180, 23)
        '
        'datePickerClientSupplyReturnDate
        '
        Me.datePickerClientSupplyReturnDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerClientSupplyReturnDate.Name = "datePickerClientSupplyReturnDate"
        Me.datePickerClientSupplyReturnDate.Tag = "ClientSupplyReturnDate"
        Me.datePickerClientSupplyReturnDate.TabIndex = 0
        Me.datePickerClientSupplyReturnDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerClientSupplyReturnDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerClientSupplyReturnDate.Enabled = True
        Me.layoutManagerformaClientSupply.Controls.Add(Me.datePickerClientSupplyReturnDate, 1, 10)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.datePickerClientSupplyReturnDate, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.datePickerClientSupplyReturnDate, 1)
        Me.datePickerClientSupplyReturnDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerClientSupplyReturnDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerClientSupplyReturnDate.Size = New System.Drawing.Size(100, 22)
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
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1JobID, 0, 11)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1JobID, 1)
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
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaClientSupply, "JobID"))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim editorButtonaJobsJobID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        editorButtonaJobsJobID.Key = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Tag = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Text = "..."
        Me.textJobID.ButtonsRight.Add(editorButtonaJobsJobID)
        AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textJobID, 1, 11)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textJobID, 1)
        Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobID.Size = New System.Drawing.Size(119, 22)
        '
        'aClientSupplyFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaClientSupply)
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
        Me.errorProvider1.DataSource = Me.bindingSourceaClientSupply
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aClientSupplyFormUserControl
        '
        Me.Name = "aClientSupplyFormUserControl"
        Me.Text = "aClientSupply"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aClientSupplyFormUserControl_Load
        Me.layoutManagerformaClientSupply.ResumeLayout(False)
        Me.layoutManagerformaClientSupply.PerformLayout()
        CType(Me.bindingSourceaClientSupply, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textClientSupplySupplier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textClientSupplyDeliveryDocket, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textClientSupplyInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textClientSupplyPartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textClientSupplyPartDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textClientSupplyHeatNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textClientSupplyQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textClientSupplyQuantityUsed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaClientSupplyDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents label1ClientSupplySupplier As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textClientSupplySupplier As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ClientSupplyDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerClientSupplyDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1ClientSupplyDeliveryDocket As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textClientSupplyDeliveryDocket As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ClientSupplyInvoiceNo As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textClientSupplyInvoiceNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ClientSupplyPartNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textClientSupplyPartNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ClientSupplyPartDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textClientSupplyPartDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ClientSupplyHeatNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textClientSupplyHeatNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ClientSupplyQuantity As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textClientSupplyQuantity As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ClientSupplyQuantityUsed As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textClientSupplyQuantityUsed As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ClientSupplyIsReturn As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkClientSupplyIsReturn As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1ClientSupplyReturnDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerClientSupplyReturnDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
End Namespace
