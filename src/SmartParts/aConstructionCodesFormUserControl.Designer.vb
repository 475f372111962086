Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Class aConstructionCodesFormUserControl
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aConstructionCodesFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaConstructionCodes = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaConstructionCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaConstructionCodes = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaConstructionCodes.SuspendLayout()
        Me.layoutManagerformaConstructionCodes.AutoSize = True
        Me.layoutManagerformaConstructionCodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaConstructionCodes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaConstructionCodes.AutoScroll = False
        Me.layoutManagerformaConstructionCodes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaConstructionCodes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaConstructionCodes.ColumnCount = 2
        Me.layoutManagerformaConstructionCodes.RowCount = 2
        Me.layoutManagerformaConstructionCodes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaConstructionCodes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaConstructionCodes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaConstructionCodes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1ConstructionCodeDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textConstructionCodeDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textConstructionCodeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaConstructionCodesDataSet1 = New ValtatiaGeneric.aConstructionCodesDataSet
        CType(Me.dsaConstructionCodesDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaConstructionCodesDataSet1
        '
        Me.dsaConstructionCodesDataSet1.DataSetName = "dsaConstructionCodes"
        Me.dsaConstructionCodesDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaConstructionCodes
        '
        Me.bindingSourceaConstructionCodes.DataSource = Me.dsaConstructionCodesDataSet1
        Me.bindingSourceaConstructionCodes.DataMember = "aConstructionCodes"
        CType(Me.bindingSourceaConstructionCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1ConstructionCodeDescription
        '
        Me.label1ConstructionCodeDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1ConstructionCodeDescription.Name = "label1ConstructionCodeDescription"
        Me.label1ConstructionCodeDescription.TabIndex = 1
        Me.label1ConstructionCodeDescription.Tag = "labelConstructionCodeDescription"
        Me.label1ConstructionCodeDescription.Text = "Construction Code Description:"
        Me.label1ConstructionCodeDescription.StyleSetName = "FieldUltraLabel"
        Me.label1ConstructionCodeDescription.AutoSize = True
        Me.label1ConstructionCodeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ConstructionCodeDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1ConstructionCodeDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ConstructionCodeDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaConstructionCodes.Controls.Add(Me.label1ConstructionCodeDescription, 0, 0)
        Me.layoutManagerformaConstructionCodes.SetColumnSpan(Me.label1ConstructionCodeDescription, 1)
        Me.layoutManagerformaConstructionCodes.SetRowSpan(Me.label1ConstructionCodeDescription, 1)
        Me.label1ConstructionCodeDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ConstructionCodeDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ConstructionCodeDescription.Size = New System.Drawing.Size(208, 23)
        '
        'textConstructionCodeDescription
        '
        Me.textConstructionCodeDescription.Location = New System.Drawing.Point(0, 0)
        Me.textConstructionCodeDescription.Name = "textConstructionCodeDescription"
        Me.textConstructionCodeDescription.Tag = "ConstructionCodeDescription"
        Me.textConstructionCodeDescription.TabIndex = 0
        Me.textConstructionCodeDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textConstructionCodeDescription.MouseEnter, New System.EventHandler(AddressOf Me.mouseEnter_Text)
        Me.textConstructionCodeDescription.ReadOnly = False
        Me.textConstructionCodeDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaConstructionCodes, "ConstructionCodeDescription"))
        Me.textConstructionCodeDescription.MaxLength = 100
        Me.layoutManagerformaConstructionCodes.Controls.Add(Me.textConstructionCodeDescription, 1, 0)
        Me.layoutManagerformaConstructionCodes.SetColumnSpan(Me.textConstructionCodeDescription, 1)
        Me.layoutManagerformaConstructionCodes.SetRowSpan(Me.textConstructionCodeDescription, 1)
        Me.textConstructionCodeDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textConstructionCodeDescription.MinimumSize = New System.Drawing.Size(576, 22)
        Me.textConstructionCodeDescription.Size = New System.Drawing.Size(576, 22)
        '
        'aConstructionCodesFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaConstructionCodes)
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, New System.EventHandler(AddressOf Me.SetNullItem_Click)
        '
        'contextMenu1
        '
        AddHandler Me.contextMenu1.Popup, New System.EventHandler(AddressOf Me.contextMenu1_Popup)
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaConstructionCodes
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aConstructionCodesFormUserControl
        '
        Me.Name = "aConstructionCodesFormUserControl"
        Me.Text = "aConstructionCodes"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.aConstructionCodesFormUserControl_Load)
        Me.layoutManagerformaConstructionCodes.ResumeLayout(False)
        Me.layoutManagerformaConstructionCodes.PerformLayout()
        CType(Me.bindingSourceaConstructionCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textConstructionCodeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaConstructionCodesDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaConstructionCodes As System.Windows.Forms.BindingSource
    Protected layoutManagerformaConstructionCodes As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1ConstructionCodeDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textConstructionCodeDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
End Namespace
