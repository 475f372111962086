Namespace SmartParts
Partial Class avwSpoolTestsUserControl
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwSpoolTestsUserControl))
        Me.layoutManagerformaSpoolTests = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaSpoolTests.SuspendLayout()
        Me.layoutManagerformaSpoolTests.AutoSize = True
        Me.layoutManagerformaSpoolTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaSpoolTests.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaSpoolTests.AutoScroll = False
        Me.layoutManagerformaSpoolTests.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaSpoolTests.Size = New System.Drawing.Size(0, 0)

        Me.layoutManagerformaSpoolTests.ColumnCount = 2
        Me.layoutManagerformaSpoolTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaSpoolTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaSpoolTests.RowCount = 3
        Me.layoutManagerformaSpoolTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpoolTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpoolTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngSpoolID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngSpoolID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1lngTestID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngTestID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwSpoolTests = New avwSpoolTestsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngTestID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngSpoolID
        '
        Me.label1lngSpoolID.Name = "label1lngSpoolID"
        Me.label1lngSpoolID.TabIndex = 1
        Me.label1lngSpoolID.Tag = "labellngSpoolID"
        Me.label1lngSpoolID.AutoSize = True
        Me.label1lngSpoolID.StyleSetName = "FieldUltraLabel"
        Me.label1lngSpoolID.Text = "lng Spool ID :"
        Me.label1lngSpoolID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngSpoolID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngSpoolID.Appearance.ForeColor = System.Drawing.Color.Black
        '
        'layoutManagerformaSpoolTests
        '
        Me.layoutManagerformaSpoolTests.Controls.Add(Me.label1lngSpoolID, 0, 0)
        Me.layoutManagerformaSpoolTests.SetColumnSpan(Me.label1lngSpoolID, 1)
        Me.layoutManagerformaSpoolTests.SetRowSpan(Me.label1lngSpoolID, 1)
        Me.label1lngSpoolID.Margin = New Padding(3, 1, 5, 2)
        Me.label1lngSpoolID.MinimumSize = New Size(0, 0)
        '
        'textlngSpoolID
        '
        Me.textlngSpoolID.Location = New System.Drawing.Point(0, 0)
        Me.textlngSpoolID.Name = "textlngSpoolID"
        Me.textlngSpoolID.Tag = "lngSpoolID"
        Me.textlngSpoolID.TabIndex = 0
        Me.textlngSpoolID.Size = New System.Drawing.Size(99, 22)
        Me.textlngSpoolID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngSpoolID.Enter, New System.EventHandler(AddressOf Me.numericEditor_Enter)
        Me.textlngSpoolID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textlngSpoolID.MaxValue = Decimal.MaxValue
        Me.textlngSpoolID.MinValue = Decimal.MinValue
        Me.textlngSpoolID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaSpoolTests.Controls.Add(Me.textlngSpoolID, 1, 0)
        Me.layoutManagerformaSpoolTests.SetColumnSpan(Me.textlngSpoolID, 1)
        Me.layoutManagerformaSpoolTests.SetRowSpan(Me.textlngSpoolID, 1)
        Me.textlngSpoolID.Margin = New Padding(0, 1, 3, 2)
        Me.textlngSpoolID.MinimumSize = New Size(99, 22)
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
        '
        'layoutManagerformaSpoolTests
        '
        Me.layoutManagerformaSpoolTests.Controls.Add(Me.label1lngTestID, 0, 1)
        Me.layoutManagerformaSpoolTests.SetColumnSpan(Me.label1lngTestID, 1)
        Me.layoutManagerformaSpoolTests.SetRowSpan(Me.label1lngTestID, 1)
        Me.label1lngTestID.Margin = New Padding(3, 1, 5, 2)
        Me.label1lngTestID.MinimumSize = New Size(0, 0)
        '
        'textlngTestID
        '
        Me.textlngTestID.Location = New System.Drawing.Point(0, 0)
        Me.textlngTestID.Name = "textlngTestID"
        Me.textlngTestID.Tag = "lngTestID"
        Me.textlngTestID.TabIndex = 1
        Me.textlngTestID.Size = New System.Drawing.Size(99, 22)
        Me.textlngTestID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngTestID.Enter, New System.EventHandler(AddressOf Me.numericEditor_Enter)
        Me.textlngTestID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textlngTestID.MaxValue = Decimal.MaxValue
        Me.textlngTestID.MinValue = Decimal.MinValue
        Me.textlngTestID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaSpoolTests.Controls.Add(Me.textlngTestID, 1, 1)
        Me.layoutManagerformaSpoolTests.SetColumnSpan(Me.textlngTestID, 1)
        Me.layoutManagerformaSpoolTests.SetRowSpan(Me.textlngTestID, 1)
        Me.textlngTestID.Margin = New Padding(0, 1, 3, 2)
        Me.textlngTestID.MinimumSize = New Size(99, 22)
        '
        'userControlDataGridavwSpoolTests
        '
        Me.layoutManagerformaSpoolTests.Controls.Add(Me.userControlDataGridavwSpoolTests, 0, 2)
        Me.layoutManagerformaSpoolTests.SetColumnSpan(Me.userControlDataGridavwSpoolTests, 2)
        Me.layoutManagerformaSpoolTests.SetRowSpan(Me.userControlDataGridavwSpoolTests, 1)
        Me.userControlDataGridavwSpoolTests.Margin = New Padding(5, 10, 5, 10)
        Me.userControlDataGridavwSpoolTests.MinimumSize = New Size(100, 100)
        Me.userControlDataGridavwSpoolTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaSpoolTests)
        Me.userControlDataGridavwSpoolTests.Name = "userControlDataGridavwSpoolTests"
        Me.userControlDataGridavwSpoolTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwSpoolTests.DockPadding.All = 5
        Me.userControlDataGridavwSpoolTests.FillAtStartup = False
        Me.userControlDataGridavwSpoolTests.TabIndex = 6
        Me.userControlDataGridavwSpoolTests.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwSpoolTests.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwSpoolTests.DataGrid
        '
        'aSpoolTestsWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aSpoolTestsWorkWith"
        Me.Text = "Work With aSpoolTests"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwSpoolTestsUserControl_Load)
        Me.layoutManagerformaSpoolTests.ResumeLayout(False)
        Me.layoutManagerformaSpoolTests.PerformLayout()
        CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngTestID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private layoutManagerformaSpoolTests As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngSpoolID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngTestID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngTestID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwSpoolTests As avwSpoolTestsUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
End Class
End Namespace
