Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class avwWeldOrderUserControl
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private layoutManagerformaWelds As TableLayoutPanel
    Protected WithEvents label1lngSpoolID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngWeldID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngWeldID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1strWeldNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrWeldNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwWeldOrder As avwWeldOrderUserDataGrid


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
            If (Not components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWeldOrderUserControl))
        Me.layoutManagerformaWelds = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWelds.SuspendLayout()
        Me.AutoSize = True
        Me.layoutManagerformaWelds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWelds.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWelds.AutoScroll = False
        Me.layoutManagerformaWelds.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWelds.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWelds.ColumnCount = 2
        Me.layoutManagerformaWelds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWelds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWelds.RowCount = 4
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngSpoolID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngSpoolID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1lngWeldID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngWeldID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1strWeldNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textstrWeldNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwWeldOrder = New avwWeldOrderUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngWeldID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrWeldNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngSpoolID
        '
        Me.label1lngSpoolID.Name = "label1lngSpoolID"
        Me.label1lngSpoolID.TabIndex = 1
        Me.label1lngSpoolID.Tag = "labellngSpoolID"
        Me.label1lngSpoolID.AutoSize = True
        Me.label1lngSpoolID.StyleSetName = "FieldUltraLabel"
        Me.label1lngSpoolID.Text = "lng Spool ID  :"
        Me.label1lngSpoolID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngSpoolID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label1lngSpoolID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWelds.Controls.Add(Me.label1lngSpoolID, 0, 0)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1lngSpoolID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1lngSpoolID, 1)
        Me.label1lngSpoolID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngSpoolID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngSpoolID
        '
        Me.textlngSpoolID.Location = New System.Drawing.Point(0, 0)
        Me.textlngSpoolID.Name = "textlngSpoolID"
        Me.textlngSpoolID.Tag = "lngSpoolID"
        Me.textlngSpoolID.TabIndex = 0
        Me.textlngSpoolID.Size = New System.Drawing.Size(99, 22)
        Me.textlngSpoolID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngSpoolID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngSpoolID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngSpoolID.MaxValue = CType(9223372036854775807, Long)
        Me.textlngSpoolID.MinValue = Decimal.MinValue
        Me.textlngSpoolID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textlngSpoolID, 1, 0)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textlngSpoolID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textlngSpoolID, 1)
        Me.textlngSpoolID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngSpoolID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1lngWeldID
        '
        Me.label1lngWeldID.Name = "label1lngWeldID"
        Me.label1lngWeldID.TabIndex = 1
        Me.label1lngWeldID.Tag = "labellngWeldID"
        Me.label1lngWeldID.AutoSize = True
        Me.label1lngWeldID.StyleSetName = "FieldUltraLabel"
        Me.label1lngWeldID.Text = "lng Weld ID :"
        Me.label1lngWeldID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngWeldID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label1lngWeldID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWelds.Controls.Add(Me.label1lngWeldID, 0, 1)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1lngWeldID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1lngWeldID, 1)
        Me.label1lngWeldID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngWeldID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngWeldID
        '
        Me.textlngWeldID.Location = New System.Drawing.Point(0, 0)
        Me.textlngWeldID.Name = "textlngWeldID"
        Me.textlngWeldID.Tag = "lngWeldID"
        Me.textlngWeldID.TabIndex = 1
        Me.textlngWeldID.Size = New System.Drawing.Size(99, 22)
        Me.textlngWeldID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngWeldID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngWeldID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngWeldID.MaxValue = CType(9223372036854775807, Long)
        Me.textlngWeldID.MinValue = Decimal.MinValue
        Me.textlngWeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textlngWeldID, 1, 1)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textlngWeldID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textlngWeldID, 1)
        Me.textlngWeldID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngWeldID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1strWeldNumber
        '
        Me.label1strWeldNumber.Name = "label1strWeldNumber"
        Me.label1strWeldNumber.TabIndex = 1
        Me.label1strWeldNumber.Tag = "labelstrWeldNumber"
        Me.label1strWeldNumber.AutoSize = True
        Me.label1strWeldNumber.StyleSetName = "FieldUltraLabel"
        Me.label1strWeldNumber.Text = "str Weld Number  :"
        Me.label1strWeldNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strWeldNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label1strWeldNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWelds.Controls.Add(Me.label1strWeldNumber, 0, 2)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1strWeldNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1strWeldNumber, 1)
        Me.label1strWeldNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strWeldNumber.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrWeldNumber
        '
        Me.textstrWeldNumber.Location = New System.Drawing.Point(0, 0)
        Me.textstrWeldNumber.Name = "textstrWeldNumber"
        Me.textstrWeldNumber.Tag = "strWeldNumber"
        Me.textstrWeldNumber.TabIndex = 2
        Me.textstrWeldNumber.Size = New System.Drawing.Size(576, 66)
        Me.textstrWeldNumber.MaxLength = 250
        Me.textstrWeldNumber.Multiline = True
        Me.layoutManagerformaWelds.Controls.Add(Me.textstrWeldNumber, 1, 2)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textstrWeldNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textstrWeldNumber, 1)
        Me.textstrWeldNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrWeldNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrWeldNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWelds.Controls.Add(Me.userControlDataGridavwWeldOrder, 0, 3)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.userControlDataGridavwWeldOrder, 2)
        Me.layoutManagerformaWelds.SetRowSpan(Me.userControlDataGridavwWeldOrder, 1)
        Me.userControlDataGridavwWeldOrder.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwWeldOrder.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwWeldOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaWelds)
        Me.userControlDataGridavwWeldOrder.Name = "userControlDataGridavwWeldOrder"
        Me.userControlDataGridavwWeldOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWeldOrder.DockPadding.All = 5
        Me.userControlDataGridavwWeldOrder.FillAtStartup = False
        Me.userControlDataGridavwWeldOrder.TabIndex = 6
        Me.userControlDataGridavwWeldOrder.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWeldOrder.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWeldOrder.DataGrid
        '
        'avwWeldOrderUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWeldsWorkWith"
        Me.Text = "Work With aWelds"
        AddHandler Me.Load, AddressOf Me.avwWeldOrderUserControl_Load
        Me.layoutManagerformaWelds.ResumeLayout(False)
        Me.layoutManagerformaWelds.PerformLayout()
        CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngWeldID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrWeldNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
