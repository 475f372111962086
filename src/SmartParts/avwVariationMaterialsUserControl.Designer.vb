Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports ValtatiaGeneric
Imports System.ComponentModel

Namespace SmartParts
    Partial Class avwVariationMaterialsUserControl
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

        Private ultraGridPrintDocument1 As UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As UltraPrintPreviewDialog

        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

        Private layoutManagerformaVariationMaterials As System.Windows.Forms.TableLayoutPanel

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As New System.Resources.ResourceManager(GetType(avwVariationMaterialsUserControl))
            Me.layoutManagerformaVariationMaterials = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaVariationMaterials.SuspendLayout()
            '
            'layoutManagerformaVariationMaterials
            '
            Me.layoutManagerformaVariationMaterials.AutoSize = True
            Me.layoutManagerformaVariationMaterials.Dock = DockStyle.Fill
            Me.layoutManagerformaVariationMaterials.AutoSizeMode = AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaVariationMaterials.AutoScroll = False
            Me.layoutManagerformaVariationMaterials.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaVariationMaterials.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaVariationMaterials.ColumnCount = 2
            Me.layoutManagerformaVariationMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaVariationMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaVariationMaterials.RowCount = 2
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1intJobID = New Infragistics.Win.Misc.UltraLabel
            Me.textintJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.userControlDataGridavwVariationMaterials = New avwVariationMaterialsUserDataGrid
            Me.ultraGridPrintDocument1 = New UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New UltraPrintPreviewDialog(Me.components)
            CType(Me.textintJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1intJobID
            '
            Me.label1intJobID.Name = "label1intJobID"
            Me.label1intJobID.TabIndex = 1
            Me.label1intJobID.Tag = "labelintJobID"
            Me.label1intJobID.AutoSize = True
            Me.label1intJobID.StyleSetName = "FieldUltraLabel"
            Me.label1intJobID.Text = "int Job ID   :"
            Me.label1intJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1intJobID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1intJobID.Appearance.ForeColor = Color.Black
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.label1intJobID, 0, 0)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.label1intJobID, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.label1intJobID, 1)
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
            Me.textintJobID.PromptChar = " "c
            AddHandler Me.textintJobID.Enter, AddressOf numericEditor_Enter
            Me.textintJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textintJobID.MaxValue = Decimal.MaxValue
            Me.textintJobID.MinValue = Decimal.MinValue
            Me.textintJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.textintJobID, 1, 0)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.textintJobID, 1)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.textintJobID, 1)
            Me.textintJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textintJobID.MinimumSize = New System.Drawing.Size(99, 22)
            '
            'userControlDataGridavwVariationMaterials
            '
            Me.layoutManagerformaVariationMaterials.Controls.Add(Me.userControlDataGridavwVariationMaterials, 0, 1)
            Me.layoutManagerformaVariationMaterials.SetColumnSpan(Me.userControlDataGridavwVariationMaterials, 2)
            Me.layoutManagerformaVariationMaterials.SetRowSpan(Me.userControlDataGridavwVariationMaterials, 1)
            Me.userControlDataGridavwVariationMaterials.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwVariationMaterials.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwVariationMaterials.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformaVariationMaterials)
            Me.userControlDataGridavwVariationMaterials.Name = "userControlDataGridavwVariationMaterials"
            Me.userControlDataGridavwVariationMaterials.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwVariationMaterials.DockPadding.All = 5
            Me.userControlDataGridavwVariationMaterials.FillAtStartup = False
            Me.userControlDataGridavwVariationMaterials.TabIndex = 6
            Me.userControlDataGridavwVariationMaterials.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwVariationMaterials.Size = New System.Drawing.Size(645, 350)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwVariationMaterials.DataGrid
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aVariationMaterialsWorkWith"
            Me.Text = "Work With aVariationMaterials"
            AddHandler Me.Load, AddressOf Me.avwVariationMaterialsUserControl_Load
            Me.layoutManagerformaVariationMaterials.ResumeLayout(False)
            Me.layoutManagerformaVariationMaterials.PerformLayout()
            CType(Me.textintJobID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Protected WithEvents label1intJobID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textintJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents userControlDataGridavwVariationMaterials As avwVariationMaterialsUserDataGrid

    End Class

End Namespace
