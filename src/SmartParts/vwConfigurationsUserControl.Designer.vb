Namespace SmartParts
Partial Class vwConfigurationsUserControl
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
    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformxConfigurations As System.Windows.Forms.TableLayoutPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.layoutManagerformxConfigurations = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformxConfigurations.SuspendLayout()
        Me.layoutManagerformxConfigurations.AutoSize = True
        Me.layoutManagerformxConfigurations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxConfigurations.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxConfigurations.AutoScroll = False
        Me.layoutManagerformxConfigurations.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxConfigurations.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxConfigurations.ColumnCount = 2
        Me.layoutManagerformxConfigurations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxConfigurations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxConfigurations.RowCount = 4
        Me.layoutManagerformxConfigurations.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxConfigurations.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxConfigurations.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxConfigurations.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strKey = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrKey = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1strPC = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrPC = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1strValue = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.userControlDataGridvwConfigurations = New NetAdvantage.SmartParts.vwConfigurationsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strKey
        '
        Me.label1strKey.Name = "label1strKey"
        Me.label1strKey.TabIndex = 1
        Me.label1strKey.Tag = "labelstrKey"
        Me.label1strKey.AutoSize = True
        Me.label1strKey.StyleSetName = "FieldUltraLabel"
        Me.label1strKey.Text = "str Key :"
        Me.label1strKey.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strKey.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strKey.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxConfigurations.Controls.Add(Me.label1strKey, 0, 0)
        Me.layoutManagerformxConfigurations.SetColumnSpan(Me.label1strKey, 1)
        Me.layoutManagerformxConfigurations.SetRowSpan(Me.label1strKey, 1)
        Me.label1strKey.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strKey.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrKey
        '
        Me.textstrKey.Location = New System.Drawing.Point(0, 0)
        Me.textstrKey.Name = "textstrKey"
        Me.textstrKey.Tag = "strKey"
        Me.textstrKey.TabIndex = 0
        Me.textstrKey.Size = New System.Drawing.Size(576, 66)
        Me.textstrKey.MaxLength = 250
        Me.textstrKey.Multiline = True
        Me.layoutManagerformxConfigurations.Controls.Add(Me.textstrKey, 1, 0)
        Me.layoutManagerformxConfigurations.SetColumnSpan(Me.textstrKey, 1)
        Me.layoutManagerformxConfigurations.SetRowSpan(Me.textstrKey, 1)
        Me.textstrKey.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrKey.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrKey.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1strPC
        '
        Me.label1strPC.Name = "label1strPC"
        Me.label1strPC.TabIndex = 1
        Me.label1strPC.Tag = "labelstrPC"
        Me.label1strPC.AutoSize = True
        Me.label1strPC.StyleSetName = "FieldUltraLabel"
        Me.label1strPC.Text = "str PC :"
        Me.label1strPC.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strPC.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strPC.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxConfigurations.Controls.Add(Me.label1strPC, 0, 1)
        Me.layoutManagerformxConfigurations.SetColumnSpan(Me.label1strPC, 1)
        Me.layoutManagerformxConfigurations.SetRowSpan(Me.label1strPC, 1)
        Me.label1strPC.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strPC.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrPC
        '
        Me.textstrPC.Location = New System.Drawing.Point(0, 0)
        Me.textstrPC.Name = "textstrPC"
        Me.textstrPC.Tag = "strPC"
        Me.textstrPC.TabIndex = 1
        Me.textstrPC.Size = New System.Drawing.Size(576, 66)
        Me.textstrPC.MaxLength = 250
        Me.textstrPC.Multiline = True
        Me.layoutManagerformxConfigurations.Controls.Add(Me.textstrPC, 1, 1)
        Me.layoutManagerformxConfigurations.SetColumnSpan(Me.textstrPC, 1)
        Me.layoutManagerformxConfigurations.SetRowSpan(Me.textstrPC, 1)
        Me.textstrPC.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrPC.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrPC.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1strValue
        '
        Me.label1strValue.Name = "label1strValue"
        Me.label1strValue.TabIndex = 1
        Me.label1strValue.Tag = "labelstrValue"
        Me.label1strValue.AutoSize = True
        Me.label1strValue.StyleSetName = "FieldUltraLabel"
        Me.label1strValue.Text = "str Value :"
        Me.label1strValue.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strValue.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strValue.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxConfigurations.Controls.Add(Me.label1strValue, 0, 2)
        Me.layoutManagerformxConfigurations.SetColumnSpan(Me.label1strValue, 1)
        Me.layoutManagerformxConfigurations.SetRowSpan(Me.label1strValue, 1)
        Me.label1strValue.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strValue.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrValue
        '
        Me.textstrValue.Location = New System.Drawing.Point(0, 0)
        Me.textstrValue.Name = "textstrValue"
        Me.textstrValue.Tag = "strValue"
        Me.textstrValue.TabIndex = 2
        Me.textstrValue.Size = New System.Drawing.Size(576, 66)
        Me.textstrValue.MaxLength = 250
        Me.textstrValue.Multiline = True
        Me.layoutManagerformxConfigurations.Controls.Add(Me.textstrValue, 1, 2)
        Me.layoutManagerformxConfigurations.SetColumnSpan(Me.textstrValue, 1)
        Me.layoutManagerformxConfigurations.SetRowSpan(Me.textstrValue, 1)
        Me.textstrValue.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrValue.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrValue.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridvwConfigurations
        '
        Me.layoutManagerformxConfigurations.Controls.Add(Me.userControlDataGridvwConfigurations, 0, 3)
        Me.layoutManagerformxConfigurations.SetColumnSpan(Me.userControlDataGridvwConfigurations, 2)
        Me.layoutManagerformxConfigurations.SetRowSpan(Me.userControlDataGridvwConfigurations, 1)
        Me.userControlDataGridvwConfigurations.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwConfigurations.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwConfigurations.Name = "userControlDataGridvwConfigurations"
        Me.userControlDataGridvwConfigurations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwConfigurations.DockPadding.All = 5
        Me.userControlDataGridvwConfigurations.FillAtStartup = False
        Me.userControlDataGridvwConfigurations.TabIndex = 3
        Me.userControlDataGridvwConfigurations.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwConfigurations.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwConfigurations.DataGrid
        '
        'vwConfigurationsUserControl
        '
        Me.Controls.Add(Me.layoutManagerformxConfigurations)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "vwConfigurationsUserControl"
        Me.Text = "Work With vwConfigurations"
        AddHandler Me.Load, AddressOf Me.vwConfigurationsUserControl_Load
        Me.layoutManagerformxConfigurations.ResumeLayout(False)
        Me.layoutManagerformxConfigurations.PerformLayout()
        CType(Me.textstrKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents label1strKey As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrKey As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strPC As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrPC As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strValue As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridvwConfigurations As NetAdvantage.SmartParts.vwConfigurationsUserDataGrid
End Class
End Namespace
