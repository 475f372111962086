Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aWeldEmployeeLinkFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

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

    Private bindingSourceaWeldEmployeeLink As BindingSource
    Protected layoutManagerformaWeldEmployeeLink As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1WeldID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWeldID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WeldEmployeeLinkEmployeeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWeldEmployeeLinkEmployeeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WeldEmployeeLinkProcessID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWeldEmployeeLinkProcessID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WeldEmployeeLinkPassID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWeldEmployeeLinkPassID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim editor3 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWeldEmployeeLinkFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaWeldEmployeeLink = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaWeldEmployeeLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaWeldEmployeeLink = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWeldEmployeeLink.SuspendLayout()
        '
        'layoutManagerformaWeldEmployeeLink
        '
        Me.layoutManagerformaWeldEmployeeLink.AutoSize = True
        Me.layoutManagerformaWeldEmployeeLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWeldEmployeeLink.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWeldEmployeeLink.AutoScroll = False
        Me.layoutManagerformaWeldEmployeeLink.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWeldEmployeeLink.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWeldEmployeeLink.ColumnCount = 2
        Me.layoutManagerformaWeldEmployeeLink.RowCount = 5
        Me.layoutManagerformaWeldEmployeeLink.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldEmployeeLink.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldEmployeeLink.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWeldEmployeeLink.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWeldEmployeeLink.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWeldEmployeeLink.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWeldEmployeeLink.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1WeldID = New Infragistics.Win.Misc.UltraLabel
        Me.textWeldID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1WeldEmployeeLinkEmployeeID = New Infragistics.Win.Misc.UltraLabel
        Me.textWeldEmployeeLinkEmployeeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1WeldEmployeeLinkProcessID = New Infragistics.Win.Misc.UltraLabel
        Me.textWeldEmployeeLinkProcessID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1WeldEmployeeLinkPassID = New Infragistics.Win.Misc.UltraLabel
        Me.textWeldEmployeeLinkPassID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textWeldID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textWeldEmployeeLinkEmployeeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textWeldEmployeeLinkProcessID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textWeldEmployeeLinkPassID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaWeldEmployeeLinkDataSet1 = New ValtatiaGeneric.aWeldEmployeeLinkDataSet
        CType(Me.dsaWeldEmployeeLinkDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaWeldEmployeeLinkDataSet1
        '
        Me.dsaWeldEmployeeLinkDataSet1.DataSetName = "dsaWeldEmployeeLink"
        Me.dsaWeldEmployeeLinkDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaWeldEmployeeLink
        '
        Me.bindingSourceaWeldEmployeeLink.DataSource = Me.dsaWeldEmployeeLinkDataSet1
        Me.bindingSourceaWeldEmployeeLink.DataMember = "aWeldEmployeeLink"
        CType(Me.bindingSourceaWeldEmployeeLink, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1WeldID
        '
        Me.label1WeldID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldID.Name = "label1WeldID"
        Me.label1WeldID.TabIndex = 1
        Me.label1WeldID.Tag = "labelWeldID"
        Me.label1WeldID.Text = "Weld ID:"
        Me.label1WeldID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldID.AutoSize = True
        Me.label1WeldID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WeldID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WeldID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.label1WeldID, 0, 0)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.label1WeldID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.label1WeldID, 1)
        Me.label1WeldID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldID.Size = New System.Drawing.Size(70, 23)
        '
        'textWeldID
        '
        Me.textWeldID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldID.Name = "textWeldID"
        Me.textWeldID.Tag = "WeldID"
        Me.textWeldID.TabIndex = 0
        Me.textWeldID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWeldID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldID.ReadOnly = False
        Me.textWeldID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWeldID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWeldEmployeeLink, "WeldID"))
        Me.textWeldID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWeldID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editor3 = New Infragistics.Win.UltraWinEditors.EditorButton()
        editor3.Key = "editorButtonaWeldsWeldID"
        editor3.Tag = "editorButtonaWeldsWeldID"
        editor3.Text = "..."
        Me.textWeldID.ButtonsRight.Add(editor3)
        AddHandler Me.textWeldID.EditorButtonClick, AddressOf Me.CallPromptaWeldsWeldID
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.textWeldID, 1, 0)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.textWeldID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.textWeldID, 1)
        Me.textWeldID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textWeldID.Size = New System.Drawing.Size(119, 22)
        '
        'label1WeldEmployeeLinkEmployeeID
        '
        Me.label1WeldEmployeeLinkEmployeeID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldEmployeeLinkEmployeeID.Name = "label1WeldEmployeeLinkEmployeeID"
        Me.label1WeldEmployeeLinkEmployeeID.TabIndex = 1
        Me.label1WeldEmployeeLinkEmployeeID.Tag = "labelWeldEmployeeLinkEmployeeID"
        Me.label1WeldEmployeeLinkEmployeeID.Text = "Weld Employee Link Employee ID:"
        Me.label1WeldEmployeeLinkEmployeeID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldEmployeeLinkEmployeeID.AutoSize = True
        Me.label1WeldEmployeeLinkEmployeeID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WeldEmployeeLinkEmployeeID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WeldEmployeeLinkEmployeeID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldEmployeeLinkEmployeeID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.label1WeldEmployeeLinkEmployeeID, 0, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.label1WeldEmployeeLinkEmployeeID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.label1WeldEmployeeLinkEmployeeID, 1)
        Me.label1WeldEmployeeLinkEmployeeID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldEmployeeLinkEmployeeID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldEmployeeLinkEmployeeID.Size = New System.Drawing.Size(227, 23)
        '
        'textWeldEmployeeLinkEmployeeID
        '
        Me.textWeldEmployeeLinkEmployeeID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldEmployeeLinkEmployeeID.Name = "textWeldEmployeeLinkEmployeeID"
        Me.textWeldEmployeeLinkEmployeeID.Tag = "WeldEmployeeLinkEmployeeID"
        Me.textWeldEmployeeLinkEmployeeID.TabIndex = 0
        Me.textWeldEmployeeLinkEmployeeID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWeldEmployeeLinkEmployeeID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldEmployeeLinkEmployeeID.ReadOnly = False
        Me.textWeldEmployeeLinkEmployeeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWeldEmployeeLinkEmployeeID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldEmployeeLinkEmployeeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWeldEmployeeLink, "WeldEmployeeLinkEmployeeID"))
        Me.textWeldEmployeeLinkEmployeeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWeldEmployeeLinkEmployeeID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldEmployeeLinkEmployeeID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldEmployeeLinkEmployeeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.textWeldEmployeeLinkEmployeeID, 1, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.textWeldEmployeeLinkEmployeeID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.textWeldEmployeeLinkEmployeeID, 1)
        Me.textWeldEmployeeLinkEmployeeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldEmployeeLinkEmployeeID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textWeldEmployeeLinkEmployeeID.Size = New System.Drawing.Size(99, 22)
        '
        'label1WeldEmployeeLinkProcessID
        '
        Me.label1WeldEmployeeLinkProcessID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldEmployeeLinkProcessID.Name = "label1WeldEmployeeLinkProcessID"
        Me.label1WeldEmployeeLinkProcessID.TabIndex = 1
        Me.label1WeldEmployeeLinkProcessID.Tag = "labelWeldEmployeeLinkProcessID"
        Me.label1WeldEmployeeLinkProcessID.Text = "Weld Employee Link Process ID:"
        Me.label1WeldEmployeeLinkProcessID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldEmployeeLinkProcessID.AutoSize = True
        Me.label1WeldEmployeeLinkProcessID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WeldEmployeeLinkProcessID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WeldEmployeeLinkProcessID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldEmployeeLinkProcessID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.label1WeldEmployeeLinkProcessID, 0, 2)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.label1WeldEmployeeLinkProcessID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.label1WeldEmployeeLinkProcessID, 1)
        Me.label1WeldEmployeeLinkProcessID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldEmployeeLinkProcessID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldEmployeeLinkProcessID.Size = New System.Drawing.Size(215, 23)
        '
        'textWeldEmployeeLinkProcessID
        '
        Me.textWeldEmployeeLinkProcessID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldEmployeeLinkProcessID.Name = "textWeldEmployeeLinkProcessID"
        Me.textWeldEmployeeLinkProcessID.Tag = "WeldEmployeeLinkProcessID"
        Me.textWeldEmployeeLinkProcessID.TabIndex = 0
        Me.textWeldEmployeeLinkProcessID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWeldEmployeeLinkProcessID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldEmployeeLinkProcessID.ReadOnly = False
        Me.textWeldEmployeeLinkProcessID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWeldEmployeeLinkProcessID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldEmployeeLinkProcessID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWeldEmployeeLink, "WeldEmployeeLinkProcessID"))
        Me.textWeldEmployeeLinkProcessID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWeldEmployeeLinkProcessID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldEmployeeLinkProcessID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldEmployeeLinkProcessID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.textWeldEmployeeLinkProcessID, 1, 2)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.textWeldEmployeeLinkProcessID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.textWeldEmployeeLinkProcessID, 1)
        Me.textWeldEmployeeLinkProcessID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldEmployeeLinkProcessID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textWeldEmployeeLinkProcessID.Size = New System.Drawing.Size(99, 22)
        '
        'label1WeldEmployeeLinkPassID
        '
        Me.label1WeldEmployeeLinkPassID.Location = New System.Drawing.Point(0, 0)
        Me.label1WeldEmployeeLinkPassID.Name = "label1WeldEmployeeLinkPassID"
        Me.label1WeldEmployeeLinkPassID.TabIndex = 1
        Me.label1WeldEmployeeLinkPassID.Tag = "labelWeldEmployeeLinkPassID"
        Me.label1WeldEmployeeLinkPassID.Text = "Weld Employee Link Pass ID:"
        Me.label1WeldEmployeeLinkPassID.StyleSetName = "FieldUltraLabel"
        Me.label1WeldEmployeeLinkPassID.AutoSize = True
        Me.label1WeldEmployeeLinkPassID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1WeldEmployeeLinkPassID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WeldEmployeeLinkPassID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldEmployeeLinkPassID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.label1WeldEmployeeLinkPassID, 0, 3)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.label1WeldEmployeeLinkPassID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.label1WeldEmployeeLinkPassID, 1)
        Me.label1WeldEmployeeLinkPassID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1WeldEmployeeLinkPassID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1WeldEmployeeLinkPassID.Size = New System.Drawing.Size(195, 23)
        '
        'textWeldEmployeeLinkPassID
        '
        Me.textWeldEmployeeLinkPassID.Location = New System.Drawing.Point(0, 0)
        Me.textWeldEmployeeLinkPassID.Name = "textWeldEmployeeLinkPassID"
        Me.textWeldEmployeeLinkPassID.Tag = "WeldEmployeeLinkPassID"
        Me.textWeldEmployeeLinkPassID.TabIndex = 0
        Me.textWeldEmployeeLinkPassID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textWeldEmployeeLinkPassID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textWeldEmployeeLinkPassID.ReadOnly = False
        Me.textWeldEmployeeLinkPassID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textWeldEmployeeLinkPassID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldEmployeeLinkPassID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWeldEmployeeLink, "WeldEmployeeLinkPassID"))
        Me.textWeldEmployeeLinkPassID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textWeldEmployeeLinkPassID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textWeldEmployeeLinkPassID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textWeldEmployeeLinkPassID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWeldEmployeeLink.Controls.Add(Me.textWeldEmployeeLinkPassID, 1, 3)
        Me.layoutManagerformaWeldEmployeeLink.SetColumnSpan(Me.textWeldEmployeeLinkPassID, 1)
        Me.layoutManagerformaWeldEmployeeLink.SetRowSpan(Me.textWeldEmployeeLinkPassID, 1)
        Me.textWeldEmployeeLinkPassID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldEmployeeLinkPassID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textWeldEmployeeLinkPassID.Size = New System.Drawing.Size(99, 22)
        '
        'aWeldEmployeeLinkFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaWeldEmployeeLink)
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaWeldEmployeeLink
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aWeldEmployeeLinkFormUserControl"
        Me.Text = "aWeldEmployeeLink"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aWeldEmployeeLinkFormUserControl_Load
        Me.layoutManagerformaWeldEmployeeLink.ResumeLayout(False)
        Me.layoutManagerformaWeldEmployeeLink.PerformLayout()
        CType(Me.bindingSourceaWeldEmployeeLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWeldID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWeldEmployeeLinkEmployeeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWeldEmployeeLinkProcessID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWeldEmployeeLinkPassID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaWeldEmployeeLinkDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
