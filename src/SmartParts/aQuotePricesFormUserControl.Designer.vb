Namespace SmartParts
	Partial Class aQuotePricesFormUserControl

#Region " Windows Form Designer generated code "

		Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
		Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
		Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
		Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
		Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

        Private bindingSourceaQuotePrices As System.Windows.Forms.BindingSource

        Protected layoutManagerformaQuotePrices As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1QuotePriceContingincy As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textQuotePriceContingincy As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1QuotePriceInsurance As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textQuotePriceInsurance As Infragistics.Win.UltraWinEditors.UltraNumericEditor
		
		'UserControl reemplaza a Dispose para limpiar la lista de componentes.
		Protected Overrides Sub Dispose( ByVal disposing As Boolean )
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub
		
		'Requerido por el Diseñador de Windows Forms
		Private components As System.ComponentModel.IContainer
		
		'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
		'Puede modificarse utilizando el Diseñador de Windows Forms. 
		'No lo modifique con el editor de código.
		<System.Diagnostics.DebuggerStepThrough()> _
		Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuotePricesFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
            Me.SetNullItem = New System.Windows.Forms.MenuItem()
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourceaQuotePrices = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourceaQuotePrices, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaQuotePrices = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaQuotePrices.SuspendLayout()
            Me.layoutManagerformaQuotePrices.AutoSize = True
            Me.layoutManagerformaQuotePrices.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaQuotePrices.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaQuotePrices.AutoScroll = False
            Me.layoutManagerformaQuotePrices.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaQuotePrices.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaQuotePrices.ColumnCount = 2
            Me.layoutManagerformaQuotePrices.RowCount = 4
            Me.layoutManagerformaQuotePrices.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaQuotePrices.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaQuotePrices.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaQuotePrices.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaQuotePrices.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaQuotePrices.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.label1JobID = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1QuotePriceContingincy = New Infragistics.Win.Misc.UltraLabel()
            Me.textQuotePriceContingincy = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1QuotePriceInsurance = New Infragistics.Win.Misc.UltraLabel()
            Me.textQuotePriceInsurance = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textQuotePriceContingincy, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textQuotePriceInsurance, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaQuotePricesDataSet1 = New ValtatiaGeneric.aQuotePricesDataSet()
            CType(Me.dsaQuotePricesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsaQuotePricesDataSet1
            '
            Me.dsaQuotePricesDataSet1.DataSetName = "dsaQuotePrices"
            Me.dsaQuotePricesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourceaQuotePrices
            '
            Me.bindingSourceaQuotePrices.DataSource = Me.dsaQuotePricesDataSet1
            Me.bindingSourceaQuotePrices.DataMember = "aQuotePrices"
            CType(Me.bindingSourceaQuotePrices, System.ComponentModel.ISupportInitialize).BeginInit()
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
            Me.layoutManagerformaQuotePrices.Controls.Add(Me.label1JobID, 0, 0)
            Me.layoutManagerformaQuotePrices.SetColumnSpan(Me.label1JobID, 1)
            Me.layoutManagerformaQuotePrices.SetRowSpan(Me.label1JobID, 1)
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
            Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotePrices, "JobID"))
            Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton()
            editorButton1.Key = "editorButtonaJobsJobID"
            editorButton1.Tag = "editorButtonaJobsJobID"
            editorButton1.Text = "..."
            Me.textJobID.ButtonsRight.Add(editorButton1)
            AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
            Me.layoutManagerformaQuotePrices.Controls.Add(Me.textJobID, 1, 0)
            Me.layoutManagerformaQuotePrices.SetColumnSpan(Me.textJobID, 1)
            Me.layoutManagerformaQuotePrices.SetRowSpan(Me.textJobID, 1)
            Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textJobID.Size = New System.Drawing.Size(119, 22)
            '
            'label1QuotePriceContingincy
            '
            Me.label1QuotePriceContingincy.Location = New System.Drawing.Point(0, 0)
            Me.label1QuotePriceContingincy.Name = "label1QuotePriceContingincy"
            Me.label1QuotePriceContingincy.TabIndex = 1
            Me.label1QuotePriceContingincy.Tag = "labelQuotePriceContingincy"
            Me.label1QuotePriceContingincy.Text = "Quote Price Contingincy:"
            Me.label1QuotePriceContingincy.StyleSetName = "FieldUltraLabel"
            Me.label1QuotePriceContingincy.AutoSize = True
            Me.label1QuotePriceContingincy.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1QuotePriceContingincy.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1QuotePriceContingincy.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1QuotePriceContingincy.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaQuotePrices.Controls.Add(Me.label1QuotePriceContingincy, 0, 1)
            Me.layoutManagerformaQuotePrices.SetColumnSpan(Me.label1QuotePriceContingincy, 1)
            Me.layoutManagerformaQuotePrices.SetRowSpan(Me.label1QuotePriceContingincy, 1)
            Me.label1QuotePriceContingincy.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1QuotePriceContingincy.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1QuotePriceContingincy.Size = New System.Drawing.Size(168, 23)
            '
            'textQuotePriceContingincy
            '
            Me.textQuotePriceContingincy.Location = New System.Drawing.Point(0, 0)
            Me.textQuotePriceContingincy.Name = "textQuotePriceContingincy"
            Me.textQuotePriceContingincy.Tag = "QuotePriceContingincy"
            Me.textQuotePriceContingincy.TabIndex = 0
            Me.textQuotePriceContingincy.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textQuotePriceContingincy.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textQuotePriceContingincy.ReadOnly = False
            Me.textQuotePriceContingincy.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textQuotePriceContingincy.Enter, AddressOf Me.numericEditor_Enter
            Me.textQuotePriceContingincy.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotePrices, "QuotePriceContingincy"))
            Me.textQuotePriceContingincy.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textQuotePriceContingincy.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textQuotePriceContingincy.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textQuotePriceContingincy.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaQuotePrices.Controls.Add(Me.textQuotePriceContingincy, 1, 1)
            Me.layoutManagerformaQuotePrices.SetColumnSpan(Me.textQuotePriceContingincy, 1)
            Me.layoutManagerformaQuotePrices.SetRowSpan(Me.textQuotePriceContingincy, 1)
            Me.textQuotePriceContingincy.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textQuotePriceContingincy.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textQuotePriceContingincy.Size = New System.Drawing.Size(89, 22)
            '
            'label1QuotePriceInsurance
            '
            Me.label1QuotePriceInsurance.Location = New System.Drawing.Point(0, 0)
            Me.label1QuotePriceInsurance.Name = "label1QuotePriceInsurance"
            Me.label1QuotePriceInsurance.TabIndex = 1
            Me.label1QuotePriceInsurance.Tag = "labelQuotePriceInsurance"
            Me.label1QuotePriceInsurance.Text = "Quote Price Insurance:"
            Me.label1QuotePriceInsurance.StyleSetName = "FieldUltraLabel"
            Me.label1QuotePriceInsurance.AutoSize = True
            Me.label1QuotePriceInsurance.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1QuotePriceInsurance.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1QuotePriceInsurance.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1QuotePriceInsurance.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaQuotePrices.Controls.Add(Me.label1QuotePriceInsurance, 0, 2)
            Me.layoutManagerformaQuotePrices.SetColumnSpan(Me.label1QuotePriceInsurance, 1)
            Me.layoutManagerformaQuotePrices.SetRowSpan(Me.label1QuotePriceInsurance, 1)
            Me.label1QuotePriceInsurance.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1QuotePriceInsurance.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1QuotePriceInsurance.Size = New System.Drawing.Size(158, 23)
            '
            'textQuotePriceInsurance
            '
            Me.textQuotePriceInsurance.Location = New System.Drawing.Point(0, 0)
            Me.textQuotePriceInsurance.Name = "textQuotePriceInsurance"
            Me.textQuotePriceInsurance.Tag = "QuotePriceInsurance"
            Me.textQuotePriceInsurance.TabIndex = 0
            Me.textQuotePriceInsurance.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textQuotePriceInsurance.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textQuotePriceInsurance.ReadOnly = False
            Me.textQuotePriceInsurance.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textQuotePriceInsurance.Enter, AddressOf Me.numericEditor_Enter
            Me.textQuotePriceInsurance.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaQuotePrices, "QuotePriceInsurance"))
            Me.textQuotePriceInsurance.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textQuotePriceInsurance.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textQuotePriceInsurance.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textQuotePriceInsurance.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaQuotePrices.Controls.Add(Me.textQuotePriceInsurance, 1, 2)
            Me.layoutManagerformaQuotePrices.SetColumnSpan(Me.textQuotePriceInsurance, 1)
            Me.layoutManagerformaQuotePrices.SetRowSpan(Me.textQuotePriceInsurance, 1)
            Me.textQuotePriceInsurance.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textQuotePriceInsurance.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textQuotePriceInsurance.Size = New System.Drawing.Size(89, 22)
            '
            'aQuotePricesFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformaQuotePrices)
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
            Me.errorProvider1.DataSource = Me.bindingSourceaQuotePrices
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'aQuotePricesFormUserControl
            '
            Me.Name = "aQuotePricesFormUserControl"
            Me.Text = "aQuotePrices"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf Me.aQuotePricesFormUserControl_Load
            Me.layoutManagerformaQuotePrices.ResumeLayout(False)
            Me.layoutManagerformaQuotePrices.PerformLayout()
            CType(Me.bindingSourceaQuotePrices, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textQuotePriceContingincy, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textQuotePriceInsurance, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaQuotePricesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
#End Region

    End Class
End Namespace
