Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace SmartParts
Partial Class avwQuoteSummaryUserControl
  Inherits UserControl
  ' NOTE: The following procedure is required by the Windows Form Designer
  ' It can be modified using the Windows Form Designer.  
  ' Do not modify it using the code editor.
  Private components As System.ComponentModel.IContainer = Nothing
  Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
  Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
  Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
  Private layoutManagerformaQuoteSummary As System.Windows.Forms.TableLayoutPanel
  
  ' Reemplazar el método Dispose del formulario para limpiar la lista de componentes.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub
  
  ' Requerido por el Diseñador de Windows Forms
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwQuoteSummaryUserControl))
    Me.layoutManagerformaQuoteSummary = New System.Windows.Forms.TableLayoutPanel()
    Me.layoutManagerformaQuoteSummary.SuspendLayout
    Me.layoutManagerformaQuoteSummary.AutoSize = true
    Me.layoutManagerformaQuoteSummary.Dock = System.Windows.Forms.DockStyle.Fill
    Me.layoutManagerformaQuoteSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.layoutManagerformaQuoteSummary.AutoScroll = false
    Me.layoutManagerformaQuoteSummary.Location = New System.Drawing.Point(0, 0)
    Me.layoutManagerformaQuoteSummary.Size = New System.Drawing.Size(0, 0)
    Me.layoutManagerformaQuoteSummary.ColumnCount = 2
    Me.layoutManagerformaQuoteSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
    Me.layoutManagerformaQuoteSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
    Me.layoutManagerformaQuoteSummary.RowCount = 2
    Me.layoutManagerformaQuoteSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.layoutManagerformaQuoteSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel()
    Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
    Me.userControlDataGridavwQuoteSummary = New avwQuoteSummaryUserDataGrid()
    Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
    Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
    CType(Me.textlngJobID,System.ComponentModel.ISupportInitialize).BeginInit
    Me.SuspendLayout
    '
    'label1lngJobID
    '
    Me.label1lngJobID.Name = "label1lngJobID"
    Me.label1lngJobID.TabIndex = 1
    Me.label1lngJobID.Tag = "labellngJobID"
    Me.label1lngJobID.AutoSize = true
    Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
    Me.label1lngJobID.Text = "lng Job ID    :"
    Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
    Me.label1lngJobID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
    Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
    Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1lngJobID, 0, 0)
    Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1lngJobID, 1)
    Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1lngJobID, 1)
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
    Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
    Me.textlngJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
    Me.textlngJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
    Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
    Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textlngJobID, 1, 0)
    Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textlngJobID, 1)
    Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textlngJobID, 1)
    Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
    Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
    '
    'userControlDataGridavwQuoteSummary
    '
    Me.layoutManagerformaQuoteSummary.Controls.Add(Me.userControlDataGridavwQuoteSummary, 0, 1)
    Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.userControlDataGridavwQuoteSummary, 2)
    Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.userControlDataGridavwQuoteSummary, 1)
    Me.userControlDataGridavwQuoteSummary.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
    Me.userControlDataGridavwQuoteSummary.MinimumSize = New System.Drawing.Size(100, 100)
    Me.userControlDataGridavwQuoteSummary.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Controls.Add(Me.layoutManagerformaQuoteSummary)
    Me.userControlDataGridavwQuoteSummary.Name = "userControlDataGridavwQuoteSummary"
    Me.userControlDataGridavwQuoteSummary.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridavwQuoteSummary.DockPadding.All = 5
    Me.userControlDataGridavwQuoteSummary.FillAtStartup = false
    Me.userControlDataGridavwQuoteSummary.TabIndex = 6
    Me.userControlDataGridavwQuoteSummary.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridavwQuoteSummary.Size = New System.Drawing.Size(645, 350)
    '
    'ultraGridPrintDocument1
    '
    Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwQuoteSummary.DataGrid
    '
    'avwQuoteSummaryUserControl
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.DockPadding.All = 5
    Me.Name = "aQuoteSummaryWorkWith"
    Me.Text = "Work With aQuoteSummary"
    AddHandler Me.Load, AddressOf Me.avwQuoteSummaryUserControl_Load
    Me.layoutManagerformaQuoteSummary.ResumeLayout(false)
    Me.layoutManagerformaQuoteSummary.PerformLayout
    CType(Me.textlngJobID,System.ComponentModel.ISupportInitialize).EndInit
    Me.ResumeLayout(false)

  End Sub
  Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
  Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Protected WithEvents userControlDataGridavwQuoteSummary As avwQuoteSummaryUserDataGrid
End Class
End Namespace
