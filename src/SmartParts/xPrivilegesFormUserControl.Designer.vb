Namespace SmartParts
Partial Class xPrivilegesFormUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xPrivilegesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourcexPrivileges = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourcexPrivileges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformxPrivileges = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformxPrivileges.SuspendLayout()
        Me.layoutManagerformxPrivileges.AutoSize = True
        Me.layoutManagerformxPrivileges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxPrivileges.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxPrivileges.AutoScroll = False
        Me.layoutManagerformxPrivileges.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxPrivileges.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxPrivileges.ColumnCount = 2
        Me.layoutManagerformxPrivileges.RowCount = 3
        Me.layoutManagerformxPrivileges.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxPrivileges.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxPrivileges.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxPrivileges.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxPrivileges.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1PrivilegeLevel = New Infragistics.Win.Misc.UltraLabel()
        Me.textPrivilegeLevel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1PrivilegeDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.textPrivilegeDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.textPrivilegeLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textPrivilegeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxPrivilegesDataSet1 = New ValtatiaGeneric.xPrivilegesDataSet()
        CType(Me.dsxPrivilegesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsxPrivilegesDataSet1
        '
        Me.dsxPrivilegesDataSet1.DataSetName = "dsxPrivileges"
        Me.dsxPrivilegesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourcexPrivileges
        '
        Me.bindingSourcexPrivileges.DataSource = Me.dsxPrivilegesDataSet1
        Me.bindingSourcexPrivileges.DataMember = "xPrivileges"
        CType(Me.bindingSourcexPrivileges, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1PrivilegeLevel
        '
        Me.label1PrivilegeLevel.Location = New System.Drawing.Point(0, 0)
        Me.label1PrivilegeLevel.Name = "label1PrivilegeLevel"
        Me.label1PrivilegeLevel.TabIndex = 1
        Me.label1PrivilegeLevel.Tag = "labelPrivilegeLevel"
        Me.label1PrivilegeLevel.Text = "Privilege Level:"
        Me.label1PrivilegeLevel.StyleSetName = "FieldUltraLabel"
        Me.label1PrivilegeLevel.AutoSize = True
        Me.label1PrivilegeLevel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PrivilegeLevel.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PrivilegeLevel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PrivilegeLevel.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxPrivileges.Controls.Add(Me.label1PrivilegeLevel, 0, 0)
        Me.layoutManagerformxPrivileges.SetColumnSpan(Me.label1PrivilegeLevel, 1)
        Me.layoutManagerformxPrivileges.SetRowSpan(Me.label1PrivilegeLevel, 1)
        Me.label1PrivilegeLevel.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PrivilegeLevel.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PrivilegeLevel.Size = New System.Drawing.Size(110, 23)
        '
        'textPrivilegeLevel
        '
        Me.textPrivilegeLevel.Location = New System.Drawing.Point(0, 0)
        Me.textPrivilegeLevel.Name = "textPrivilegeLevel"
        Me.textPrivilegeLevel.Tag = "PrivilegeLevel"
        Me.textPrivilegeLevel.TabIndex = 0
        Me.textPrivilegeLevel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.textPrivilegeLevel.ReadOnly = False
        Me.textPrivilegeLevel.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.textPrivilegeLevel.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourcexPrivileges, "PrivilegeLevel"))
        Me.textPrivilegeLevel.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textPrivilegeLevel.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformxPrivileges.Controls.Add(Me.textPrivilegeLevel, 1, 0)
        Me.layoutManagerformxPrivileges.SetColumnSpan(Me.textPrivilegeLevel, 1)
        Me.layoutManagerformxPrivileges.SetRowSpan(Me.textPrivilegeLevel, 1)
        Me.textPrivilegeLevel.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPrivilegeLevel.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textPrivilegeLevel.Size = New System.Drawing.Size(51, 22)
        '
        'label1PrivilegeDescription
        '
        Me.label1PrivilegeDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1PrivilegeDescription.Name = "label1PrivilegeDescription"
        Me.label1PrivilegeDescription.TabIndex = 1
        Me.label1PrivilegeDescription.Tag = "labelPrivilegeDescription"
        Me.label1PrivilegeDescription.Text = "Privilege Description:"
        Me.label1PrivilegeDescription.StyleSetName = "FieldUltraLabel"
        Me.label1PrivilegeDescription.AutoSize = True
        Me.label1PrivilegeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1PrivilegeDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1PrivilegeDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1PrivilegeDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxPrivileges.Controls.Add(Me.label1PrivilegeDescription, 0, 1)
        Me.layoutManagerformxPrivileges.SetColumnSpan(Me.label1PrivilegeDescription, 1)
        Me.layoutManagerformxPrivileges.SetRowSpan(Me.label1PrivilegeDescription, 1)
        Me.label1PrivilegeDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1PrivilegeDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1PrivilegeDescription.Size = New System.Drawing.Size(148, 23)
        '
        'textPrivilegeDescription
        '
        Me.textPrivilegeDescription.Location = New System.Drawing.Point(0, 0)
        Me.textPrivilegeDescription.Name = "textPrivilegeDescription"
        Me.textPrivilegeDescription.Tag = "PrivilegeDescription"
        Me.textPrivilegeDescription.TabIndex = 0
        Me.textPrivilegeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.textPrivilegeDescription.ReadOnly = False
        Me.textPrivilegeDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexPrivileges, "PrivilegeDescription"))
        Me.textPrivilegeDescription.MaxLength = 50
        Me.layoutManagerformxPrivileges.Controls.Add(Me.textPrivilegeDescription, 1, 1)
        Me.layoutManagerformxPrivileges.SetColumnSpan(Me.textPrivilegeDescription, 1)
        Me.layoutManagerformxPrivileges.SetRowSpan(Me.textPrivilegeDescription, 1)
        Me.textPrivilegeDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textPrivilegeDescription.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textPrivilegeDescription.Size = New System.Drawing.Size(366, 22)
        '
        'xPrivilegesFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformxPrivileges)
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
        Me.errorProvider1.DataSource = Me.bindingSourcexPrivileges
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'xPrivilegesFormUserControl
        '
        Me.Name = "xPrivilegesFormUserControl"
        Me.Text = "xPrivileges"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.xPrivilegesFormUserControl_Load
        Me.layoutManagerformxPrivileges.ResumeLayout(False)
        Me.layoutManagerformxPrivileges.PerformLayout()
        CType(Me.bindingSourcexPrivileges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPrivilegeLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textPrivilegeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxPrivilegesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private bindingSourcexPrivileges As System.Windows.Forms.BindingSource
    Protected layoutManagerformxPrivileges As System.Windows.Forms.TableLayoutPanel
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Protected WithEvents label1PrivilegeLevel As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPrivilegeLevel As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1PrivilegeDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textPrivilegeDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
End Namespace
