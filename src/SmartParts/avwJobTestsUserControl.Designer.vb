Namespace SmartParts
Partial Class avwJobTestsUserControl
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
    Private layoutManagerformaJobTests As System.Windows.Forms.TableLayoutPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.layoutManagerformaJobTests = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaJobTests.SuspendLayout()
        Me.layoutManagerformaJobTests.AutoSize = True
        Me.layoutManagerformaJobTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaJobTests.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaJobTests.AutoScroll = False
        Me.layoutManagerformaJobTests.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaJobTests.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaJobTests.ColumnCount = 2
        Me.layoutManagerformaJobTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaJobTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaJobTests.RowCount = 3
        Me.layoutManagerformaJobTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaJobTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaJobTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1intJobID = New Infragistics.Win.Misc.UltraLabel()
        Me.textintJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1intTestID = New Infragistics.Win.Misc.UltraLabel()
        Me.textintTestID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.userControlDataGridavwJobTests = New NetAdvantage.SmartParts.avwJobTestsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textintJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textintTestID, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.layoutManagerformaJobTests.Controls.Add(Me.label1intJobID, 0, 0)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.label1intJobID, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.label1intJobID, 1)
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
        Me.layoutManagerformaJobTests.Controls.Add(Me.textintJobID, 1, 0)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.textintJobID, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.textintJobID, 1)
        Me.textintJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1intTestID
        '
        Me.label1intTestID.Name = "label1intTestID"
        Me.label1intTestID.TabIndex = 1
        Me.label1intTestID.Tag = "labelintTestID"
        Me.label1intTestID.AutoSize = True
        Me.label1intTestID.StyleSetName = "FieldUltraLabel"
        Me.label1intTestID.Text = "int Test ID :"
        Me.label1intTestID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1intTestID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1intTestID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaJobTests.Controls.Add(Me.label1intTestID, 0, 1)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.label1intTestID, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.label1intTestID, 1)
        Me.label1intTestID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1intTestID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textintTestID
        '
        Me.textintTestID.Location = New System.Drawing.Point(0, 0)
        Me.textintTestID.Name = "textintTestID"
        Me.textintTestID.Tag = "intTestID"
        Me.textintTestID.TabIndex = 1
        Me.textintTestID.Size = New System.Drawing.Size(99, 22)
        Me.textintTestID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textintTestID.Enter, AddressOf Me.numericEditor_Enter
        Me.textintTestID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textintTestID.MaxValue = Decimal.MaxValue
        Me.textintTestID.MinValue = Decimal.MinValue
        Me.textintTestID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaJobTests.Controls.Add(Me.textintTestID, 1, 1)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.textintTestID, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.textintTestID, 1)
        Me.textintTestID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintTestID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwJobTests
        '
        Me.layoutManagerformaJobTests.Controls.Add(Me.userControlDataGridavwJobTests, 0, 2)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.userControlDataGridavwJobTests, 2)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.userControlDataGridavwJobTests, 1)
        Me.userControlDataGridavwJobTests.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwJobTests.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwJobTests.Name = "userControlDataGridavwJobTests"
        Me.userControlDataGridavwJobTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwJobTests.DockPadding.All = 5
        Me.userControlDataGridavwJobTests.FillAtStartup = False
        Me.userControlDataGridavwJobTests.TabIndex = 2
        Me.userControlDataGridavwJobTests.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwJobTests.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwJobTests.DataGrid
        '
        'avwJobTestsUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaJobTests)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "avwJobTestsUserControl"
        Me.Text = "Work With avwJobTests"
        AddHandler Me.Load, AddressOf Me.avwJobTestsUserControl_Load
        Me.layoutManagerformaJobTests.ResumeLayout(False)
        Me.layoutManagerformaJobTests.PerformLayout()
        CType(Me.textintJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textintTestID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents label1intJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textintJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1intTestID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textintTestID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwJobTests As NetAdvantage.SmartParts.avwJobTestsUserDataGrid
End Class
End Namespace
