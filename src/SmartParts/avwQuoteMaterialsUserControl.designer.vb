Option Strict On
Option Explicit On


Namespace SmartParts
Partial Class avwQuoteMaterialsUserControl
    Inherits System.Windows.Forms.UserControl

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

    Private layoutManagerformaQuoteMaterials As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngJobSectionID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobSectionID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents userControlDataGridavwQuoteMaterials As avwQuoteMaterialsUserDataGrid

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resourceManager As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwQuoteMaterialsUserControl))
        Me.layoutManagerformaQuoteMaterials = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaQuoteMaterials.SuspendLayout()
        Me.layoutManagerformaQuoteMaterials.AutoSize = True
        Me.layoutManagerformaQuoteMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaQuoteMaterials.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaQuoteMaterials.AutoScroll = False
        Me.layoutManagerformaQuoteMaterials.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaQuoteMaterials.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaQuoteMaterials.ColumnCount = 2
        Me.layoutManagerformaQuoteMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaQuoteMaterials.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaQuoteMaterials.RowCount = 2
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaQuoteMaterials.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1lngJobSectionID = New Infragistics.Win.Misc.UltraLabel()
        Me.textlngJobSectionID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.userControlDataGridavwQuoteMaterials = New avwQuoteMaterialsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngJobSectionID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngJobSectionID
        '
        Me.label1lngJobSectionID.Name = "label1lngJobSectionID"
        Me.label1lngJobSectionID.TabIndex = 1
        Me.label1lngJobSectionID.Tag = "labellngJobSectionID"
        Me.label1lngJobSectionID.AutoSize = True
        Me.label1lngJobSectionID.StyleSetName = "FieldUltraLabel"
        Me.label1lngJobSectionID.Text = "lng Job ID    :"
        Me.label1lngJobSectionID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngJobSectionID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngJobSectionID.Appearance.ForeColor = System.Drawing.Color.Black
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
        Me.textlngJobSectionID.PromptChar = " "c
        AddHandler Me.textlngJobSectionID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngJobSectionID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngJobSectionID.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
        Me.textlngJobSectionID.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
        Me.textlngJobSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.textlngJobSectionID, 1, 0)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.textlngJobSectionID, 1)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.textlngJobSectionID, 1)
        Me.textlngJobSectionID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobSectionID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwQuoteMaterials
        '
        Me.layoutManagerformaQuoteMaterials.Controls.Add(Me.userControlDataGridavwQuoteMaterials, 0, 1)
        Me.layoutManagerformaQuoteMaterials.SetColumnSpan(Me.userControlDataGridavwQuoteMaterials, 2)
        Me.layoutManagerformaQuoteMaterials.SetRowSpan(Me.userControlDataGridavwQuoteMaterials, 1)
        Me.userControlDataGridavwQuoteMaterials.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwQuoteMaterials.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwQuoteMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaQuoteMaterials)
        Me.userControlDataGridavwQuoteMaterials.Name = "userControlDataGridavwQuoteMaterials"
        Me.userControlDataGridavwQuoteMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwQuoteMaterials.DockPadding.All = 5
        Me.userControlDataGridavwQuoteMaterials.FillAtStartup = False
        Me.userControlDataGridavwQuoteMaterials.TabIndex = 6
        Me.userControlDataGridavwQuoteMaterials.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwQuoteMaterials.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwQuoteMaterials.DataGrid
        '
        'aQuoteMaterialsWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aQuoteMaterialsWorkWith"
        Me.Text = "Work With aQuoteMaterials"
        AddHandler Me.Load, AddressOf Me.avwQuoteMaterialsUserControl_Load
        Me.layoutManagerformaQuoteMaterials.ResumeLayout(False)
        Me.layoutManagerformaQuoteMaterials.PerformLayout()
        CType(Me.textlngJobSectionID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
