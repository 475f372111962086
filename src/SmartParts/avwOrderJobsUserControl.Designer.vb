Option Strict Off
Option Explicit On 
Imports ValtatiaBusinessFramework


Namespace SmartParts
Partial Class avwOrderJobsUserControl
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
    Private components As System.ComponentModel.IContainer

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwOrderJobsUserControl))
        Me.layoutManagerformaOrderJobs = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaOrderJobs.SuspendLayout()
        Me.layoutManagerformaOrderJobs.AutoSize = True
        Me.layoutManagerformaOrderJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaOrderJobs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaOrderJobs.AutoScroll = False
        Me.layoutManagerformaOrderJobs.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaOrderJobs.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaOrderJobs.ColumnCount = 2
        Me.layoutManagerformaOrderJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaOrderJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaOrderJobs.RowCount = 3
        Me.layoutManagerformaOrderJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrderJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrderJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1lngOrderID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngOrderID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwOrderJobs = New NetAdvantage.SmartParts.avwOrderJobsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngOrderID
        '
        Me.label1lngOrderID.Name = "label1lngOrderID"
        Me.label1lngOrderID.TabIndex = 1
        Me.label1lngOrderID.Tag = "labellngOrderID"
        Me.label1lngOrderID.AutoSize = True
        Me.label1lngOrderID.StyleSetName = "FieldUltraLabel"
        Me.label1lngOrderID.Text = "lng Order ID  :"
        Me.label1lngOrderID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngOrderID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngOrderID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.label1lngOrderID, 0, 0)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.label1lngOrderID, 1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.label1lngOrderID, 1)
        Me.label1lngOrderID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngOrderID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngOrderID
        '
        Me.textlngOrderID.Location = New System.Drawing.Point(0, 0)
        Me.textlngOrderID.Name = "textlngOrderID"
        Me.textlngOrderID.Tag = "lngOrderID"
        Me.textlngOrderID.TabIndex = 0
        Me.textlngOrderID.Size = New System.Drawing.Size(99, 22)
        Me.textlngOrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngOrderID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngOrderID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textlngOrderID.MaxValue = Decimal.MaxValue
        Me.textlngOrderID.MinValue = Decimal.MinValue
        Me.textlngOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.textlngOrderID, 1, 0)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.textlngOrderID, 1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.textlngOrderID, 1)
        Me.textlngOrderID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngOrderID.MinimumSize = New System.Drawing.Size(99, 22)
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
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.label1lngJobID, 0, 1)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.label1lngJobID, 1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.label1lngJobID, 1)
        Me.label1lngJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngJobID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngJobID
        '
        Me.textlngJobID.Location = New System.Drawing.Point(0, 0)
        Me.textlngJobID.Name = "textlngJobID"
        Me.textlngJobID.Tag = "lngJobID"
        Me.textlngJobID.TabIndex = 1
        Me.textlngJobID.Size = New System.Drawing.Size(99, 22)
        Me.textlngJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textlngJobID.MaxValue = Decimal.MaxValue
        Me.textlngJobID.MinValue = Decimal.MinValue
        Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.textlngJobID, 1, 1)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.textlngJobID, 1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.textlngJobID, 1)
        Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwOrderJobs
        '
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.userControlDataGridavwOrderJobs, 0, 2)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.userControlDataGridavwOrderJobs, 2)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.userControlDataGridavwOrderJobs, 1)
        Me.userControlDataGridavwOrderJobs.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwOrderJobs.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwOrderJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaOrderJobs)
        Me.userControlDataGridavwOrderJobs.Name = "userControlDataGridavwOrderJobs"
        Me.userControlDataGridavwOrderJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwOrderJobs.DockPadding.All = 5
        Me.userControlDataGridavwOrderJobs.FillAtStartup = False
        Me.userControlDataGridavwOrderJobs.TabIndex = 6
        Me.userControlDataGridavwOrderJobs.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwOrderJobs.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwOrderJobs.DataGrid
        '
        'aOrderJobsWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aOrderJobsWorkWith"
        Me.Text = "Work With aOrderJobs"
        AddHandler Me.Load, AddressOf Me.avwOrderJobsUserControl_Load
        Me.layoutManagerformaOrderJobs.ResumeLayout(False)
        Me.layoutManagerformaOrderJobs.PerformLayout()
        CType(Me.textlngOrderID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private layoutManagerformaOrderJobs As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngOrderID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngOrderID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwOrderJobs As NetAdvantage.SmartParts.avwOrderJobsUserDataGrid


End Class
End Namespace
