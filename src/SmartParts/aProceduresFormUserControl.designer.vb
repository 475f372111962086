Imports System.Resources

Namespace SmartParts
Partial Class aProceduresFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem

    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaProcedures As BindingSource
    Protected layoutManagerformaProcedures As TableLayoutPanel
    Protected WithEvents label1ProcedureDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textProcedureDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1ProcedureIsActive As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkProcedureIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  

    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container
        Dim resources As ResourceManager = New System.Resources.ResourceManager(GetType(aProceduresFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaProcedures = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaProcedures = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaProcedures.SuspendLayout()
        Me.layoutManagerformaProcedures.AutoSize = True
        Me.layoutManagerformaProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaProcedures.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaProcedures.AutoScroll = False
        Me.layoutManagerformaProcedures.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaProcedures.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaProcedures.ColumnCount = 2
        Me.layoutManagerformaProcedures.RowCount = 3
        Me.layoutManagerformaProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1ProcedureDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textProcedureDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1ProcedureIsActive = New Infragistics.Win.Misc.UltraLabel
        Me.checkProcedureIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.textProcedureDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaProceduresDataSet1 = New ValtatiaGeneric.aProceduresDataSet
        CType(Me.dsaProceduresDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaProcedures
        Me.dsaProceduresDataSet1.DataSetName = "dsaProcedures"
        Me.dsaProceduresDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaProcedures
        '
        Me.bindingSourceaProcedures.DataSource = Me.dsaProceduresDataSet1
        Me.bindingSourceaProcedures.DataMember = "aProcedures"
        CType(Me.bindingSourceaProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1ProcedureDescription
        '
        Me.label1ProcedureDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1ProcedureDescription.Name = "label1ProcedureDescription"
        Me.label1ProcedureDescription.TabIndex = 1
        Me.label1ProcedureDescription.Tag = "labelProcedureDescription"
        Me.label1ProcedureDescription.Text = "Procedure Description:"
        Me.label1ProcedureDescription.StyleSetName = "FieldUltraLabel"
        Me.label1ProcedureDescription.AutoSize = True
        Me.label1ProcedureDescription.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
        Me.label1ProcedureDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ProcedureDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ProcedureDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaProcedures.Controls.Add(Me.label1ProcedureDescription, 0, 0)
        Me.layoutManagerformaProcedures.SetColumnSpan(Me.label1ProcedureDescription, 1)
        Me.layoutManagerformaProcedures.SetRowSpan(Me.label1ProcedureDescription, 1)
        Me.label1ProcedureDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ProcedureDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ProcedureDescription.Size = New System.Drawing.Size(157, 23)
        '
        'textProcedureDescription
        '
        Me.textProcedureDescription.Location = New System.Drawing.Point(0, 0)
        Me.textProcedureDescription.Name = "textProcedureDescription"
        Me.textProcedureDescription.Tag = "ProcedureDescription"
        Me.textProcedureDescription.TabIndex = 0
        Me.textProcedureDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textProcedureDescription.MouseEnter, New System.EventHandler(AddressOf Me.mouseEnter_Text)
        Me.textProcedureDescription.ReadOnly = False
        Me.textProcedureDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaProcedures, "ProcedureDescription"))
        Me.textProcedureDescription.Multiline = True
        Me.textProcedureDescription.MaxLength = 250
        Me.layoutManagerformaProcedures.Controls.Add(Me.textProcedureDescription, 1, 0)
        Me.layoutManagerformaProcedures.SetColumnSpan(Me.textProcedureDescription, 1)
        Me.layoutManagerformaProcedures.SetRowSpan(Me.textProcedureDescription, 1)
        Me.textProcedureDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textProcedureDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textProcedureDescription.Size = New System.Drawing.Size(576, 66)
        Me.textProcedureDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1ProcedureIsActive
        '
        Me.label1ProcedureIsActive.Location = New System.Drawing.Point(0, 0)
        Me.label1ProcedureIsActive.Name = "label1ProcedureIsActive"
        Me.label1ProcedureIsActive.TabIndex = 1
        Me.label1ProcedureIsActive.Tag = "labelProcedureIsActive"
        Me.label1ProcedureIsActive.Text = "Procedure Is Active:"
        Me.label1ProcedureIsActive.StyleSetName = "FieldUltraLabel"
        Me.label1ProcedureIsActive.AutoSize = True
        Me.label1ProcedureIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ProcedureIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ProcedureIsActive.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ProcedureIsActive.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaProcedures.Controls.Add(Me.label1ProcedureIsActive, 0, 1)
        Me.layoutManagerformaProcedures.SetColumnSpan(Me.label1ProcedureIsActive, 1)
        Me.layoutManagerformaProcedures.SetRowSpan(Me.label1ProcedureIsActive, 1)
        Me.label1ProcedureIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ProcedureIsActive.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ProcedureIsActive.Size = New System.Drawing.Size(140, 23)
        '
        'checkProcedureIsActive
        '
        Me.checkProcedureIsActive.Location = New System.Drawing.Point(0, 0)
        Me.checkProcedureIsActive.Name = "checkProcedureIsActive"
        Me.checkProcedureIsActive.Tag = "ProcedureIsActive"
        Me.checkProcedureIsActive.TabIndex = 0
        Me.checkProcedureIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkProcedureIsActive.MouseEnter, New System.EventHandler(AddressOf Me.mouseEnter_Text)
        Me.checkProcedureIsActive.Enabled = True

        Me.layoutManagerformaProcedures.Controls.Add(Me.checkProcedureIsActive, 1, 1)
        Me.layoutManagerformaProcedures.SetColumnSpan(Me.checkProcedureIsActive, 1)
        Me.layoutManagerformaProcedures.SetRowSpan(Me.checkProcedureIsActive, 1)
        Me.checkProcedureIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkProcedureIsActive.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkProcedureIsActive.Size = New System.Drawing.Size(13, 13)

        '
        'aProceduresFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaProcedures)
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler SetNullItem.Click, New System.EventHandler(AddressOf Me.SetNullItem_Click)
        '
        'contextMenu1
        '
        AddHandler contextMenu1.Popup, New System.EventHandler(AddressOf Me.contextMenu1_Popup)
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaProcedures
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aProceduresFormUserControl
        '
        Me.Name = "aProceduresFormUserControl"
        Me.Text = "aProcedures"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Load, New System.EventHandler(AddressOf Me.aProceduresFormUserControl_Load)
        Me.layoutManagerformaProcedures.ResumeLayout(False)
        Me.layoutManagerformaProcedures.PerformLayout()
        CType(Me.bindingSourceaProcedures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textProcedureDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaProceduresDataSet1, System.ComponentModel.ISupportInitialize).EndInit()

        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
