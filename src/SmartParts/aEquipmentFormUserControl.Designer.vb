Namespace SmartParts

    Partial Class aEquipmentFormUserControl

#Region "Declarations"
        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
#Region "common"
        Private bindingSourceaEquipment As System.Windows.Forms.BindingSource
        Protected layoutManagerformaEquipment As System.Windows.Forms.TableLayoutPanel

#End Region
        Protected WithEvents label1EquipmentCode As Infragistics.Win.Misc.UltraLabel

        Protected WithEvents textEquipmentCode As Infragistics.Win.UltraWinEditors.UltraTextEditor

        Protected WithEvents label1EquipmentDescription As Infragistics.Win.Misc.UltraLabel

        Protected WithEvents textEquipmentDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor

        Protected WithEvents label1EquipmentIsActive As Infragistics.Win.Misc.UltraLabel

        Protected WithEvents checkEquipmentIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor

        Protected WithEvents label1EquipmentRate As Infragistics.Win.Misc.UltraLabel

        Protected WithEvents textEquipmentRate As Infragistics.Win.UltraWinEditors.UltraNumericEditor

        Private dsaEquipmentDataSet1 As ValtatiaGeneric.aEquipmentDataSet

        ''' <summary>
        ''' Required designer variable.
        ''' </summary>
        Private components As System.ComponentModel.IContainer = Nothing
#End Region

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

#Region "Generated Code"


        ''' <summary>
        ''' Erforderliche Methode für die die Designerunterstützung. Der Inhalt der Methode 
        ''' mit dem Code-Editor nicht geändert werden.
        ''' </summary>
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aEquipmentFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu
            Me.SetNullItem = New System.Windows.Forms.MenuItem
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourceaEquipment = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourceaEquipment, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaEquipment = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaEquipment.SuspendLayout()
            '
            'layoutManagerformaEquipment
            '
            Me.layoutManagerformaEquipment.AutoSize = True
            Me.layoutManagerformaEquipment.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaEquipment.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaEquipment.AutoScroll = False
            Me.layoutManagerformaEquipment.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaEquipment.Size = New System.Drawing.Size(0, 0)
            '         
            'Column and row count  
            '   
            Me.layoutManagerformaEquipment.ColumnCount = 2
            Me.layoutManagerformaEquipment.RowCount = 5
            Me.layoutManagerformaEquipment.ColumnStyles.Add(New ColumnStyle())
            Me.layoutManagerformaEquipment.ColumnStyles.Add(New ColumnStyle())
            '                               
            'Row styles 
            '
            Me.layoutManagerformaEquipment.RowStyles.Add(New RowStyle())
            Me.layoutManagerformaEquipment.RowStyles.Add(New RowStyle())
            Me.layoutManagerformaEquipment.RowStyles.Add(New RowStyle())
            Me.layoutManagerformaEquipment.RowStyles.Add(New RowStyle())
            Me.layoutManagerformaEquipment.RowStyles.Add(New RowStyle())
            Me.label1EquipmentCode = New Infragistics.Win.Misc.UltraLabel
            Me.textEquipmentCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1EquipmentDescription = New Infragistics.Win.Misc.UltraLabel
            Me.textEquipmentDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1EquipmentIsActive = New Infragistics.Win.Misc.UltraLabel
            Me.checkEquipmentIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Me.label1EquipmentRate = New Infragistics.Win.Misc.UltraLabel
            Me.textEquipmentRate = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            CType(Me.textEquipmentCode, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textEquipmentDescription, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textEquipmentRate, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaEquipmentDataSet1 = New ValtatiaGeneric.aEquipmentDataSet
            CType(Me.dsaEquipmentDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()

            Me.dsaEquipmentDataSet1.DataSetName = "dsaEquipment"
            Me.dsaEquipmentDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")

            Me.bindingSourceaEquipment.DataSource = Me.dsaEquipmentDataSet1
            Me.bindingSourceaEquipment.DataMember = "aEquipment"

            CType(Me.bindingSourceaEquipment, System.ComponentModel.ISupportInitialize).BeginInit()
            '                               
            'labelEquipmentCode
            '
            Me.label1EquipmentCode.Location = New System.Drawing.Point(0, 0)
            Me.label1EquipmentCode.Name = "label1EquipmentCode"
            Me.label1EquipmentCode.TabIndex = 1
            Me.label1EquipmentCode.Tag = "labelEquipmentCode"
            Me.label1EquipmentCode.Text = "Equipment Code:"
            Me.label1EquipmentCode.StyleSetName = "FieldUltraLabel"
            Me.label1EquipmentCode.AutoSize = True
            Me.label1EquipmentCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.label1EquipmentCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1EquipmentCode.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1EquipmentCode.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaEquipment.Controls.Add(Me.label1EquipmentCode, 0, 0)
            Me.layoutManagerformaEquipment.SetColumnSpan(Me.label1EquipmentCode, 1)
            Me.layoutManagerformaEquipment.SetRowSpan(Me.label1EquipmentCode, 1)
            Me.label1EquipmentCode.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1EquipmentCode.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1EquipmentCode.Size = New System.Drawing.Size(121, 23)
            '                               
            'textEquipmentCode
            '
            Me.textEquipmentCode.Location = New System.Drawing.Point(0, 0)
            Me.textEquipmentCode.Name = "textEquipmentCode"
            Me.textEquipmentCode.Tag = "EquipmentCode"
            Me.textEquipmentCode.TabIndex = 0
            Me.textEquipmentCode.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textEquipmentCode.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textEquipmentCode.ReadOnly = False
            Me.textEquipmentCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaEquipment, "EquipmentCode"))
            Me.textEquipmentCode.Multiline = True
            Me.textEquipmentCode.MaxLength = 250
            Me.layoutManagerformaEquipment.Controls.Add(Me.textEquipmentCode, 1, 0)
            Me.layoutManagerformaEquipment.SetColumnSpan(Me.textEquipmentCode, 1)
            Me.layoutManagerformaEquipment.SetRowSpan(Me.textEquipmentCode, 1)
            Me.textEquipmentCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textEquipmentCode.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textEquipmentCode.Size = New System.Drawing.Size(576, 66)
            Me.textEquipmentCode.Dock = System.Windows.Forms.DockStyle.Fill
            '                               
            'labelEquipmentDescription
            '
            Me.label1EquipmentDescription.Location = New System.Drawing.Point(0, 0)
            Me.label1EquipmentDescription.Name = "label1EquipmentDescription"
            Me.label1EquipmentDescription.TabIndex = 1
            Me.label1EquipmentDescription.Tag = "labelEquipmentDescription"
            Me.label1EquipmentDescription.Text = "Equipment Description:"
            Me.label1EquipmentDescription.StyleSetName = "FieldUltraLabel"
            Me.label1EquipmentDescription.AutoSize = True
            Me.label1EquipmentDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.label1EquipmentDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1EquipmentDescription.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1EquipmentDescription.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaEquipment.Controls.Add(Me.label1EquipmentDescription, 0, 1)
            Me.layoutManagerformaEquipment.SetColumnSpan(Me.label1EquipmentDescription, 1)
            Me.layoutManagerformaEquipment.SetRowSpan(Me.label1EquipmentDescription, 1)
            Me.label1EquipmentDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1EquipmentDescription.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1EquipmentDescription.Size = New System.Drawing.Size(160, 23)
            '                               
            'textEquipmentDescription
            '
            Me.textEquipmentDescription.Location = New System.Drawing.Point(0, 0)
            Me.textEquipmentDescription.Name = "textEquipmentDescription"
            Me.textEquipmentDescription.Tag = "EquipmentDescription"
            Me.textEquipmentDescription.TabIndex = 0
            Me.textEquipmentDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textEquipmentDescription.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textEquipmentDescription.ReadOnly = False
            Me.textEquipmentDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaEquipment, "EquipmentDescription"))
            Me.textEquipmentDescription.Multiline = True
            Me.textEquipmentDescription.MaxLength = 250
            Me.layoutManagerformaEquipment.Controls.Add(Me.textEquipmentDescription, 1, 1)
            Me.layoutManagerformaEquipment.SetColumnSpan(Me.textEquipmentDescription, 1)
            Me.layoutManagerformaEquipment.SetRowSpan(Me.textEquipmentDescription, 1)
            Me.textEquipmentDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textEquipmentDescription.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textEquipmentDescription.Size = New System.Drawing.Size(576, 66)
            Me.textEquipmentDescription.Dock = System.Windows.Forms.DockStyle.Fill
            '                               
            'labelEquipmentIsActive
            '
            Me.label1EquipmentIsActive.Location = New System.Drawing.Point(0, 0)
            Me.label1EquipmentIsActive.Name = "label1EquipmentIsActive"
            Me.label1EquipmentIsActive.TabIndex = 1
            Me.label1EquipmentIsActive.Tag = "labelEquipmentIsActive"
            Me.label1EquipmentIsActive.Text = "Equipment Is Active:"
            Me.label1EquipmentIsActive.StyleSetName = "FieldUltraLabel"
            Me.label1EquipmentIsActive.AutoSize = True
            Me.label1EquipmentIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1EquipmentIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1EquipmentIsActive.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1EquipmentIsActive.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaEquipment.Controls.Add(Me.label1EquipmentIsActive, 0, 2)
            Me.layoutManagerformaEquipment.SetColumnSpan(Me.label1EquipmentIsActive, 1)
            Me.layoutManagerformaEquipment.SetRowSpan(Me.label1EquipmentIsActive, 1)
            Me.label1EquipmentIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1EquipmentIsActive.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1EquipmentIsActive.Size = New System.Drawing.Size(144, 23)
            '                               
            'checkEquipmentIsActive
            '
            Me.checkEquipmentIsActive.Location = New System.Drawing.Point(0, 0)
            Me.checkEquipmentIsActive.Name = "checkEquipmentIsActive"
            Me.checkEquipmentIsActive.Tag = "EquipmentIsActive"
            Me.checkEquipmentIsActive.TabIndex = 0
            Me.checkEquipmentIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.checkEquipmentIsActive.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.checkEquipmentIsActive.Enabled = True
            Me.layoutManagerformaEquipment.Controls.Add(Me.checkEquipmentIsActive, 1, 2)
            Me.layoutManagerformaEquipment.SetColumnSpan(Me.checkEquipmentIsActive, 1)
            Me.layoutManagerformaEquipment.SetRowSpan(Me.checkEquipmentIsActive, 1)
            Me.checkEquipmentIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkEquipmentIsActive.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkEquipmentIsActive.Size = New System.Drawing.Size(13, 13)
            '                               
            'labelEquipmentRate
            '
            Me.label1EquipmentRate.Location = New System.Drawing.Point(0, 0)
            Me.label1EquipmentRate.Name = "label1EquipmentRate"
            Me.label1EquipmentRate.TabIndex = 1
            Me.label1EquipmentRate.Tag = "labelEquipmentRate"
            Me.label1EquipmentRate.Text = "Equipment Rate:"
            Me.label1EquipmentRate.StyleSetName = "FieldUltraLabel"
            Me.label1EquipmentRate.AutoSize = True
            Me.label1EquipmentRate.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1EquipmentRate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1EquipmentRate.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1EquipmentRate.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaEquipment.Controls.Add(Me.label1EquipmentRate, 0, 3)
            Me.layoutManagerformaEquipment.SetColumnSpan(Me.label1EquipmentRate, 1)
            Me.layoutManagerformaEquipment.SetRowSpan(Me.label1EquipmentRate, 1)
            Me.label1EquipmentRate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1EquipmentRate.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1EquipmentRate.Size = New System.Drawing.Size(118, 23)
            '                               
            'textEquipmentRate
            '
            Me.textEquipmentRate.Location = New System.Drawing.Point(0, 0)
            Me.textEquipmentRate.Name = "textEquipmentRate"
            Me.textEquipmentRate.Tag = "EquipmentRate"
            Me.textEquipmentRate.TabIndex = 0
            Me.textEquipmentRate.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textEquipmentRate.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textEquipmentRate.ReadOnly = False
            Me.textEquipmentRate.PromptChar = " "c
            AddHandler Me.textEquipmentRate.Enter, AddressOf Me.numericEditor_Enter
            Me.textEquipmentRate.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaEquipment, "EquipmentRate"))
            Me.textEquipmentRate.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textEquipmentRate.MaxValue = New Decimal(-1, -1, -1, False, CByte(0))
            Me.textEquipmentRate.MinValue = New Decimal(-1, -1, -1, True, CByte(0))
            Me.textEquipmentRate.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaEquipment.Controls.Add(Me.textEquipmentRate, 1, 3)
            Me.layoutManagerformaEquipment.SetColumnSpan(Me.textEquipmentRate, 1)
            Me.layoutManagerformaEquipment.SetRowSpan(Me.textEquipmentRate, 1)
            Me.textEquipmentRate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textEquipmentRate.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textEquipmentRate.Size = New System.Drawing.Size(89, 22)
            '
            'aEquipmentFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformaEquipment)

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
            Me.errorProvider1.DataSource = Me.bindingSourceaEquipment
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1

            '
            'aEquipmentFormUserControl
            '
            Me.Name = "aEquipmentFormUserControl"
            Me.Text = "aEquipment"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf Me.aEquipmentFormUserControl_Load

            Me.layoutManagerformaEquipment.ResumeLayout(False)
            Me.layoutManagerformaEquipment.PerformLayout()
            CType(Me.bindingSourceaEquipment, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textEquipmentCode, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textEquipmentDescription, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textEquipmentRate, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaEquipmentDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub

#End Region

    End Class

End Namespace
