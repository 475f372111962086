Namespace SmartParts
Partial Class xAddressTypesFormUserControl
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
    Private components As System.ComponentModel.IContainer


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xAddressTypesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourcexAddressTypes = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourcexAddressTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformxAddressTypes = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformxAddressTypes.SuspendLayout()
        Me.layoutManagerformxAddressTypes.AutoSize = True
        Me.layoutManagerformxAddressTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxAddressTypes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxAddressTypes.AutoScroll = False
        Me.layoutManagerformxAddressTypes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxAddressTypes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxAddressTypes.ColumnCount = 2
        Me.layoutManagerformxAddressTypes.RowCount = 3
        Me.layoutManagerformxAddressTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxAddressTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxAddressTypes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxAddressTypes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxAddressTypes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1AddressTypeName = New Infragistics.Win.Misc.UltraLabel()
        Me.textAddressTypeName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1AddressTypeShow = New Infragistics.Win.Misc.UltraLabel()
        Me.checkAddressTypeShow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.textAddressTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxAddressTypesDataSet1 = New ValtatiaGeneric.xAddressTypesDataSet()
        CType(Me.dsxAddressTypesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsxAddressTypesDataSet1
        '
        Me.dsxAddressTypesDataSet1.DataSetName = "dsxAddressTypes"
        Me.dsxAddressTypesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourcexAddressTypes
        '
        Me.bindingSourcexAddressTypes.DataSource = Me.dsxAddressTypesDataSet1
        Me.bindingSourcexAddressTypes.DataMember = "xAddressTypes"
        CType(Me.bindingSourcexAddressTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1AddressTypeName
        '
        Me.label1AddressTypeName.Location = New System.Drawing.Point(0, 0)
        Me.label1AddressTypeName.Name = "label1AddressTypeName"
        Me.label1AddressTypeName.TabIndex = 1
        Me.label1AddressTypeName.Tag = "labelAddressTypeName"
        Me.label1AddressTypeName.Text = "Address Type Name:"
        Me.label1AddressTypeName.StyleSetName = "FieldUltraLabel"
        Me.label1AddressTypeName.AutoSize = True
        Me.label1AddressTypeName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1AddressTypeName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1AddressTypeName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1AddressTypeName.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxAddressTypes.Controls.Add(Me.label1AddressTypeName, 0, 0)
        Me.layoutManagerformxAddressTypes.SetColumnSpan(Me.label1AddressTypeName, 1)
        Me.layoutManagerformxAddressTypes.SetRowSpan(Me.label1AddressTypeName, 1)
        Me.label1AddressTypeName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1AddressTypeName.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1AddressTypeName.Size = New System.Drawing.Size(142, 23)
        '
        'textAddressTypeName
        '
        Me.textAddressTypeName.Location = New System.Drawing.Point(0, 0)
        Me.textAddressTypeName.Name = "textAddressTypeName"
        Me.textAddressTypeName.Tag = "AddressTypeName"
        Me.textAddressTypeName.TabIndex = 0
        Me.textAddressTypeName.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textAddressTypeName.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textAddressTypeName.ReadOnly = False
        Me.textAddressTypeName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexAddressTypes, "AddressTypeName"))
        Me.textAddressTypeName.MaxLength = 50
        Me.layoutManagerformxAddressTypes.Controls.Add(Me.textAddressTypeName, 1, 0)
        Me.layoutManagerformxAddressTypes.SetColumnSpan(Me.textAddressTypeName, 1)
        Me.layoutManagerformxAddressTypes.SetRowSpan(Me.textAddressTypeName, 1)
        Me.textAddressTypeName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textAddressTypeName.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textAddressTypeName.Size = New System.Drawing.Size(366, 22)
        '
        'label1AddressTypeShow
        '
        Me.label1AddressTypeShow.Location = New System.Drawing.Point(0, 0)
        Me.label1AddressTypeShow.Name = "label1AddressTypeShow"
        Me.label1AddressTypeShow.TabIndex = 1
        Me.label1AddressTypeShow.Tag = "labelAddressTypeShow"
        Me.label1AddressTypeShow.Text = "Address Type Show:"
        Me.label1AddressTypeShow.StyleSetName = "FieldUltraLabel"
        Me.label1AddressTypeShow.AutoSize = True
        Me.label1AddressTypeShow.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1AddressTypeShow.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1AddressTypeShow.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1AddressTypeShow.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxAddressTypes.Controls.Add(Me.label1AddressTypeShow, 0, 1)
        Me.layoutManagerformxAddressTypes.SetColumnSpan(Me.label1AddressTypeShow, 1)
        Me.layoutManagerformxAddressTypes.SetRowSpan(Me.label1AddressTypeShow, 1)
        Me.label1AddressTypeShow.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1AddressTypeShow.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1AddressTypeShow.Size = New System.Drawing.Size(140, 23)
        '
        'checkAddressTypeShow
        '
        Me.checkAddressTypeShow.Location = New System.Drawing.Point(0, 0)
        Me.checkAddressTypeShow.Name = "checkAddressTypeShow"
        Me.checkAddressTypeShow.Tag = "AddressTypeShow"
        Me.checkAddressTypeShow.TabIndex = 0
        Me.checkAddressTypeShow.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkAddressTypeShow.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkAddressTypeShow.Enabled = True
        Me.layoutManagerformxAddressTypes.Controls.Add(Me.checkAddressTypeShow, 1, 1)
        Me.layoutManagerformxAddressTypes.SetColumnSpan(Me.checkAddressTypeShow, 1)
        Me.layoutManagerformxAddressTypes.SetRowSpan(Me.checkAddressTypeShow, 1)
        Me.checkAddressTypeShow.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkAddressTypeShow.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkAddressTypeShow.Size = New System.Drawing.Size(13, 13)
        '
        'xAddressTypesFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformxAddressTypes)
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        '
        'contextMenu1
        '
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourcexAddressTypes
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'xAddressTypesFormUserControl
        '
        Me.Name = "xAddressTypesFormUserControl"
        Me.Text = "xAddressTypes"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.xAddressTypesFormUserControl_Load
        Me.layoutManagerformxAddressTypes.ResumeLayout(False)
        Me.layoutManagerformxAddressTypes.PerformLayout()
        CType(Me.bindingSourcexAddressTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textAddressTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxAddressTypesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourcexAddressTypes As System.Windows.Forms.BindingSource
    Protected layoutManagerformxAddressTypes As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1AddressTypeName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textAddressTypeName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1AddressTypeShow As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkAddressTypeShow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private dsxAddressTypesDataSet1 As ValtatiaGeneric.xAddressTypesDataSet

End Class
End Namespace
