Namespace SmartParts
Partial Class avwTraceabilityUserControl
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
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwTraceabilityUserControl))
        Me.layoutManagerformaTraceability = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaTraceability.SuspendLayout()
        CType(Me.layoutManagerformaTraceability, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaTraceability.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaTraceability.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaTraceability.AutoScroll = False
        Me.layoutManagerformaTraceability.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaTraceability.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaTraceability.ColumnCount = 2
        Me.layoutManagerformaTraceability.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaTraceability.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaTraceability.RowCount = 2
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwTraceability = New NetAdvantage.SmartParts.avwTraceabilityUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngJobID
        '
        Me.label1lngJobID.Name = "label1lngJobID"
        Me.label1lngJobID.TabIndex = 1
        Me.label1lngJobID.Tag = "labellngJobID"
        Me.label1lngJobID.AutoSize = True
        Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
        Me.label1lngJobID.Text = "lng Job ID   :"
        Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1lngJobID, 0, 0)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1lngJobID, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1lngJobID, 1)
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
        Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.textlngJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaTraceability.Controls.Add(Me.textlngJobID, 1, 0)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textlngJobID, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textlngJobID, 1)
        Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwTraceability
        '
        Me.layoutManagerformaTraceability.Controls.Add(Me.userControlDataGridavwTraceability, 0, 1)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.userControlDataGridavwTraceability, 2)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.userControlDataGridavwTraceability, 1)
        Me.userControlDataGridavwTraceability.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwTraceability.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwTraceability.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaTraceability)
        Me.userControlDataGridavwTraceability.Name = "userControlDataGridavwTraceability"
        Me.userControlDataGridavwTraceability.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwTraceability.DockPadding.All = 5
        Me.userControlDataGridavwTraceability.FillAtStartup = False
        Me.userControlDataGridavwTraceability.TabIndex = 6
        Me.userControlDataGridavwTraceability.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwTraceability.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwTraceability.DataGrid
        '
        'aTraceabilityWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aTraceabilityWorkWith"
        Me.Text = "Work With aTraceability"
        AddHandler Me.Load, AddressOf Me.avwTraceabilityUserControl_Load
        Me.layoutManagerformaTraceability.ResumeLayout(False)
        Me.layoutManagerformaTraceability.PerformLayout()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private layoutManagerformaTraceability As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwTraceability As NetAdvantage.SmartParts.avwTraceabilityUserDataGrid

End Class
End Namespace
