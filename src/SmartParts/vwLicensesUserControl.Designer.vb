Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Class vwLicensesUserControl
    Inherits System.Windows.Forms.UserControl

#Region "Component Designer generated code"

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwLicensesUserControl))
        Me.layoutManagerformxLicenses = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxLicenses.SuspendLayout()
        CType(Me.layoutManagerformxLicenses, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformxLicenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxLicenses.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxLicenses.AutoScroll = False
        Me.layoutManagerformxLicenses.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxLicenses.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxLicenses.ColumnCount = 2
        Me.layoutManagerformxLicenses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxLicenses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxLicenses.RowCount = 3
        Me.layoutManagerformxLicenses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxLicenses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxLicenses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strKey = New Infragistics.Win.Misc.UltraLabel
        Me.textstrKey = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1strValue = New Infragistics.Win.Misc.UltraLabel
        Me.textstrValue = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridvwLicenses = New NetAdvantage.SmartParts.vwLicensesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strKey
        '
        Me.label1strKey.Name = "label1strKey"
        Me.label1strKey.TabIndex = 1
        Me.label1strKey.Tag = "labelstrKey"
        CType(Me.label1strKey, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1strKey, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1strKey, Infragistics.Win.Misc.ControlBase).Text = "str Key :"
        CType(Me.label1strKey, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        CType(Me.label1strKey, System.Windows.Forms.Control).Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        CType(Me.label1strKey, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxLicenses.Controls.Add(Me.label1strKey, 0, 0)
        Me.layoutManagerformxLicenses.SetColumnSpan(Me.label1strKey, 1)
        Me.layoutManagerformxLicenses.SetRowSpan(Me.label1strKey, 1)
        Me.label1strKey.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strKey.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrKey
        '
        Me.textstrKey.Location = New System.Drawing.Point(0, 0)
        Me.textstrKey.Name = "textstrKey"
        Me.textstrKey.Tag = "strKey"
        Me.textstrKey.TabIndex = 0
        Me.textstrKey.Size = New System.Drawing.Size(366, 22)
        CType(Me.textstrKey, Infragistics.Win.UltraWinEditors.TextEditorControlBase).MaxLength = 50
        Me.layoutManagerformxLicenses.Controls.Add(Me.textstrKey, 1, 0)
        Me.layoutManagerformxLicenses.SetColumnSpan(Me.textstrKey, 1)
        Me.layoutManagerformxLicenses.SetRowSpan(Me.textstrKey, 1)
        Me.textstrKey.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrKey.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'label1strValue
        '
        Me.label1strValue.Name = "label1strValue"
        Me.label1strValue.TabIndex = 1
        Me.label1strValue.Tag = "labelstrValue"
        CType(Me.label1strValue, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1strValue, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1strValue, Infragistics.Win.Misc.ControlBase).Text = "str Value :"
        CType(Me.label1strValue, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        CType(Me.label1strValue, System.Windows.Forms.Control).Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        CType(Me.label1strValue, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxLicenses.Controls.Add(Me.label1strValue, 0, 1)
        Me.layoutManagerformxLicenses.SetColumnSpan(Me.label1strValue, 1)
        Me.layoutManagerformxLicenses.SetRowSpan(Me.label1strValue, 1)
        Me.label1strValue.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strValue.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrValue
        '
        Me.textstrValue.Location = New System.Drawing.Point(0, 0)
        Me.textstrValue.Name = "textstrValue"
        Me.textstrValue.Tag = "strValue"
        Me.textstrValue.TabIndex = 1
        Me.textstrValue.Size = New System.Drawing.Size(366, 22)
        CType(Me.textstrValue, Infragistics.Win.UltraWinEditors.TextEditorControlBase).MaxLength = 50
        Me.layoutManagerformxLicenses.Controls.Add(Me.textstrValue, 1, 1)
        Me.layoutManagerformxLicenses.SetColumnSpan(Me.textstrValue, 1)
        Me.layoutManagerformxLicenses.SetRowSpan(Me.textstrValue, 1)
        Me.textstrValue.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrValue.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'userControlDataGridvwLicenses
        '
        Me.layoutManagerformxLicenses.Controls.Add(Me.userControlDataGridvwLicenses, 0, 2)
        Me.layoutManagerformxLicenses.SetColumnSpan(Me.userControlDataGridvwLicenses, 2)
        Me.layoutManagerformxLicenses.SetRowSpan(Me.userControlDataGridvwLicenses, 1)
        Me.userControlDataGridvwLicenses.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwLicenses.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwLicenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformxLicenses)
        Me.userControlDataGridvwLicenses.Name = "userControlDataGridvwLicenses"
        Me.userControlDataGridvwLicenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwLicenses.DockPadding.All = 5
        Me.userControlDataGridvwLicenses.FillAtStartup = False
        Me.userControlDataGridvwLicenses.TabIndex = 6
        Me.userControlDataGridvwLicenses.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwLicenses.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwLicenses.DataGrid
        '
        'vwLicensesUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xLicensesWorkWith"
        Me.Text = "Work With xLicenses"
        Me.layoutManagerformxLicenses.ResumeLayout(False)
        Me.layoutManagerformxLicenses.PerformLayout()
        CType(Me.textstrKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformxLicenses As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strKey As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrKey As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strValue As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrValue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridvwLicenses As vwLicensesUserDataGrid

End Class
End Namespace
