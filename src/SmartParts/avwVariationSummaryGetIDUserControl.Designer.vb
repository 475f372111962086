Option Strict Off

Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class avwVariationSummaryGetIDUserControl
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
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
      Me.components = New System.ComponentModel.Container()
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwVariationSummaryGetIDUserControl))
      Me.layoutManagerformaVariationsSummary = New System.Windows.Forms.TableLayoutPanel
      Me.layoutManagerformaVariationsSummary.SuspendLayout()
      Me.layoutManagerformaVariationsSummary.AutoSize = True
      Me.layoutManagerformaVariationsSummary.Dock = System.Windows.Forms.DockStyle.Fill
      Me.layoutManagerformaVariationsSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
      Me.layoutManagerformaVariationsSummary.AutoScroll = False
      Me.layoutManagerformaVariationsSummary.Location = New System.Drawing.Point(0, 0)
      Me.layoutManagerformaVariationsSummary.Size = New System.Drawing.Size(0, 0)
      Me.layoutManagerformaVariationsSummary.ColumnCount = 2
      Me.layoutManagerformaVariationsSummary.ColumnStyles.Add(New ColumnStyle)
      Me.layoutManagerformaVariationsSummary.ColumnStyles.Add(New ColumnStyle)
      Me.layoutManagerformaVariationsSummary.RowCount = 4
      Me.layoutManagerformaVariationsSummary.RowStyles.Add(New RowStyle)
      Me.layoutManagerformaVariationsSummary.RowStyles.Add(New RowStyle)
      Me.layoutManagerformaVariationsSummary.RowStyles.Add(New RowStyle)
      Me.layoutManagerformaVariationsSummary.RowStyles.Add(New RowStyle)
      Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
      Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.label1lngTypeID = New Infragistics.Win.Misc.UltraLabel
      Me.textlngTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.label1lintVarNumber = New Infragistics.Win.Misc.UltraLabel
      Me.textlintVarNumber = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.userControlDataGridavwVariationSummaryGetID = New NetAdvantage.SmartParts.avwVariationSummaryGetIDUserDataGrid
      Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
      Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
      CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.textlngTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.textlintVarNumber, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'label1lngJobID
      '
      Me.label1lngJobID.Name = "label1lngJobID"
      Me.label1lngJobID.TabIndex = 1
      Me.label1lngJobID.Tag = "labellngJobID"
      Me.label1lngJobID.AutoSize = True
      Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
      Me.label1lngJobID.Text = "lng Job ID :"
      Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
      Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
      Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1lngJobID, 0, 0)
      Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1lngJobID, 1)
      Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1lngJobID, 1)
      Me.label1lngJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1lngJobID.MinimumSize = New System.Drawing.Size(0, 0)
      '
      'textlngJobID
      '
      Me.textlngJobID.Location = New System.Drawing.Point(0, 0)
      Me.textlngJobID.Name = "textlngJobID"
      Me.textlngJobID.Tag = "lngJobID"
      Me.textlngJobID.TabIndex = 0
      Me.textlngJobID.Size = New System.Drawing.Size(99, 22)
      Me.textlngJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      AddHandler Me.textlngJobID.Enter, AddressOf Me.numericEditor_Enter
      Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
      Me.textlngJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
      Me.textlngJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
      Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
      Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textlngJobID, 1, 0)
      Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textlngJobID, 1)
      Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textlngJobID, 1)
      Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
      '
      'label1lngTypeID
      '
      Me.label1lngTypeID.Name = "label1lngTypeID"
      Me.label1lngTypeID.TabIndex = 1
      Me.label1lngTypeID.Tag = "labellngTypeID"
      Me.label1lngTypeID.AutoSize = True
      Me.label1lngTypeID.StyleSetName = "FieldUltraLabel"
      Me.label1lngTypeID.Text = "lng Type ID :"
      Me.label1lngTypeID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1lngTypeID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
      Me.label1lngTypeID.Appearance.ForeColor = System.Drawing.Color.Black
      Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1lngTypeID, 0, 1)
      Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1lngTypeID, 1)
      Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1lngTypeID, 1)
      Me.label1lngTypeID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1lngTypeID.MinimumSize = New System.Drawing.Size(0, 0)
      '
      'textlngTypeID
      '
      Me.textlngTypeID.Location = New System.Drawing.Point(0, 0)
      Me.textlngTypeID.Name = "textlngTypeID"
      Me.textlngTypeID.Tag = "lngTypeID"
      Me.textlngTypeID.TabIndex = 1
      Me.textlngTypeID.Size = New System.Drawing.Size(99, 22)
      Me.textlngTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      AddHandler Me.textlngTypeID.Enter, AddressOf Me.numericEditor_Enter
      Me.textlngTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
      Me.textlngTypeID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
      Me.textlngTypeID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
      Me.textlngTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
      Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textlngTypeID, 1, 1)
      Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textlngTypeID, 1)
      Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textlngTypeID, 1)
      Me.textlngTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.textlngTypeID.MinimumSize = New System.Drawing.Size(99, 22)
      '
      'label1lintVarNumber
      '
      Me.label1lintVarNumber.Name = "label1lintVarNumber"
      Me.label1lintVarNumber.TabIndex = 1
      Me.label1lintVarNumber.Tag = "labellintVarNumber"
      Me.label1lintVarNumber.AutoSize = True
      Me.label1lintVarNumber.StyleSetName = "FieldUltraLabel"
      Me.label1lintVarNumber.Text = "lint Var Number :"
      Me.label1lintVarNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
      Me.label1lintVarNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
      Me.label1lintVarNumber.Appearance.ForeColor = System.Drawing.Color.Black
      Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1lintVarNumber, 0, 2)
      Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1lintVarNumber, 1)
      Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1lintVarNumber, 1)
      Me.label1lintVarNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
      Me.label1lintVarNumber.MinimumSize = New System.Drawing.Size(0, 0)
      '
      'textlintVarNumber
      '
      Me.textlintVarNumber.Location = New System.Drawing.Point(0, 0)
      Me.textlintVarNumber.Name = "textlintVarNumber"
      Me.textlintVarNumber.Tag = "lintVarNumber"
      Me.textlintVarNumber.TabIndex = 2
      Me.textlintVarNumber.Size = New System.Drawing.Size(51, 22)
      Me.textlintVarNumber.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      AddHandler Me.textlintVarNumber.Enter, AddressOf Me.numericEditor_Enter
      Me.textlintVarNumber.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
      Me.textlintVarNumber.MaskInput = "{LOC}-nnnnn"
      Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textlintVarNumber, 1, 2)
      Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textlintVarNumber, 1)
      Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textlintVarNumber, 1)
      Me.textlintVarNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.textlintVarNumber.MinimumSize = New System.Drawing.Size(51, 22)
      '
      'userControlDataGridavwVariationSummaryGetID
      '
      Me.layoutManagerformaVariationsSummary.Controls.Add(Me.userControlDataGridavwVariationSummaryGetID, 0, 3)
      Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.userControlDataGridavwVariationSummaryGetID, 2)
      Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.userControlDataGridavwVariationSummaryGetID, 1)
      Me.userControlDataGridavwVariationSummaryGetID.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
      Me.userControlDataGridavwVariationSummaryGetID.MinimumSize = New System.Drawing.Size(100, 100)
      Me.userControlDataGridavwVariationSummaryGetID.Dock = System.Windows.Forms.DockStyle.Fill
      '
      'avwVariationSummaryGetIDUserControl
      '
      Me.Controls.Add(Me.layoutManagerformaVariationsSummary)
      Me.userControlDataGridavwVariationSummaryGetID.Name = "userControlDataGridavwVariationSummaryGetID"
      Me.userControlDataGridavwVariationSummaryGetID.Dock = System.Windows.Forms.DockStyle.Fill
      Me.userControlDataGridavwVariationSummaryGetID.DockPadding.All = 5
      Me.userControlDataGridavwVariationSummaryGetID.FillAtStartup = False
      Me.userControlDataGridavwVariationSummaryGetID.TabIndex = 6
      Me.userControlDataGridavwVariationSummaryGetID.Location = New System.Drawing.Point(0, 0)
      Me.userControlDataGridavwVariationSummaryGetID.Size = New System.Drawing.Size(645, 350)
      '
      'ultraGridPrintDocument1
      '
      Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwVariationSummaryGetID.DataGrid
      '
      'avwVariationSummaryGetIDUserControl
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.DockPadding.All = 5
      Me.Name = "aVariationsSummaryWorkWith"
      Me.Text = "Work With aVariationsSummary"
      AddHandler Me.Load, AddressOf Me.avwVariationSummaryGetIDUserControl_Load
      Me.layoutManagerformaVariationsSummary.ResumeLayout(False)
      Me.layoutManagerformaVariationsSummary.PerformLayout()
      CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.textlngTypeID, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.textlintVarNumber, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformaVariationsSummary As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngTypeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lintVarNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlintVarNumber As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwVariationSummaryGetID As avwVariationSummaryGetIDUserDataGrid
  End Class
End Namespace
