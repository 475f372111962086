Namespace SmartParts
<Global.Microsoft.Practices.CompositeUI.SmartParts.SmartPart()> _
Partial Public Class avwQuoteSectionsUserControl
    Inherits System.Windows.Forms.UserControl

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private components As System.ComponentModel.IContainer
    Private layoutManagerformaQuoteSections As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwQuoteSections As NetAdvantage.SmartParts.avwQuoteSectionsUserDataGrid

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwQuoteSectionsUserControl))
        Me.layoutManagerformaQuoteSections = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaQuoteSections.SuspendLayout()
        Me.layoutManagerformaQuoteSections.AutoSize = True
        Me.layoutManagerformaQuoteSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaQuoteSections.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaQuoteSections.AutoScroll = False
        Me.layoutManagerformaQuoteSections.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaQuoteSections.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaQuoteSections.ColumnCount = 2
        Me.layoutManagerformaQuoteSections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaQuoteSections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaQuoteSections.RowCount = 2
        Me.layoutManagerformaQuoteSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwQuoteSections = New NetAdvantage.SmartParts.avwQuoteSectionsUserDataGrid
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
        Me.label1strDescription.Text = "str Description  :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaQuoteSections.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaQuoteSections.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaQuoteSections.SetRowSpan(Me.label1strDescription, 1)
        Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrDescription
        '
        Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrDescription.Name = "textstrDescription"
        Me.textstrDescription.Tag = "strDescription"
        Me.textstrDescription.TabIndex = 0
        Me.textstrDescription.Size = New System.Drawing.Size(576, 66)
        Me.textstrDescription.MaxLength = 250
        Me.textstrDescription.Multiline = True
        Me.layoutManagerformaQuoteSections.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaQuoteSections.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaQuoteSections.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridavwQuoteSections
        '
        Me.layoutManagerformaQuoteSections.Controls.Add(Me.userControlDataGridavwQuoteSections, 0, 1)
        Me.layoutManagerformaQuoteSections.SetColumnSpan(Me.userControlDataGridavwQuoteSections, 2)
        Me.layoutManagerformaQuoteSections.SetRowSpan(Me.userControlDataGridavwQuoteSections, 1)
        Me.userControlDataGridavwQuoteSections.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwQuoteSections.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwQuoteSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaQuoteSections)
        Me.userControlDataGridavwQuoteSections.Name = "userControlDataGridavwQuoteSections"
        Me.userControlDataGridavwQuoteSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwQuoteSections.DockPadding.All = 5
        Me.userControlDataGridavwQuoteSections.FillAtStartup = False
        Me.userControlDataGridavwQuoteSections.TabIndex = 6
        Me.userControlDataGridavwQuoteSections.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwQuoteSections.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwQuoteSections.DataGrid
        '
        'avwQuoteSectionsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aQuoteSectionsWorkWith"
        Me.Text = "Work With aQuoteSections"
        Me.layoutManagerformaQuoteSections.ResumeLayout(False)
        Me.layoutManagerformaQuoteSections.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
