Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Namespace SmartParts
Partial Class xLicenseServerFormUserControl
    Inherits System.Windows.Forms.UserControl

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
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xLicenseServerFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourcexLicenseServer = New System.Windows.Forms.BindingSource(Me.components)

        CType(Me.bindingSourcexLicenseServer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformxLicenseServer = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxLicenseServer.SuspendLayout()
        Me.layoutManagerformxLicenseServer.AutoSize = True
        Me.layoutManagerformxLicenseServer.Dock = DockStyle.Fill
        Me.layoutManagerformxLicenseServer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxLicenseServer.AutoScroll = False
        Me.layoutManagerformxLicenseServer.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxLicenseServer.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxLicenseServer.ColumnCount = 2
        Me.layoutManagerformxLicenseServer.RowCount = 4
        Me.layoutManagerformxLicenseServer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxLicenseServer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxLicenseServer.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxLicenseServer.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxLicenseServer.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxLicenseServer.RowStyles.Add(New System.Windows.Forms.RowStyle)

        Me.label1LicenseServerKey = New Infragistics.Win.Misc.UltraLabel
        Me.textLicenseServerKey = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1LicenseServerValue = New Infragistics.Win.Misc.UltraLabel
        Me.textLicenseServerValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1LicenseServerDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerLicenseServerDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        CType(Me.textLicenseServerKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textLicenseServerValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxLicenseServerDataSet1 = New ValtatiaGeneric.xLicenseServerDataSet
        CType(Me.dsxLicenseServerDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        '
        'dsxLicenseServerDataSet1
        '
        Me.dsxLicenseServerDataSet1.DataSetName = "dsxLicenseServer"
        Me.dsxLicenseServerDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourcexLicenseServer
        '
        Me.bindingSourcexLicenseServer.DataSource = Me.dsxLicenseServerDataSet1
        Me.bindingSourcexLicenseServer.DataMember = "xLicenseServer"
        CType(Me.bindingSourcexLicenseServer, System.ComponentModel.ISupportInitialize).BeginInit()

        'label1LicenseServerKey
        '
        Me.label1LicenseServerKey.Location = New System.Drawing.Point(0, 0)
        Me.label1LicenseServerKey.Name = "label1LicenseServerKey"
        Me.label1LicenseServerKey.TabIndex = 1
        Me.label1LicenseServerKey.Tag = "labelLicenseServerKey"
        Me.label1LicenseServerKey.Text = "License Server Key:"
        Me.label1LicenseServerKey.StyleSetName = "FieldUltraLabel"

        Me.label1LicenseServerKey.AutoSize = True
        Me.label1LicenseServerKey.Anchor = AnchorStyles.Left Or AnchorStyles.Top
        Me.label1LicenseServerKey.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1LicenseServerKey.Appearance.Image = resources.GetObject("pictureBoxKey.Image")
        Me.label1LicenseServerKey.Appearance.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.label1LicenseServerKey.ImageSize = New System.Drawing.Size(7, 10)
        Me.label1LicenseServerKey.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1LicenseServerKey.BackColor = System.Drawing.Color.Transparent
        '
        'layoutManagerformxLicenseServer 
        '
        Me.layoutManagerformxLicenseServer.Controls.Add(Me.label1LicenseServerKey, 0, 0)

        Me.layoutManagerformxLicenseServer.SetColumnSpan(Me.label1LicenseServerKey, 1)
        Me.layoutManagerformxLicenseServer.SetRowSpan(Me.label1LicenseServerKey, 1)
        Me.label1LicenseServerKey.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1LicenseServerKey.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1LicenseServerKey.Size = New System.Drawing.Size(133, 23)
        '
        'textLicenseServerKey
        '
        Me.textLicenseServerKey.Location = New System.Drawing.Point(0, 0)
        Me.textLicenseServerKey.Name = "textLicenseServerKey"
        Me.textLicenseServerKey.Tag = "LicenseServerKey"
        Me.textLicenseServerKey.TabIndex = 0
        Me.textLicenseServerKey.Anchor = AnchorStyles.Left
        AddHandler Me.textLicenseServerKey.MouseEnter, AddressOf mouseEnter_Text
        Me.textLicenseServerKey.ReadOnly = False
        Me.textLicenseServerKey.DataBindings.Add(New System.Windows.Forms.Binding("Text", bindingSourcexLicenseServer, "LicenseServerKey"))
        Me.textLicenseServerKey.Multiline = True
        Me.textLicenseServerKey.MaxLength = 250
        Me.layoutManagerformxLicenseServer.Controls.Add(Me.textLicenseServerKey, 1, 0)


        Me.layoutManagerformxLicenseServer.SetColumnSpan(Me.textLicenseServerKey, 1)
        Me.layoutManagerformxLicenseServer.SetRowSpan(Me.textLicenseServerKey, 1)
        Me.textLicenseServerKey.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textLicenseServerKey.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textLicenseServerKey.Size = New System.Drawing.Size(576, 66)
        Me.textLicenseServerKey.Dock = DockStyle.Fill
        '
        'label1LicenseServerValue
        '
        Me.label1LicenseServerValue.Location = New System.Drawing.Point(0, 0)
        Me.label1LicenseServerValue.Name = "label1LicenseServerValue"
        Me.label1LicenseServerValue.TabIndex = 1
        Me.label1LicenseServerValue.Tag = "labelLicenseServerValue"
        Me.label1LicenseServerValue.Text = "License Server Value:"
        Me.label1LicenseServerValue.StyleSetName = "FieldUltraLabel"

        Me.label1LicenseServerValue.AutoSize = True
        Me.label1LicenseServerValue.Anchor = AnchorStyles.Left Or AnchorStyles.Top
        Me.label1LicenseServerValue.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1LicenseServerValue.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1LicenseServerValue.BackColor = System.Drawing.Color.Transparent
        '
        'layoutManagerformxLicenseServer 
        '
        Me.layoutManagerformxLicenseServer.Controls.Add(Me.label1LicenseServerValue, 0, 1)

        Me.layoutManagerformxLicenseServer.SetColumnSpan(Me.label1LicenseServerValue, 1)
        Me.layoutManagerformxLicenseServer.SetRowSpan(Me.label1LicenseServerValue, 1)
        Me.label1LicenseServerValue.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1LicenseServerValue.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1LicenseServerValue.Size = New System.Drawing.Size(148, 23)
        '
        'textLicenseServerValue
        '
        Me.textLicenseServerValue.Location = New System.Drawing.Point(0, 0)
        Me.textLicenseServerValue.Name = "textLicenseServerValue"
        Me.textLicenseServerValue.Tag = "LicenseServerValue"
        Me.textLicenseServerValue.TabIndex = 0
        Me.textLicenseServerValue.Anchor = AnchorStyles.Left
        AddHandler Me.textLicenseServerValue.MouseEnter, AddressOf mouseEnter_Text
        Me.textLicenseServerValue.ReadOnly = False
        Me.textLicenseServerValue.DataBindings.Add(New System.Windows.Forms.Binding("Text", bindingSourcexLicenseServer, "LicenseServerValue"))
        Me.textLicenseServerValue.Multiline = True
        Me.textLicenseServerValue.MaxLength = 250
        Me.layoutManagerformxLicenseServer.Controls.Add(Me.textLicenseServerValue, 1, 1)


        Me.layoutManagerformxLicenseServer.SetColumnSpan(Me.textLicenseServerValue, 1)
        Me.layoutManagerformxLicenseServer.SetRowSpan(Me.textLicenseServerValue, 1)
        Me.textLicenseServerValue.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textLicenseServerValue.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textLicenseServerValue.Size = New System.Drawing.Size(576, 66)
        Me.textLicenseServerValue.Dock = DockStyle.Fill
        '
        'label1LicenseServerDate
        '
        Me.label1LicenseServerDate.Location = New System.Drawing.Point(0, 0)
        Me.label1LicenseServerDate.Name = "label1LicenseServerDate"
        Me.label1LicenseServerDate.TabIndex = 1
        Me.label1LicenseServerDate.Tag = "labelLicenseServerDate"
        Me.label1LicenseServerDate.Text = "License Server Date:"
        Me.label1LicenseServerDate.StyleSetName = "FieldUltraLabel"

        Me.label1LicenseServerDate.AutoSize = True
        Me.label1LicenseServerDate.Anchor = AnchorStyles.Left
        Me.label1LicenseServerDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1LicenseServerDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1LicenseServerDate.BackColor = System.Drawing.Color.Transparent
        '
        'layoutManagerformxLicenseServer 
        '
        Me.layoutManagerformxLicenseServer.Controls.Add(Me.label1LicenseServerDate, 0, 2)

        Me.layoutManagerformxLicenseServer.SetColumnSpan(Me.label1LicenseServerDate, 1)
        Me.layoutManagerformxLicenseServer.SetRowSpan(Me.label1LicenseServerDate, 1)
        Me.label1LicenseServerDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1LicenseServerDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1LicenseServerDate.Size = New System.Drawing.Size(142, 23)
        '
        'datePickerLicenseServerDate
        '
        Me.datePickerLicenseServerDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerLicenseServerDate.Name = "datePickerLicenseServerDate"
        Me.datePickerLicenseServerDate.Tag = "LicenseServerDate"
        Me.datePickerLicenseServerDate.TabIndex = 0
        Me.datePickerLicenseServerDate.Anchor = AnchorStyles.Left
        AddHandler Me.datePickerLicenseServerDate.MouseEnter, AddressOf mouseEnter_Text
        Me.datePickerLicenseServerDate.Enabled = True
        Me.layoutManagerformxLicenseServer.Controls.Add(Me.datePickerLicenseServerDate, 1, 2)

        Me.layoutManagerformxLicenseServer.SetColumnSpan(Me.datePickerLicenseServerDate, 1)
        Me.layoutManagerformxLicenseServer.SetRowSpan(Me.datePickerLicenseServerDate, 1)
        Me.datePickerLicenseServerDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerLicenseServerDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerLicenseServerDate.Size = New System.Drawing.Size(100, 22)
        Me.Controls.Add(Me.layoutManagerformxLicenseServer)

        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, New System.EventHandler(AddressOf Me.SetNullItem_Click)
        AddHandler Me.contextMenu1.Popup, New System.EventHandler(AddressOf Me.contextMenu1_Popup)
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourcexLicenseServer
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'xLicenseServerFormUserControl
        '
        Me.Name = "xLicenseServerFormUserControl"
        Me.Text = "xLicenseServer"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.xLicenseServerFormUserControl_Load
        Me.layoutManagerformxLicenseServer.ResumeLayout(False)
        Me.layoutManagerformxLicenseServer.PerformLayout()
        CType(Me.bindingSourcexLicenseServer, System.ComponentModel.ISupportInitialize).EndInit()

        CType(Me.textLicenseServerKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textLicenseServerValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxLicenseServerDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip

    Private WithEvents errorProvider1 As ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourcexLicenseServer As System.Windows.Forms.BindingSource

    Protected layoutManagerformxLicenseServer As System.Windows.Forms.TableLayoutPanel

    Protected WithEvents label1LicenseServerKey As UltraLabel
    Protected WithEvents textLicenseServerKey As UltraTextEditor

    Protected WithEvents label1LicenseServerValue As UltraLabel
    Protected WithEvents textLicenseServerValue As UltraTextEditor

    Protected WithEvents label1LicenseServerDate As UltraLabel
    Protected WithEvents datePickerLicenseServerDate As UltraDateTimeEditor
End Class
End Namespace
