Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.ComponentModel

Namespace SmartParts
  Partial Class avwWorkSummaryGetIDUserControl
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing Then
        If Not (components Is Nothing) Then
          components.Dispose()
        End If
      End If
      MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWorkSummaryGetIDUserControl))
      Me.layoutManagerformaWorkSummary = New System.Windows.Forms.TableLayoutPanel
      Me.layoutManagerformaWorkSummary.SuspendLayout()
      CType(Me.layoutManagerformaWorkSummary, System.Windows.Forms.Panel).AutoSize = True
      Me.layoutManagerformaWorkSummary.Dock = System.Windows.Forms.DockStyle.Fill
      Me.layoutManagerformaWorkSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
      Me.layoutManagerformaWorkSummary.AutoScroll = False
      Me.layoutManagerformaWorkSummary.Location = New System.Drawing.Point(0, 0)
      Me.layoutManagerformaWorkSummary.Size = New System.Drawing.Size(0, 0)
      Me.layoutManagerformaWorkSummary.ColumnCount = 2
      Me.layoutManagerformaWorkSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
      Me.layoutManagerformaWorkSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
      Me.layoutManagerformaWorkSummary.RowCount = 3
      Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
      Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
      Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.label1lngTypeID = New Infragistics.Win.Misc.UltraLabel
      Me.textlngTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.userControlDataGridavwWorkSummaryGetID = New NetAdvantage.SmartParts.avwWorkSummaryGetIDUserDataGrid
      Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
      Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
      CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.textlngTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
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
      Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
      Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
      Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1lngJobID, 0, 0)
      Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1lngJobID, 1)
      Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1lngJobID, 1)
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
      Me.layoutManagerformaWorkSummary.Controls.Add(Me.textlngJobID, 1, 0)
      Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textlngJobID, 1)
      Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textlngJobID, 1)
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
      Me.label1lngTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
      Me.label1lngTypeID.Appearance.ForeColor = System.Drawing.Color.Black
      Me.layoutManagerformaWorkSummary.Controls.Add(Me.label1lngTypeID, 0, 1)
      Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.label1lngTypeID, 1)
      Me.layoutManagerformaWorkSummary.SetRowSpan(Me.label1lngTypeID, 1)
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
      Me.layoutManagerformaWorkSummary.Controls.Add(Me.textlngTypeID, 1, 1)
      Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textlngTypeID, 1)
      Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textlngTypeID, 1)
      Me.textlngTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
      Me.textlngTypeID.MinimumSize = New System.Drawing.Size(99, 22)
      '
      'userControlDataGridavwWorkSummaryGetID
      '
      Me.layoutManagerformaWorkSummary.Controls.Add(Me.userControlDataGridavwWorkSummaryGetID, 0, 2)
      Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.userControlDataGridavwWorkSummaryGetID, 2)
      Me.layoutManagerformaWorkSummary.SetRowSpan(Me.userControlDataGridavwWorkSummaryGetID, 1)
      Me.userControlDataGridavwWorkSummaryGetID.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
      Me.userControlDataGridavwWorkSummaryGetID.MinimumSize = New System.Drawing.Size(100, 100)
      Me.userControlDataGridavwWorkSummaryGetID.Dock = DockStyle.Fill
      Me.Controls.Add(Me.layoutManagerformaWorkSummary)
      Me.userControlDataGridavwWorkSummaryGetID.Name = "userControlDataGridavwWorkSummaryGetID"
      Me.userControlDataGridavwWorkSummaryGetID.Dock = System.Windows.Forms.DockStyle.Fill
      Me.userControlDataGridavwWorkSummaryGetID.DockPadding.All = 5
      Me.userControlDataGridavwWorkSummaryGetID.FillAtStartup = False
      Me.userControlDataGridavwWorkSummaryGetID.TabIndex = 6
      Me.userControlDataGridavwWorkSummaryGetID.Location = New System.Drawing.Point(0, 0)
      Me.userControlDataGridavwWorkSummaryGetID.Size = New System.Drawing.Size(645, 350)
      Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWorkSummaryGetID.DataGrid
      '
      'aWorkSummaryWorkWith
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.DockPadding.All = 5
      Me.Name = "aWorkSummaryWorkWith"
      Me.Text = "Work With aWorkSummary"
      AddHandler Me.Load, AddressOf Me.avwWorkSummaryGetIDUserControl_Load
      Me.layoutManagerformaWorkSummary.ResumeLayout(False)
      Me.layoutManagerformaWorkSummary.PerformLayout()
      CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.textlngTypeID, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub

#End Region

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaWorkSummary As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngTypeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwWorkSummaryGetID As avwWorkSummaryGetIDUserDataGrid
  End Class
End Namespace
