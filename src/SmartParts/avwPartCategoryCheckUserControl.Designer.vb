Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class avwPartCategoryCheckUserControl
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwPartCategoryCheckUserControl))
        Me.layoutManagerformaPartCategories = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaPartCategories.SuspendLayout()
        Me.layoutManagerformaPartCategories.AutoSize = True
        Me.layoutManagerformaPartCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaPartCategories.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaPartCategories.AutoScroll = False
        Me.layoutManagerformaPartCategories.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaPartCategories.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaPartCategories.ColumnCount = 2
        Me.layoutManagerformaPartCategories.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaPartCategories.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaPartCategories.RowCount = 2
        Me.layoutManagerformaPartCategories.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaPartCategories.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwPartCategoryCheck = New NetAdvantage.SmartParts.avwPartCategoryCheckUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.label1strDescription.Name = "label1strDescription"
        Me.label1strDescription.TabIndex = 1
        Me.label1strDescription.Tag = "labelstrDescription"
        Me.label1strDescription.AutoSize = True
        Me.label1strDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strDescription.Text = "str Description :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaPartCategories.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaPartCategories.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaPartCategories.SetRowSpan(Me.label1strDescription, 1)
        Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrDescription.Name = "textstrDescription"
        Me.textstrDescription.Tag = "strDescription"
        Me.textstrDescription.TabIndex = 0
        Me.textstrDescription.Size = New System.Drawing.Size(576, 66)
        Me.textstrDescription.MaxLength = 250
        Me.textstrDescription.Multiline = True
        Me.layoutManagerformaPartCategories.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaPartCategories.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaPartCategories.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaPartCategories.Controls.Add(Me.userControlDataGridavwPartCategoryCheck, 0, 1)
        Me.layoutManagerformaPartCategories.SetColumnSpan(Me.userControlDataGridavwPartCategoryCheck, 2)
        Me.layoutManagerformaPartCategories.SetRowSpan(Me.userControlDataGridavwPartCategoryCheck, 1)
        Me.userControlDataGridavwPartCategoryCheck.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwPartCategoryCheck.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwPartCategoryCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaPartCategories)
        Me.userControlDataGridavwPartCategoryCheck.Name = "userControlDataGridavwPartCategoryCheck"
        Me.userControlDataGridavwPartCategoryCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwPartCategoryCheck.DockPadding.All = 5
        Me.userControlDataGridavwPartCategoryCheck.FillAtStartup = False
        Me.userControlDataGridavwPartCategoryCheck.TabIndex = 6
        Me.userControlDataGridavwPartCategoryCheck.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwPartCategoryCheck.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwPartCategoryCheck.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aPartCategoriesWorkWith"
        Me.Text = "Work With aPartCategories"
        AddHandler Me.Load, AddressOf Me.avwPartCategoryCheckUserControl_Load
        Me.layoutManagerformaPartCategories.ResumeLayout(False)
        Me.layoutManagerformaPartCategories.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaPartCategories As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwPartCategoryCheck As NetAdvantage.SmartParts.avwPartCategoryCheckUserDataGrid
End Class
End Namespace
