Namespace SmartParts
Partial Class avwVariationMaterialCalcAmountUserControl
  Inherits System.Windows.Forms.UserControl


  Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
  Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
  Private layoutManagerformaVariationMaterials As System.Windows.Forms.TableLayoutPanel

#Region "UltraLabels"

  Protected WithEvents label1intID As Infragistics.Win.Misc.UltraLabel
#End Region

#Region "Text Boxes"

  Protected WithEvents textintID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

#End Region


#Region "Usercontrols"
  Protected WithEvents userControlDataGridavwVariationMaterialCalcAmount As avwVariationMaterialCalcAmountUserDataGrid


#End Region

#Region "Dispose object"

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

#End Region

#Region "Windows Form Designer generated code"

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer = Nothing

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwVariationMaterialCalcAmountUserControl))
    Me.layoutManagerformaVariationMaterials = New System.Windows.Forms.TableLayoutPanel
    Me.layoutManagerformaVariationMaterials.SuspendLayout()
    Me.layoutManagerformaVariationMaterials.AutoSize = True
    Me.layoutManagerformaVariationMaterials.Dock = System.Windows.Forms.DockStyle.Fill
    Me.layoutManagerformaVariationMaterials.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.layoutManagerformaVariationMaterials.AutoScroll = False
    Me.layoutManagerformaVariationMaterials.Location = New System.Drawing.Point(0, 0)
    Me.layoutManagerformaVariationMaterials.Size = New System.Drawing.Size(0, 0)
    Me.layoutManagerformaVariationMaterials.ColumnCount = 2
    Me.layoutManagerformaVariationMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
    Me.layoutManagerformaVariationMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
    Me.layoutManagerformaVariationMaterials.RowCount = 2
    Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.label1intID = New Infragistics.Win.Misc.UltraLabel
    Me.textintID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Me.userControlDataGridavwVariationMaterialCalcAmount = New avwVariationMaterialCalcAmountUserDataGrid
    Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
    Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
    CType(Me.textintID, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'label1intID
    '
    Me.label1intID.Name = "label1intID"
    Me.label1intID.TabIndex = 1
    Me.label1intID.Tag = "labelintID"
    Me.label1intID.AutoSize = True
    Me.label1intID.StyleSetName = "FieldUltraLabel"
    Me.label1intID.Text = "int ID :"
    Me.label1intID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
    Me.label1intID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
    Me.label1intID.Appearance.ForeColor = System.Drawing.Color.Black
    Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1intID, 0, 0)
    Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1intID, 1)
    Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1intID, 1)
    Me.label1intID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
    Me.label1intID.MinimumSize = New System.Drawing.Size(0, 0)
    '
    'textintID
    '
    Me.textintID.Location = New System.Drawing.Point(0, 0)
    Me.textintID.Name = "textintID"
    Me.textintID.Tag = "intID"
    Me.textintID.TabIndex = 0
    Me.textintID.Size = New System.Drawing.Size(99, 22)
    Me.textintID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    AddHandler Me.textintID.Enter, AddressOf Me.numericEditor_Enter
    Me.textintID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
    Me.textintID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
    Me.textintID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
    Me.textintID.MaskInput = "{LOC}-nnnnnnnnnnnn"
    Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textintID, 1, 0)
    Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textintID, 1)
    Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textintID, 1)
    Me.textintID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
    Me.textintID.MinimumSize = New System.Drawing.Size(99, 22)
    '
    'userControlDataGridavwVariationMaterialCalcAmount
    '
    Me.layoutManagerformaVariationMaterials.Controls.Add(Me.userControlDataGridavwVariationMaterialCalcAmount, 0, 1)
    Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.userControlDataGridavwVariationMaterialCalcAmount, 2)
    Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.userControlDataGridavwVariationMaterialCalcAmount, 1)
    Me.userControlDataGridavwVariationMaterialCalcAmount.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
    Me.userControlDataGridavwVariationMaterialCalcAmount.MinimumSize = New System.Drawing.Size(100, 100)
    Me.userControlDataGridavwVariationMaterialCalcAmount.Dock = System.Windows.Forms.DockStyle.Fill
    '
    'avwVariationMaterialCalcAmountUserControl
    '
    Me.Controls.Add(Me.layoutManagerformaVariationMaterials)
    Me.userControlDataGridavwVariationMaterialCalcAmount.Name = "userControlDataGridavwVariationMaterialCalcAmount"
    Me.userControlDataGridavwVariationMaterialCalcAmount.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridavwVariationMaterialCalcAmount.DockPadding.All = 5
    Me.userControlDataGridavwVariationMaterialCalcAmount.FillAtStartup = False
    Me.userControlDataGridavwVariationMaterialCalcAmount.TabIndex = 6
    Me.userControlDataGridavwVariationMaterialCalcAmount.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridavwVariationMaterialCalcAmount.Size = New System.Drawing.Size(645, 350)
    Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwVariationMaterialCalcAmount.DataGrid
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.DockPadding.All = 5
    Me.Name = "aVariationMaterialsWorkWith"
    Me.Text = "Work With aVariationMaterials"
    AddHandler Me.Load, AddressOf Me.avwVariationMaterialCalcAmountUserControl_Load
    Me.layoutManagerformaVariationMaterials.ResumeLayout(False)
    Me.layoutManagerformaVariationMaterials.PerformLayout()
    CType(Me.textintID, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

#End Region

End Class
End Namespace
