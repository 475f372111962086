Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class avwConstructionCodesUserControl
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
    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private layoutManagerformaConstructionCodes As System.Windows.Forms.TableLayoutPanel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwConstructionCodesUserControl))
        Me.layoutManagerformaConstructionCodes = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaConstructionCodes.SuspendLayout()
        Me.layoutManagerformaConstructionCodes.AutoSize = True
        Me.layoutManagerformaConstructionCodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaConstructionCodes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaConstructionCodes.AutoScroll = False
        Me.layoutManagerformaConstructionCodes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaConstructionCodes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaConstructionCodes.ColumnCount = 2
        Me.layoutManagerformaConstructionCodes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaConstructionCodes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaConstructionCodes.RowCount = 2
        Me.layoutManagerformaConstructionCodes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaConstructionCodes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwConstructionCodes = New NetAdvantage.SmartParts.avwConstructionCodesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strDescription
        '
        Me.label1strDescription.Name = "label1strDescription"
        Me.label1strDescription.TabIndex = 1
        Me.label1strDescription.Tag = "labelstrDescription"
        Me.label1strDescription.AutoSize = True
        Me.label1strDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strDescription.Text = "str Description :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaConstructionCodes.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaConstructionCodes.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaConstructionCodes.SetRowSpan(Me.label1strDescription, 1)
        Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrDescription
        '
        Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrDescription.Name = "textstrDescription"
        Me.textstrDescription.Tag = "strDescription"
        Me.textstrDescription.TabIndex = 0
        Me.textstrDescription.Size = New System.Drawing.Size(366, 22)
        Me.textstrDescription.MaxLength = 50
        Me.layoutManagerformaConstructionCodes.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaConstructionCodes.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaConstructionCodes.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'userControlDataGridavwConstructionCodes
        '
        Me.layoutManagerformaConstructionCodes.Controls.Add(Me.userControlDataGridavwConstructionCodes, 0, 1)
        Me.layoutManagerformaConstructionCodes.SetColumnSpan(Me.userControlDataGridavwConstructionCodes, 2)
        Me.layoutManagerformaConstructionCodes.SetRowSpan(Me.userControlDataGridavwConstructionCodes, 1)
        Me.userControlDataGridavwConstructionCodes.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwConstructionCodes.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwConstructionCodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaConstructionCodes)
        Me.userControlDataGridavwConstructionCodes.Name = "userControlDataGridavwConstructionCodes"
        Me.userControlDataGridavwConstructionCodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwConstructionCodes.DockPadding.All = 5
        Me.userControlDataGridavwConstructionCodes.FillAtStartup = False
        Me.userControlDataGridavwConstructionCodes.TabIndex = 6
        Me.userControlDataGridavwConstructionCodes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwConstructionCodes.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwConstructionCodes.DataGrid
        '
        'aConstructionCodesWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aConstructionCodesWorkWith"
        Me.Text = "Work With aConstructionCodes"
        AddHandler Load, AddressOf Me.avwConstructionCodesUserControl_Load
        Me.layoutManagerformaConstructionCodes.ResumeLayout(False)
        Me.layoutManagerformaConstructionCodes.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwConstructionCodes As NetAdvantage.SmartParts.avwConstructionCodesUserDataGrid

End Class
End Namespace
