Namespace SmartParts
Partial Class avwWeldTestsUserControl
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
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWeldTestsUserControl))
        Me.layoutManagerformaWeldTests = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWeldTests.SuspendLayout()
        Me.layoutManagerformaWeldTests.AutoSize = True
        Me.layoutManagerformaWeldTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWeldTests.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWeldTests.AutoScroll = False
        Me.layoutManagerformaWeldTests.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWeldTests.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWeldTests.ColumnCount = 2
        Me.layoutManagerformaWeldTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldTests.RowCount = 3
        Me.layoutManagerformaWeldTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWeldTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWeldTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngWeldID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngWeldID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1lngTestID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngTestID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwWeldTests = New avwWeldTestsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngWeldID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngTestID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngWeldID
        '
        Me.label1lngWeldID.Name = "label1lngWeldID"
        Me.label1lngWeldID.TabIndex = 1
        Me.label1lngWeldID.Tag = "labellngWeldID"
        Me.label1lngWeldID.AutoSize = True
        Me.label1lngWeldID.StyleSetName = "FieldUltraLabel"
        Me.label1lngWeldID.Text = "lng Weld ID :"
        Me.label1lngWeldID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngWeldID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngWeldID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWeldTests.Controls.Add(Me.label1lngWeldID, 0, 0)
        Me.layoutManagerformaWeldTests.SetColumnSpan(Me.label1lngWeldID, 1)
        Me.layoutManagerformaWeldTests.SetRowSpan(Me.label1lngWeldID, 1)
        Me.label1lngWeldID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngWeldID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngWeldID
        '
        Me.textlngWeldID.Location = New System.Drawing.Point(0, 0)
        Me.textlngWeldID.Name = "textlngWeldID"
        Me.textlngWeldID.Tag = "lngWeldID"
        Me.textlngWeldID.TabIndex = 0
        Me.textlngWeldID.Size = New System.Drawing.Size(99, 22)
        Me.textlngWeldID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngWeldID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngWeldID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textlngWeldID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngWeldID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngWeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWeldTests.Controls.Add(Me.textlngWeldID, 1, 0)
        Me.layoutManagerformaWeldTests.SetColumnSpan(Me.textlngWeldID, 1)
        Me.layoutManagerformaWeldTests.SetRowSpan(Me.textlngWeldID, 1)
        Me.textlngWeldID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngWeldID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1lngTestID
        '
        Me.label1lngTestID.Name = "label1lngTestID"
        Me.label1lngTestID.TabIndex = 1
        Me.label1lngTestID.Tag = "labellngTestID"
        Me.label1lngTestID.AutoSize = True
        Me.label1lngTestID.StyleSetName = "FieldUltraLabel"
        Me.label1lngTestID.Text = "lng Test ID :"
        Me.label1lngTestID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngTestID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngTestID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWeldTests.Controls.Add(Me.label1lngTestID, 0, 1)
        Me.layoutManagerformaWeldTests.SetColumnSpan(Me.label1lngTestID, 1)
        Me.layoutManagerformaWeldTests.SetRowSpan(Me.label1lngTestID, 1)
        Me.label1lngTestID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngTestID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngTestID
        '
        Me.textlngTestID.Location = New System.Drawing.Point(0, 0)
        Me.textlngTestID.Name = "textlngTestID"
        Me.textlngTestID.Tag = "lngTestID"
        Me.textlngTestID.TabIndex = 1
        Me.textlngTestID.Size = New System.Drawing.Size(99, 22)
        Me.textlngTestID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngTestID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngTestID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textlngTestID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngTestID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngTestID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWeldTests.Controls.Add(Me.textlngTestID, 1, 1)
        Me.layoutManagerformaWeldTests.SetColumnSpan(Me.textlngTestID, 1)
        Me.layoutManagerformaWeldTests.SetRowSpan(Me.textlngTestID, 1)
        Me.textlngTestID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngTestID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwWeldTests
        '
        Me.layoutManagerformaWeldTests.Controls.Add(Me.userControlDataGridavwWeldTests, 0, 2)
        Me.layoutManagerformaWeldTests.SetColumnSpan(Me.userControlDataGridavwWeldTests, 2)
        Me.layoutManagerformaWeldTests.SetRowSpan(Me.userControlDataGridavwWeldTests, 1)
        Me.userControlDataGridavwWeldTests.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwWeldTests.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwWeldTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaWeldTests)
        Me.userControlDataGridavwWeldTests.Name = "userControlDataGridavwWeldTests"
        Me.userControlDataGridavwWeldTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWeldTests.DockPadding.All = 5
        Me.userControlDataGridavwWeldTests.FillAtStartup = False
        Me.userControlDataGridavwWeldTests.TabIndex = 6
        Me.userControlDataGridavwWeldTests.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWeldTests.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWeldTests.DataGrid
        '
        'avwWeldTestsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWeldTestsWorkWith"
        Me.Text = "Work With aWeldTests"
        AddHandler Me.Load, AddressOf Me.avwWeldTestsUserControl_Load
        Me.layoutManagerformaWeldTests.ResumeLayout(False)
        Me.layoutManagerformaWeldTests.PerformLayout()
        CType(Me.textlngWeldID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngTestID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private layoutManagerformaWeldTests As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngWeldID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngWeldID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngTestID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngTestID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwWeldTests As NetAdvantage.SmartParts.avwWeldTestsUserDataGrid
End Class
End Namespace
