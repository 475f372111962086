Namespace SmartParts

    Partial Class xConfigurationsFormUserControl
        Inherits System.Windows.Forms.UserControl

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
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xConfigurationsFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu
            Me.SetNullItem = New System.Windows.Forms.MenuItem
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourcexConfigurations = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourcexConfigurations, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformxConfigurations = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformxConfigurations.SuspendLayout()
            Me.layoutManagerformxConfigurations.AutoSize = True
            Me.layoutManagerformxConfigurations.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformxConfigurations.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformxConfigurations.AutoScroll = False
            Me.layoutManagerformxConfigurations.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformxConfigurations.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformxConfigurations.ColumnCount = 2
            Me.layoutManagerformxConfigurations.RowCount = 4
            Me.layoutManagerformxConfigurations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxConfigurations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxConfigurations.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxConfigurations.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxConfigurations.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxConfigurations.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1ConfigurationKey = New Infragistics.Win.Misc.UltraLabel
            Me.textConfigurationKey = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ConfigurationValue = New Infragistics.Win.Misc.UltraLabel
            Me.textConfigurationValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1ConfigurationPC = New Infragistics.Win.Misc.UltraLabel
            Me.textConfigurationPC = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            CType(Me.textConfigurationKey, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textConfigurationValue, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textConfigurationPC, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsxConfigurationsDataSet1 = New ValtatiaGeneric.xConfigurationsDataSet
            CType(Me.dsxConfigurationsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsxConfigurationsDataSet1
            '
            Me.dsxConfigurationsDataSet1.DataSetName = "dsxConfigurations"
            Me.dsxConfigurationsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourcexConfigurations
            '
            Me.bindingSourcexConfigurations.DataSource = Me.dsxConfigurationsDataSet1
            Me.bindingSourcexConfigurations.DataMember = "xConfigurations"
            CType(Me.bindingSourcexConfigurations, System.ComponentModel.ISupportInitialize).EndInit()
            '
            'label1ConfigurationKey
            '
            Me.label1ConfigurationKey.Location = New System.Drawing.Point(0, 0)
            Me.label1ConfigurationKey.Name = "label1ConfigurationKey"
            Me.label1ConfigurationKey.TabIndex = 1
            Me.label1ConfigurationKey.Tag = "labelConfigurationKey"
            Me.label1ConfigurationKey.Text = "Configuration Key:"
            Me.label1ConfigurationKey.StyleSetName = "FieldUltraLabel"
            Me.label1ConfigurationKey.AutoSize = True
            Me.label1ConfigurationKey.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ConfigurationKey.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ConfigurationKey.Appearance.Image = CType(resources.GetObject("pictureBoxKey.Image"), Object)
            Me.label1ConfigurationKey.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            Me.label1ConfigurationKey.ImageSize = New System.Drawing.Size(7, 10)
            Me.label1ConfigurationKey.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ConfigurationKey.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxConfigurations.Controls.Add(Me.label1ConfigurationKey, 0, 0)
            Me.layoutManagerformxConfigurations.SetColumnSpan(Me.label1ConfigurationKey, 1)
            Me.layoutManagerformxConfigurations.SetRowSpan(Me.label1ConfigurationKey, 1)
            Me.label1ConfigurationKey.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ConfigurationKey.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ConfigurationKey.Size = New System.Drawing.Size(128, 23)
            '
            'textConfigurationKey
            '
            Me.textConfigurationKey.Location = New System.Drawing.Point(0, 0)
            Me.textConfigurationKey.Name = "textConfigurationKey"
            Me.textConfigurationKey.Tag = "ConfigurationKey"
            Me.textConfigurationKey.TabIndex = 0
            Me.textConfigurationKey.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textConfigurationKey.MouseEnter, AddressOf mouseEnter_Text
            textConfigurationKey.ReadOnly = False
            Me.textConfigurationKey.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexConfigurations, "ConfigurationKey"))
            textConfigurationKey.MaxLength = 50
            Me.layoutManagerformxConfigurations.Controls.Add(Me.textConfigurationKey, 1, 0)
            Me.layoutManagerformxConfigurations.SetColumnSpan(Me.textConfigurationKey, 1)
            Me.layoutManagerformxConfigurations.SetRowSpan(Me.textConfigurationKey, 1)
            Me.textConfigurationKey.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textConfigurationKey.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textConfigurationKey.Size = New System.Drawing.Size(366, 22)
            '
            'label1ConfigurationValue
            '
            Me.label1ConfigurationValue.Location = New System.Drawing.Point(0, 0)
            Me.label1ConfigurationValue.Name = "label1ConfigurationValue"
            Me.label1ConfigurationValue.TabIndex = 1
            Me.label1ConfigurationValue.Tag = "labelConfigurationValue"
            Me.label1ConfigurationValue.Text = "Configuration Value:"
            Me.label1ConfigurationValue.StyleSetName = "FieldUltraLabel"
            Me.label1ConfigurationValue.AutoSize = True
            Me.label1ConfigurationValue.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1ConfigurationValue.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ConfigurationValue.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ConfigurationValue.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxConfigurations.Controls.Add(Me.label1ConfigurationValue, 0, 1)
            Me.layoutManagerformxConfigurations.SetColumnSpan(Me.label1ConfigurationValue, 1)
            Me.layoutManagerformxConfigurations.SetRowSpan(Me.label1ConfigurationValue, 1)
            Me.label1ConfigurationValue.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ConfigurationValue.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ConfigurationValue.Size = New System.Drawing.Size(142, 23)
            '
            'textConfigurationValue
            '
            Me.textConfigurationValue.Location = New System.Drawing.Point(0, 0)
            Me.textConfigurationValue.Name = "textConfigurationValue"
            Me.textConfigurationValue.Tag = "ConfigurationValue"
            Me.textConfigurationValue.TabIndex = 0
            Me.textConfigurationValue.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textConfigurationValue.MouseEnter, AddressOf mouseEnter_Text
            textConfigurationValue.ReadOnly = False
            Me.textConfigurationValue.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexConfigurations, "ConfigurationValue"))
            textConfigurationValue.Multiline = True
            textConfigurationValue.MaxLength = 250
            Me.layoutManagerformxConfigurations.Controls.Add(Me.textConfigurationValue, 1, 1)
            Me.layoutManagerformxConfigurations.SetColumnSpan(Me.textConfigurationValue, 1)
            Me.layoutManagerformxConfigurations.SetRowSpan(Me.textConfigurationValue, 1)
            Me.textConfigurationValue.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textConfigurationValue.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textConfigurationValue.Size = New System.Drawing.Size(576, 66)
            Me.textConfigurationValue.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1ConfigurationPC
            '
            Me.label1ConfigurationPC.Location = New System.Drawing.Point(0, 0)
            Me.label1ConfigurationPC.Name = "label1ConfigurationPC"
            Me.label1ConfigurationPC.TabIndex = 1
            Me.label1ConfigurationPC.Tag = "labelConfigurationPC"
            Me.label1ConfigurationPC.Text = "Configuration PC:"
            Me.label1ConfigurationPC.StyleSetName = "FieldUltraLabel"
            Me.label1ConfigurationPC.AutoSize = True
            Me.label1ConfigurationPC.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ConfigurationPC.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ConfigurationPC.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1ConfigurationPC.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxConfigurations.Controls.Add(Me.label1ConfigurationPC, 0, 2)
            Me.layoutManagerformxConfigurations.SetColumnSpan(Me.label1ConfigurationPC, 1)
            Me.layoutManagerformxConfigurations.SetRowSpan(Me.label1ConfigurationPC, 1)
            Me.label1ConfigurationPC.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ConfigurationPC.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ConfigurationPC.Size = New System.Drawing.Size(124, 23)
            '
            'textConfigurationPC
            '
            Me.textConfigurationPC.Location = New System.Drawing.Point(0, 0)
            Me.textConfigurationPC.Name = "textConfigurationPC"
            Me.textConfigurationPC.Tag = "ConfigurationPC"
            Me.textConfigurationPC.TabIndex = 0
            Me.textConfigurationPC.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textConfigurationPC.MouseEnter, AddressOf mouseEnter_Text
            textConfigurationPC.ReadOnly = False
            Me.textConfigurationPC.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexConfigurations, "ConfigurationPC"))
            textConfigurationPC.MaxLength = 50
            Me.layoutManagerformxConfigurations.Controls.Add(Me.textConfigurationPC, 1, 2)
            Me.layoutManagerformxConfigurations.SetColumnSpan(Me.textConfigurationPC, 1)
            Me.layoutManagerformxConfigurations.SetRowSpan(Me.textConfigurationPC, 1)
            Me.textConfigurationPC.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textConfigurationPC.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textConfigurationPC.Size = New System.Drawing.Size(366, 22)
            '
            'xConfigurationsFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformxConfigurations)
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
            Me.errorProvider1.DataSource = Me.bindingSourcexConfigurations
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'xConfigurationsFormUserControl
            '
            Me.Name = "xConfigurationsFormUserControl"
            MyBase.Text = "xConfigurations"
            MyBase.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf xConfigurationsFormUserControl_Load
            Me.layoutManagerformxConfigurations.ResumeLayout(False)
            Me.layoutManagerformxConfigurations.PerformLayout()
            CType(Me.bindingSourcexConfigurations, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textConfigurationKey, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textConfigurationValue, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textConfigurationPC, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsxConfigurationsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

#Region "Controls Declaration"
        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Private bindingSourcexConfigurations As System.Windows.Forms.BindingSource
        Protected layoutManagerformxConfigurations As System.Windows.Forms.TableLayoutPanel
#Region "Controls Declaration Generics"

        Protected WithEvents label1ConfigurationKey As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textConfigurationKey As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1ConfigurationValue As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textConfigurationValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1ConfigurationPC As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textConfigurationPC As Infragistics.Win.UltraWinEditors.UltraTextEditor
#End Region
#End Region

    End Class

End Namespace
