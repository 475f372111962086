Imports Infragistics.Win.UltraWinEditors

Namespace SmartParts
Partial Class avwQuoteMaterialCheckUserControl
    Inherits System.Windows.Forms.UserControl

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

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
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwQuoteMaterialCheckUserControl))
        Me.layoutManagerformaQuoteMaterials = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaQuoteMaterials.SuspendLayout()
        CType(Me.layoutManagerformaQuoteMaterials, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaQuoteMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaQuoteMaterials.AutoSizeMode = Global.System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaQuoteMaterials.AutoScroll = False
        Me.layoutManagerformaQuoteMaterials.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaQuoteMaterials.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaQuoteMaterials.ColumnCount = 2
        Me.layoutManagerformaQuoteMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaQuoteMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaQuoteMaterials.RowCount = 3
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngJobSectionID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngJobSectionID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1lngPartID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngPartID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwQuoteMaterialCheck = New avwQuoteMaterialCheckUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngJobSectionID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngPartID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngJobSectionID
        '
        Me.label1lngJobSectionID.Name = "label1lngJobSectionID"
        Me.label1lngJobSectionID.TabIndex = 1
        Me.label1lngJobSectionID.Tag = "labellngJobSectionID"
        CType(Me.label1lngJobSectionID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1lngJobSectionID.StyleSetName = "FieldUltraLabel"
        CType(Me.label1lngJobSectionID, Infragistics.Win.Misc.ControlBase).Text = "lng Job ID  :"
        CType(Me.label1lngJobSectionID, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngJobSectionID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        CType(Me.label1lngJobSectionID, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1lngJobSectionID, 0, 0)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1lngJobSectionID, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1lngJobSectionID, 1)
        Me.label1lngJobSectionID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngJobSectionID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngJobSectionID
        '
        Me.textlngJobSectionID.Location = New System.Drawing.Point(0, 0)
        Me.textlngJobSectionID.Name = "textlngJobSectionID"
        Me.textlngJobSectionID.Tag = "lngJobSectionID"
        Me.textlngJobSectionID.TabIndex = 0
        Me.textlngJobSectionID.Size = New System.Drawing.Size(99, 22)
        Me.textlngJobSectionID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngJobSectionID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngJobSectionID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textlngJobSectionID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngJobSectionID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngJobSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textlngJobSectionID, 1, 0)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textlngJobSectionID, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textlngJobSectionID, 1)
        Me.textlngJobSectionID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobSectionID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1lngPartID
        '
        Me.label1lngPartID.Name = "label1lngPartID"
        Me.label1lngPartID.TabIndex = 1
        Me.label1lngPartID.Tag = "labellngPartID"
        CType(Me.label1lngPartID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1lngPartID.StyleSetName = "FieldUltraLabel"
        CType(Me.label1lngPartID, Infragistics.Win.Misc.ControlBase).Text = "lng Part ID  :"
        CType(Me.label1lngPartID, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngPartID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        CType(Me.label1lngPartID, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.label1lngPartID, 0, 1)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.label1lngPartID, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.label1lngPartID, 1)
        Me.label1lngPartID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngPartID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngPartID
        '
        Me.textlngPartID.Location = New System.Drawing.Point(0, 0)
        Me.textlngPartID.Name = "textlngPartID"
        Me.textlngPartID.Tag = "lngPartID"
        Me.textlngPartID.TabIndex = 1
        Me.textlngPartID.Size = New System.Drawing.Size(99, 22)
        Me.textlngPartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngPartID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngPartID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textlngPartID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngPartID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textlngPartID, 1, 1)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textlngPartID, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textlngPartID, 1)
        Me.textlngPartID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngPartID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwQuoteMaterialCheck
        '
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.userControlDataGridavwQuoteMaterialCheck, 0, 2)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.userControlDataGridavwQuoteMaterialCheck, 2)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.userControlDataGridavwQuoteMaterialCheck, 1)
        Me.userControlDataGridavwQuoteMaterialCheck.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwQuoteMaterialCheck.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwQuoteMaterialCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaQuoteMaterials)
        Me.userControlDataGridavwQuoteMaterialCheck.Name = "userControlDataGridavwQuoteMaterialCheck"
        Me.userControlDataGridavwQuoteMaterialCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwQuoteMaterialCheck.DockPadding.All = 5
        Me.userControlDataGridavwQuoteMaterialCheck.FillAtStartup = False
        Me.userControlDataGridavwQuoteMaterialCheck.TabIndex = 6
        Me.userControlDataGridavwQuoteMaterialCheck.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwQuoteMaterialCheck.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwQuoteMaterialCheck.DataGrid
        '
        'avwQuoteMaterialCheckUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aQuoteMaterialsWorkWith"
        Me.Text = "Work With aQuoteMaterials"
        AddHandler Me.Load, AddressOf Me.avwQuoteMaterialCheckUserControl_Load
        Me.layoutManagerformaQuoteMaterials.ResumeLayout(False)
        Me.layoutManagerformaQuoteMaterials.PerformLayout()
        CType(Me.textlngJobSectionID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngPartID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private layoutManagerformaQuoteMaterials As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngJobSectionID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobSectionID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngPartID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngPartID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwQuoteMaterialCheck As avwQuoteMaterialCheckUserDataGrid

End Class
End Namespace
