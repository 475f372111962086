Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class avwWeldTypeUserControl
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
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformaWeldTypes As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwWeldType As avwWeldTypeUserDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWeldTypeUserControl))
        Me.layoutManagerformaWeldTypes = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWeldTypes.SuspendLayout()
        Me.layoutManagerformaWeldTypes.AutoSize = True
        Me.layoutManagerformaWeldTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWeldTypes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWeldTypes.AutoScroll = False
        Me.layoutManagerformaWeldTypes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWeldTypes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWeldTypes.ColumnCount = 2
        Me.layoutManagerformaWeldTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWeldTypes.RowCount = 2
        Me.layoutManagerformaWeldTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWeldTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strType = New Infragistics.Win.Misc.UltraLabel
        Me.textstrType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwWeldType = New NetAdvantage.SmartParts.avwWeldTypeUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strType
        '
        Me.label1strType.Name = "label1strType"
        Me.label1strType.TabIndex = 1
        Me.label1strType.Tag = "labelstrType"
        Me.label1strType.AutoSize = True
        Me.label1strType.StyleSetName = "FieldUltraLabel"
        Me.label1strType.Text = "str Type :"
        Me.label1strType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        CType(label1strType, System.Windows.Forms.Control).Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWeldTypes.Controls.Add(Me.label1strType, 0, 0)
        Me.layoutManagerformaWeldTypes.SetColumnSpan(Me.label1strType, 1)
        Me.layoutManagerformaWeldTypes.SetRowSpan(Me.label1strType, 1)
        Me.label1strType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strType.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrType
        '
        Me.textstrType.Location = New System.Drawing.Point(0, 0)
        Me.textstrType.Name = "textstrType"
        Me.textstrType.Tag = "strType"
        Me.textstrType.TabIndex = 0
        Me.textstrType.Size = New System.Drawing.Size(576, 66)
        Me.textstrType.MaxLength = 250
        Me.textstrType.Multiline = True
        Me.layoutManagerformaWeldTypes.Controls.Add(Me.textstrType, 1, 0)
        Me.layoutManagerformaWeldTypes.SetColumnSpan(Me.textstrType, 1)
        Me.layoutManagerformaWeldTypes.SetRowSpan(Me.textstrType, 1)
        Me.textstrType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrType.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrType.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridavwWeldType
        '
        Me.layoutManagerformaWeldTypes.Controls.Add(Me.userControlDataGridavwWeldType, 0, 1)
        Me.layoutManagerformaWeldTypes.SetColumnSpan(Me.userControlDataGridavwWeldType, 2)
        Me.layoutManagerformaWeldTypes.SetRowSpan(Me.userControlDataGridavwWeldType, 1)
        Me.userControlDataGridavwWeldType.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwWeldType.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwWeldType.Dock = Global.System.Windows.Forms.DockStyle.Fill
        '
        'avwWeldTypeUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaWeldTypes)
        Me.userControlDataGridavwWeldType.Name = "userControlDataGridavwWeldType"
        Me.userControlDataGridavwWeldType.Dock = Global.System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWeldType.DockPadding.All = 5
        Me.userControlDataGridavwWeldType.FillAtStartup = False
        Me.userControlDataGridavwWeldType.TabIndex = 6
        Me.userControlDataGridavwWeldType.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWeldType.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = CType(Me.userControlDataGridavwWeldType.DataGrid(), Infragistics.Win.UltraWinGrid.UltraGrid)
        '
        'avwWeldTypeUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWeldTypesWorkWith"
        Me.Text = "Work With aWeldTypes"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwWeldTypeUserControl_Load)
        Me.layoutManagerformaWeldTypes.ResumeLayout(False)
        Me.layoutManagerformaWeldTypes.PerformLayout()
        CType(Me.textstrType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
