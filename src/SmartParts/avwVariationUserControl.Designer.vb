Namespace SmartParts
Partial Class avwVariationUserControl
    Inherits System.Windows.Forms.UserControl

    'Overrides dispose to clean up the component list.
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

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    Private layoutManagerformaVariations As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwVariation As SmartParts.avwVariationUserDataGrid


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwVariationUserControl))
        Me.layoutManagerformaVariations = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaVariations.SuspendLayout()
        Me.layoutManagerformaVariations.AutoSize = True
        Me.layoutManagerformaVariations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaVariations.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaVariations.AutoScroll = False
        Me.layoutManagerformaVariations.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaVariations.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaVariations.ColumnCount = 2
        Me.layoutManagerformaVariations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaVariations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaVariations.RowCount = 2
        Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwVariation = New SmartParts.avwVariationUserDataGrid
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
        Me.label1lngJobID.Text = "lng Job ID    :"
        Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaVariations.Controls.Add(Me.label1lngJobID, 0, 0)
        Me.layoutManagerformaVariations.SetColumnSpan(Me.label1lngJobID, 1)
        Me.layoutManagerformaVariations.SetRowSpan(Me.label1lngJobID, 1)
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
        Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Long]
        Me.textlngJobID.MaxValue = CType(9223372036854775807, Long)
        Me.textlngJobID.MinValue = CType(Long.MinValue, Long)
        Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaVariations.Controls.Add(Me.textlngJobID, 1, 0)
        Me.layoutManagerformaVariations.SetColumnSpan(Me.textlngJobID, 1)
        Me.layoutManagerformaVariations.SetRowSpan(Me.textlngJobID, 1)
        Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwVariation
        '
        Me.layoutManagerformaVariations.Controls.Add(Me.userControlDataGridavwVariation, 0, 1)
        Me.layoutManagerformaVariations.SetColumnSpan(Me.userControlDataGridavwVariation, 2)
        Me.layoutManagerformaVariations.SetRowSpan(Me.userControlDataGridavwVariation, 1)
        Me.userControlDataGridavwVariation.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwVariation.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwVariation.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'avwVariationUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaVariations)
        Me.userControlDataGridavwVariation.Name = "userControlDataGridavwVariation"
        Me.userControlDataGridavwVariation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwVariation.DockPadding.All = 5
        Me.userControlDataGridavwVariation.FillAtStartup = False
        Me.userControlDataGridavwVariation.TabIndex = 6
        Me.userControlDataGridavwVariation.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwVariation.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwVariation.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aVariationsWorkWith"
        Me.Text = "Work With aVariations"
        AddHandler Me.Load, AddressOf Me.avwVariationUserControl_Load
        Me.layoutManagerformaVariations.ResumeLayout(False)
        Me.layoutManagerformaVariations.PerformLayout()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
