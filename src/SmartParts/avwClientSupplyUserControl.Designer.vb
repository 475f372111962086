Namespace SmartParts
Partial Class avwClientSupplyUserControl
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
    Private layoutManagerformaClientSupply As System.Windows.Forms.TableLayoutPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.layoutManagerformaClientSupply = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaClientSupply.SuspendLayout()
        Me.layoutManagerformaClientSupply.AutoSize = True
        Me.layoutManagerformaClientSupply.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaClientSupply.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaClientSupply.AutoScroll = False
        Me.layoutManagerformaClientSupply.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaClientSupply.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaClientSupply.ColumnCount = 2
        Me.layoutManagerformaClientSupply.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaClientSupply.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaClientSupply.RowCount = 4
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaClientSupply.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1intJobID = New Infragistics.Win.Misc.UltraLabel()
        Me.textintJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1strPartNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrPartNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1strPartDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrPartDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.userControlDataGridavwClientSupply = New NetAdvantage.SmartParts.avwClientSupplyUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textintJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrPartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrPartDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1intJobID
        '
        Me.label1intJobID.Name = "label1intJobID"
        Me.label1intJobID.TabIndex = 1
        Me.label1intJobID.Tag = "labelintJobID"
        Me.label1intJobID.AutoSize = True
        Me.label1intJobID.StyleSetName = "FieldUltraLabel"
        Me.label1intJobID.Text = "int Job ID :"
        Me.label1intJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1intJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1intJobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1intJobID, 0, 0)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1intJobID, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1intJobID, 1)
        Me.label1intJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1intJobID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textintJobID
        '
        Me.textintJobID.Location = New System.Drawing.Point(0, 0)
        Me.textintJobID.Name = "textintJobID"
        Me.textintJobID.Tag = "intJobID"
        Me.textintJobID.TabIndex = 0
        Me.textintJobID.Size = New System.Drawing.Size(99, 22)
        Me.textintJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textintJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textintJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textintJobID.MaxValue = Decimal.MaxValue
        Me.textintJobID.MinValue = Decimal.MinValue
        Me.textintJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textintJobID, 1, 0)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textintJobID, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textintJobID, 1)
        Me.textintJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1strPartNumber
        '
        Me.label1strPartNumber.Name = "label1strPartNumber"
        Me.label1strPartNumber.TabIndex = 1
        Me.label1strPartNumber.Tag = "labelstrPartNumber"
        Me.label1strPartNumber.AutoSize = True
        Me.label1strPartNumber.StyleSetName = "FieldUltraLabel"
        Me.label1strPartNumber.Text = "str Part Number :"
        Me.label1strPartNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strPartNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strPartNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1strPartNumber, 0, 1)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1strPartNumber, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1strPartNumber, 1)
        Me.label1strPartNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strPartNumber.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrPartNumber
        '
        Me.textstrPartNumber.Location = New System.Drawing.Point(0, 0)
        Me.textstrPartNumber.Name = "textstrPartNumber"
        Me.textstrPartNumber.Tag = "strPartNumber"
        Me.textstrPartNumber.TabIndex = 1
        Me.textstrPartNumber.Size = New System.Drawing.Size(576, 66)
        Me.textstrPartNumber.MaxLength = 250
        Me.textstrPartNumber.Multiline = True
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textstrPartNumber, 1, 1)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textstrPartNumber, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textstrPartNumber, 1)
        Me.textstrPartNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrPartNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrPartNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1strPartDescription
        '
        Me.label1strPartDescription.Name = "label1strPartDescription"
        Me.label1strPartDescription.TabIndex = 1
        Me.label1strPartDescription.Tag = "labelstrPartDescription"
        Me.label1strPartDescription.AutoSize = True
        Me.label1strPartDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strPartDescription.Text = "str Part Description :"
        Me.label1strPartDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strPartDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strPartDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaClientSupply.Controls.Add(Me.label1strPartDescription, 0, 2)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.label1strPartDescription, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.label1strPartDescription, 1)
        Me.label1strPartDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strPartDescription.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrPartDescription
        '
        Me.textstrPartDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrPartDescription.Name = "textstrPartDescription"
        Me.textstrPartDescription.Tag = "strPartDescription"
        Me.textstrPartDescription.TabIndex = 2
        Me.textstrPartDescription.Size = New System.Drawing.Size(576, 66)
        Me.textstrPartDescription.MaxLength = 250
        Me.textstrPartDescription.Multiline = True
        Me.layoutManagerformaClientSupply.Controls.Add(Me.textstrPartDescription, 1, 2)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.textstrPartDescription, 1)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.textstrPartDescription, 1)
        Me.textstrPartDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrPartDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrPartDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridavwClientSupply
        '
        Me.layoutManagerformaClientSupply.Controls.Add(Me.userControlDataGridavwClientSupply, 0, 3)
        Me.layoutManagerformaClientSupply.SetColumnSpan(Me.userControlDataGridavwClientSupply, 2)
        Me.layoutManagerformaClientSupply.SetRowSpan(Me.userControlDataGridavwClientSupply, 1)
        Me.userControlDataGridavwClientSupply.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwClientSupply.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwClientSupply.Name = "userControlDataGridavwClientSupply"
        Me.userControlDataGridavwClientSupply.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwClientSupply.DockPadding.All = 5
        Me.userControlDataGridavwClientSupply.FillAtStartup = False
        Me.userControlDataGridavwClientSupply.TabIndex = 3
        Me.userControlDataGridavwClientSupply.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwClientSupply.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwClientSupply.DataGrid
        '
        'avwClientSupplyUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaClientSupply)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "avwClientSupplyUserControl"
        Me.Text = "Work With avwClientSupply"
        AddHandler Me.Load, AddressOf Me.avwClientSupplyUserControl_Load
        Me.layoutManagerformaClientSupply.ResumeLayout(False)
        Me.layoutManagerformaClientSupply.PerformLayout()
        CType(Me.textintJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrPartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrPartDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents label1intJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textintJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1strPartNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrPartNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strPartDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrPartDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwClientSupply As NetAdvantage.SmartParts.avwClientSupplyUserDataGrid
End Class
End Namespace
