Imports NetAdvantage.SmartParts

Namespace SmartParts
Partial Class avwMaterialsUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl remplace Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer = Nothing

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwMaterialsUserControl))
        Me.layoutManagerformaMaterials = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaMaterials.SuspendLayout()
        '
        'layoutManagerformaMaterials
        '
        Me.layoutManagerformaMaterials.AutoSize = True
        Me.layoutManagerformaMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaMaterials.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaMaterials.AutoScroll = False
        Me.layoutManagerformaMaterials.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaMaterials.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaMaterials.ColumnCount = 2
        Me.layoutManagerformaMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaMaterials.RowCount = 2
        Me.layoutManagerformaMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strMaterial = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrMaterial = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.userControlDataGridavwMaterials = New NetAdvantage.SmartParts.avwMaterialsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        '
        'label1strMaterial
        '
        Me.label1strMaterial.Name = "label1strMaterial"
        Me.label1strMaterial.TabIndex = 1
        Me.label1strMaterial.Tag = "labelstrMaterial"
        Me.label1strMaterial.AutoSize = True
        Me.label1strMaterial.StyleSetName = "FieldUltraLabel"
        Me.label1strMaterial.Text = "str Material :"
        Me.label1strMaterial.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strMaterial.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strMaterial.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaMaterials.Controls.Add(Me.label1strMaterial, 0, 0)
        Me.layoutManagerformaMaterials.SetColumnSpan(Me.label1strMaterial, 1)
        Me.layoutManagerformaMaterials.SetRowSpan(Me.label1strMaterial, 1)
        Me.label1strMaterial.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strMaterial.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrMaterial
        '
        Me.textstrMaterial.Location = New System.Drawing.Point(0, 0)
        Me.textstrMaterial.Name = "textstrMaterial"
        Me.textstrMaterial.Tag = "strMaterial"
        Me.textstrMaterial.TabIndex = 0
        Me.textstrMaterial.Size = New System.Drawing.Size(366, 22)
        Me.textstrMaterial.MaxLength = 50

        Me.layoutManagerformaMaterials.Controls.Add(Me.textstrMaterial, 1, 0)
        Me.layoutManagerformaMaterials.SetColumnSpan(Me.textstrMaterial, 1)
        Me.layoutManagerformaMaterials.SetRowSpan(Me.textstrMaterial, 1)
        Me.textstrMaterial.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrMaterial.MinimumSize = New System.Drawing.Size(366, 22)


        '
        'userControlDataGridavwMaterials
        '
        Me.layoutManagerformaMaterials.Controls.Add(Me.userControlDataGridavwMaterials, 0, 1)
        Me.layoutManagerformaMaterials.SetColumnSpan(Me.userControlDataGridavwMaterials, 2)
        Me.layoutManagerformaMaterials.SetRowSpan(Me.userControlDataGridavwMaterials, 1)
        Me.userControlDataGridavwMaterials.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwMaterials.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwMaterials.Dock = System.Windows.Forms.DockStyle.Fill

        Me.Controls.Add(Me.layoutManagerformaMaterials)
        Me.userControlDataGridavwMaterials.Name = "userControlDataGridavwMaterials"
        Me.userControlDataGridavwMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwMaterials.DockPadding.All = 5
        Me.userControlDataGridavwMaterials.FillAtStartup = False
        Me.userControlDataGridavwMaterials.TabIndex = 6
        Me.userControlDataGridavwMaterials.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwMaterials.Size = New System.Drawing.Size(645, 350)

        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwMaterials.DataGrid
        '
        'avwMaterialsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aMaterialsWorkWith"
        Me.Text = "Work With aMaterials"
        AddHandler Me.Load, AddressOf avwMaterialsUserControl_Load
        Me.layoutManagerformaMaterials.ResumeLayout(False)
        Me.layoutManagerformaMaterials.PerformLayout()
        CType(Me.textstrMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaMaterials As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strMaterial As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrMaterial As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwMaterials As NetAdvantage.SmartParts.avwMaterialsUserDataGrid

End Class
End Namespace
