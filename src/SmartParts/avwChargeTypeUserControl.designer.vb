Namespace SmartParts
Partial Class avwChargeTypeUserControl
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaChargeType As System.Windows.Forms.TableLayoutPanel

    'NOTE: the Windows Form Designer requires the following procedure
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: the Windows Form Designer requires the following procedure
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwChargeTypeUserControl))
        Me.layoutManagerformaChargeType = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaChargeType.SuspendLayout()
        '
        'layoutManagerformaChargeType
        '
        CType(Me.layoutManagerformaChargeType, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaChargeType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaChargeType.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaChargeType.AutoScroll = False
        Me.layoutManagerformaChargeType.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaChargeType.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaChargeType.ColumnCount = 2
        Me.layoutManagerformaChargeType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaChargeType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaChargeType.RowCount = 3
        Me.layoutManagerformaChargeType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaChargeType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaChargeType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1strCategory = New Infragistics.Win.Misc.UltraLabel
        Me.textstrCategory = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwChargeType = New avwChargeTypeUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strDescription
        '
        Me.label1strDescription.Name = "label1strDescription"
        Me.label1strDescription.TabIndex = 1
        Me.label1strDescription.Tag = "labelstrDescription"
        Me.label1strDescription.AutoSize = True
        Me.label1strDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strDescription.Text = "str Description    :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaChargeType.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaChargeType.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaChargeType.SetRowSpan(Me.label1strDescription, 1)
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
        Me.layoutManagerformaChargeType.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaChargeType.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaChargeType.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1strCategory
        '
        Me.label1strCategory.Name = "label1strCategory"
        Me.label1strCategory.TabIndex = 1
        Me.label1strCategory.Tag = "labelstrCategory"
        Me.label1strCategory.AutoSize = True
        Me.label1strCategory.StyleSetName = "FieldUltraLabel"
        Me.label1strCategory.Text = "str Category  :"
        Me.label1strCategory.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strCategory.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strCategory.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaChargeType.Controls.Add(Me.label1strCategory, 0, 1)
        Me.layoutManagerformaChargeType.SetColumnSpan(Me.label1strCategory, 1)
        Me.layoutManagerformaChargeType.SetRowSpan(Me.label1strCategory, 1)
        Me.label1strCategory.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strCategory.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrCategory
        '
        Me.textstrCategory.Location = New System.Drawing.Point(0, 0)
        Me.textstrCategory.Name = "textstrCategory"
        Me.textstrCategory.Tag = "strCategory"
        Me.textstrCategory.TabIndex = 1
        Me.textstrCategory.Size = New System.Drawing.Size(576, 66)
        Me.textstrCategory.MaxLength = 250
        Me.textstrCategory.Multiline = True
        Me.layoutManagerformaChargeType.Controls.Add(Me.textstrCategory, 1, 1)
        Me.layoutManagerformaChargeType.SetColumnSpan(Me.textstrCategory, 1)
        Me.layoutManagerformaChargeType.SetRowSpan(Me.textstrCategory, 1)
        Me.textstrCategory.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrCategory.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrCategory.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridavwChargeType
        '
        Me.layoutManagerformaChargeType.Controls.Add(Me.userControlDataGridavwChargeType, 0, 2)
        Me.layoutManagerformaChargeType.SetColumnSpan(Me.userControlDataGridavwChargeType, 2)
        Me.layoutManagerformaChargeType.SetRowSpan(Me.userControlDataGridavwChargeType, 1)
        Me.userControlDataGridavwChargeType.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwChargeType.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwChargeType.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'avwChargeTypeUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaChargeType)
        Me.userControlDataGridavwChargeType.Name = "userControlDataGridavwChargeType"
        Me.userControlDataGridavwChargeType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwChargeType.DockPadding.All = 5
        Me.userControlDataGridavwChargeType.FillAtStartup = False
        Me.userControlDataGridavwChargeType.TabIndex = 6
        Me.userControlDataGridavwChargeType.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwChargeType.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwChargeType.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aChargeTypeWorkWith"
        Me.Text = String.Format(Deklarit.Resources.Resources.WorkWithTitle, StringResources.avwChargeTypeDescription)
        AddHandler Me.Load, AddressOf avwChargeTypeUserControl_Load
        Me.layoutManagerformaChargeType.ResumeLayout(False)
        Me.layoutManagerformaChargeType.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrCategory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strCategory As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrCategory As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwChargeType As avwChargeTypeUserDataGrid
End Class
End Namespace
