Namespace SmartParts
Partial Class aOrdersFormUserControl

#Region "Component Designer generated code"

    Private WithEvents contextMenu1 As ContextMenu
    Private WithEvents SetNullItem As MenuItem
    Private WithEvents toolTip1 As ToolTip
    Private WithEvents errorProvider1 As ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    Private bindingSourceaOrders As System.Windows.Forms.BindingSource

    Protected layoutManagerformaOrders As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1OrderDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OrderNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1OrderDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerOrderDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1OrderSupplierID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderSupplierID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1OrderComplete As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkOrderComplete As Infragistics.Win.UltraWinEditors.UltraCheckEditor

    Private dsaOrdersDataSet1 As ValtatiaGeneric.aOrdersDataSet

    ''' <summary>
    ''' Control Designer generated code
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer = Nothing
    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aOrdersFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaOrders = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaOrders = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaOrders.SuspendLayout()
        Me.layoutManagerformaOrders.AutoSize = True
        Me.layoutManagerformaOrders.Dock = DockStyle.Fill
        Me.layoutManagerformaOrders.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaOrders.AutoScroll = False
        Me.layoutManagerformaOrders.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaOrders.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaOrders.ColumnCount = 2
        Me.layoutManagerformaOrders.RowCount = 6
        Me.layoutManagerformaOrders.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaOrders.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1OrderDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OrderNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1OrderDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerOrderDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1OrderSupplierID = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderSupplierID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1OrderComplete = New Infragistics.Win.Misc.UltraLabel
        Me.checkOrderComplete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.textOrderDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOrderNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textOrderSupplierID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaOrdersDataSet1 = New ValtatiaGeneric.aOrdersDataSet
        CType(Me.dsaOrdersDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'datasetaOrders
        '
        Me.dsaOrdersDataSet1.DataSetName = "dsaOrders"
        Me.dsaOrdersDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")

        Me.bindingSourceaOrders.DataSource = Me.dsaOrdersDataSet1
        Me.bindingSourceaOrders.DataMember = "aOrders"
        CType(Me.bindingSourceaOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1OrderDescription
        '
        Me.label1OrderDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderDescription.Name = "label1OrderDescription"
        Me.label1OrderDescription.TabIndex = 1
        Me.label1OrderDescription.Tag = "labelOrderDescription"
        Me.label1OrderDescription.Text = "Order Description:"
        Me.label1OrderDescription.StyleSetName = "FieldUltraLabel"
        Me.label1OrderDescription.AutoSize = True
        Me.label1OrderDescription.Anchor = System.Windows.Forms.AnchorStyles.Left Or AnchorStyles.Top
        Me.label1OrderDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderDescription.BackColor = System.Drawing.Color.Transparent

        Me.layoutManagerformaOrders.Controls.Add(Me.label1OrderDescription, 0, 0)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.label1OrderDescription, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.label1OrderDescription, 1)
        Me.label1OrderDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderDescription.Size = New System.Drawing.Size(129, 23)

        '
        'textOrderDescription
        '
        Me.textOrderDescription.Location = New System.Drawing.Point(0, 0)
        Me.textOrderDescription.Name = "textOrderDescription"
        Me.textOrderDescription.Tag = "OrderDescription"
        Me.textOrderDescription.TabIndex = 0
        Me.textOrderDescription.Anchor = System.Windows.Forms.AnchorStyles.Left

        AddHandler Me.textOrderDescription.MouseEnter, AddressOf mouseEnter_Text
        Me.textOrderDescription.ReadOnly = False
        Me.textOrderDescription.DataBindings.Add(New Binding("Text", Me.bindingSourceaOrders, "OrderDescription"))
        Me.textOrderDescription.Multiline = True

        Me.textOrderDescription.MaxLength = 250

        Me.layoutManagerformaOrders.Controls.Add(Me.textOrderDescription, 1, 0)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.textOrderDescription, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.textOrderDescription, 1)
        Me.textOrderDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textOrderDescription.Size = New System.Drawing.Size(576, 66)
        Me.textOrderDescription.Dock = DockStyle.Fill
        '
        'label1OrderNumber
        '
        Me.label1OrderNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderNumber.Name = "label1OrderNumber"
        Me.label1OrderNumber.TabIndex = 1
        Me.label1OrderNumber.Tag = "labelOrderNumber"
        Me.label1OrderNumber.Text = "Order Number:"
        Me.label1OrderNumber.StyleSetName = "FieldUltraLabel"
        Me.label1OrderNumber.AutoSize = True
        Me.label1OrderNumber.Anchor = System.Windows.Forms.AnchorStyles.Left Or AnchorStyles.Top
        Me.label1OrderNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderNumber.BackColor = System.Drawing.Color.Transparent

        Me.layoutManagerformaOrders.Controls.Add(Me.label1OrderNumber, 0, 1)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.label1OrderNumber, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.label1OrderNumber, 1)
        Me.label1OrderNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderNumber.Size = New System.Drawing.Size(108, 23)

        '
        'textOrderNumber
        '
        Me.textOrderNumber.Location = New System.Drawing.Point(0, 0)
        Me.textOrderNumber.Name = "textOrderNumber"
        Me.textOrderNumber.Tag = "OrderNumber"
        Me.textOrderNumber.TabIndex = 0
        Me.textOrderNumber.Anchor = System.Windows.Forms.AnchorStyles.Left

        AddHandler Me.textOrderNumber.MouseEnter, AddressOf mouseEnter_Text
        Me.textOrderNumber.ReadOnly = False
        Me.textOrderNumber.DataBindings.Add(New Binding("Text", Me.bindingSourceaOrders, "OrderNumber"))
        Me.textOrderNumber.Multiline = True

        Me.textOrderNumber.MaxLength = 250

        Me.layoutManagerformaOrders.Controls.Add(Me.textOrderNumber, 1, 1)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.textOrderNumber, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.textOrderNumber, 1)
        Me.textOrderNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textOrderNumber.Size = New System.Drawing.Size(576, 66)
        Me.textOrderNumber.Dock = DockStyle.Fill
        '
        'label1OrderDate
        '
        Me.label1OrderDate.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderDate.Name = "label1OrderDate"
        Me.label1OrderDate.TabIndex = 1
        Me.label1OrderDate.Tag = "labelOrderDate"
        Me.label1OrderDate.Text = "Order Date:"
        Me.label1OrderDate.StyleSetName = "FieldUltraLabel"
        Me.label1OrderDate.AutoSize = True
        Me.label1OrderDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderDate.BackColor = System.Drawing.Color.Transparent

        Me.layoutManagerformaOrders.Controls.Add(Me.label1OrderDate, 0, 2)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.label1OrderDate, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.label1OrderDate, 1)
        Me.label1OrderDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderDate.Size = New System.Drawing.Size(87, 23)

        '
        'datePickerOrderDate
        '
        Me.datePickerOrderDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerOrderDate.Name = "datePickerOrderDate"
        Me.datePickerOrderDate.Tag = "OrderDate"
        Me.datePickerOrderDate.TabIndex = 0
        Me.datePickerOrderDate.Anchor = System.Windows.Forms.AnchorStyles.Left

        AddHandler Me.datePickerOrderDate.MouseEnter, AddressOf mouseEnter_Text
        Me.datePickerOrderDate.Enabled = True

        Me.layoutManagerformaOrders.Controls.Add(Me.datePickerOrderDate, 1, 2)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.datePickerOrderDate, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.datePickerOrderDate, 1)
        Me.datePickerOrderDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerOrderDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerOrderDate.Size = New System.Drawing.Size(100, 22)
        '
        'label1OrderSupplierID
        '
        Me.label1OrderSupplierID.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderSupplierID.Name = "label1OrderSupplierID"
        Me.label1OrderSupplierID.TabIndex = 1
        Me.label1OrderSupplierID.Tag = "labelOrderSupplierID"
        Me.label1OrderSupplierID.Text = "Order Supplier ID:"
        Me.label1OrderSupplierID.StyleSetName = "FieldUltraLabel"
        Me.label1OrderSupplierID.AutoSize = True
        Me.label1OrderSupplierID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderSupplierID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderSupplierID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderSupplierID.BackColor = System.Drawing.Color.Transparent

        Me.layoutManagerformaOrders.Controls.Add(Me.label1OrderSupplierID, 0, 3)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.label1OrderSupplierID, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.label1OrderSupplierID, 1)
        Me.label1OrderSupplierID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderSupplierID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderSupplierID.Size = New System.Drawing.Size(128, 23)

        '
        'textOrderSupplierID
        '
        Me.textOrderSupplierID.Location = New System.Drawing.Point(0, 0)
        Me.textOrderSupplierID.Name = "textOrderSupplierID"
        Me.textOrderSupplierID.Tag = "OrderSupplierID"
        Me.textOrderSupplierID.TabIndex = 0
        Me.textOrderSupplierID.Anchor = System.Windows.Forms.AnchorStyles.Left

        AddHandler Me.textOrderSupplierID.MouseEnter, AddressOf mouseEnter_Text
        Me.textOrderSupplierID.ReadOnly = False
        Me.textOrderSupplierID.PromptChar = " "c
        AddHandler Me.textOrderSupplierID.Enter, AddressOf numericEditor_Enter
        Me.textOrderSupplierID.DataBindings.Add(New Binding("Value", Me.bindingSourceaOrders, "OrderSupplierID"))
        Me.textOrderSupplierID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textOrderSupplierID.MaxValue = 79228162514264337593543950335D
        Me.textOrderSupplierID.MinValue = -79228162514264337593543950335D
        Me.textOrderSupplierID.MaskInput = "{LOC}-nnnnnnnnnnnn"

        Me.layoutManagerformaOrders.Controls.Add(Me.textOrderSupplierID, 1, 3)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.textOrderSupplierID, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.textOrderSupplierID, 1)
        Me.textOrderSupplierID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderSupplierID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textOrderSupplierID.Size = New System.Drawing.Size(99, 22)

        ' 
        ' label1OrderComplete
        ' 
        Me.label1OrderComplete.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderComplete.Name = "label1OrderComplete"
        Me.label1OrderComplete.TabIndex = 1
        Me.label1OrderComplete.Tag = "labelOrderComplete"
        Me.label1OrderComplete.Text = "Order Complete:"
        Me.label1OrderComplete.StyleSetName = "FieldUltraLabel"
        Me.label1OrderComplete.AutoSize = True
        Me.label1OrderComplete.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderComplete.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderComplete.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderComplete.BackColor = System.Drawing.Color.Transparent

        Me.layoutManagerformaOrders.Controls.Add(Me.label1OrderComplete, 0, 4)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.label1OrderComplete, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.label1OrderComplete, 1)
        Me.label1OrderComplete.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderComplete.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderComplete.Size = New System.Drawing.Size(117, 23)

        '
        'checkOrderComplete
        '
        Me.checkOrderComplete.Location = New System.Drawing.Point(0, 0)
        Me.checkOrderComplete.Name = "checkOrderComplete"
        Me.checkOrderComplete.Tag = "OrderComplete"
        Me.checkOrderComplete.TabIndex = 0
        Me.checkOrderComplete.Anchor = System.Windows.Forms.AnchorStyles.Left

        AddHandler Me.checkOrderComplete.MouseEnter, AddressOf mouseEnter_Text
        Me.checkOrderComplete.Enabled = True

        Me.layoutManagerformaOrders.Controls.Add(Me.checkOrderComplete, 1, 4)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.checkOrderComplete, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.checkOrderComplete, 1)
        Me.checkOrderComplete.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkOrderComplete.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkOrderComplete.Size = New System.Drawing.Size(13, 13)

        Me.Controls.Add(Me.layoutManagerformaOrders)
        '
        'setNullItem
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
        Me.errorProvider1.DataSource = Me.bindingSourceaOrders
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1

        Me.Name = "aOrdersFormUserControl"
        Me.Text = "aOrders"
        Me.AutoSize = True
        Me.AutoScroll = True

        AddHandler Me.Load, AddressOf aOrdersFormUserControl_Load
        Me.layoutManagerformaOrders.ResumeLayout(False)
        Me.layoutManagerformaOrders.PerformLayout()
        CType(Me.bindingSourceaOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textOrderSupplierID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaOrdersDataSet1, System.ComponentModel.ISupportInitialize).EndInit()

        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
End Namespace
