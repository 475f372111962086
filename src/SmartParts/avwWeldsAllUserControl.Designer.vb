Imports System.Resources

Namespace SmartParts

Partial Class avwWeldsAllUserControl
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWeldsAllUserControl))
        Me.layoutManagerformaWelds = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWelds.SuspendLayout()
        '
        'layoutManagerformaWelds
        '
        CType(Me.layoutManagerformaWelds, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaWelds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWelds.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWelds.AutoScroll = False
        Me.layoutManagerformaWelds.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWelds.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWelds.ColumnCount = 2
        Me.layoutManagerformaWelds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWelds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWelds.RowCount = 2
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngSpoolID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngSpoolID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwWeldsAll = New avwWeldsAllUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngSpoolID
        '
        Me.label1lngSpoolID.Name = "label1lngSpoolID"
        Me.label1lngSpoolID.TabIndex = 1
        Me.label1lngSpoolID.Tag = "labellngSpoolID"
        Me.label1lngSpoolID.AutoSize = True
        Me.label1lngSpoolID.StyleSetName = "FieldUltraLabel"
        Me.label1lngSpoolID.Text = "lng Spool ID :"
        Me.label1lngSpoolID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngSpoolID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1lngSpoolID.Appearance.ForeColor = System.Drawing.Color.Black
        layoutManagerformaWelds.Controls.Add(Me.label1lngSpoolID, 0, 0)
        layoutManagerformaWelds.SetColumnSpan(Me.label1lngSpoolID, 1)
        layoutManagerformaWelds.SetRowSpan(Me.label1lngSpoolID, 1)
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
        AddHandler Me.textlngSpoolID.Enter, New System.EventHandler(AddressOf Me.numericEditor_Enter)
        Me.textlngSpoolID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngSpoolID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngSpoolID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngSpoolID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        layoutManagerformaWelds.Controls.Add(Me.textlngSpoolID, 1, 0)
        layoutManagerformaWelds.SetColumnSpan(Me.textlngSpoolID, 1)
        layoutManagerformaWelds.SetRowSpan(Me.textlngSpoolID, 1)
        Me.textlngSpoolID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngSpoolID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwWeldsAll
        '
        Me.layoutManagerformaWelds.Controls.Add(Me.userControlDataGridavwWeldsAll, 0, 1)
        layoutManagerformaWelds.SetColumnSpan(Me.userControlDataGridavwWeldsAll, 2)
        layoutManagerformaWelds.SetRowSpan(Me.userControlDataGridavwWeldsAll, 1)
        Me.userControlDataGridavwWeldsAll.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwWeldsAll.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwWeldsAll.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'avwWeldsAllUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaWelds)
        Me.userControlDataGridavwWeldsAll.Name = "userControlDataGridavwWeldsAll"
        Me.userControlDataGridavwWeldsAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWeldsAll.DockPadding.All = 5
        Me.userControlDataGridavwWeldsAll.FillAtStartup = False
        Me.userControlDataGridavwWeldsAll.TabIndex = 6
        Me.userControlDataGridavwWeldsAll.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWeldsAll.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWeldsAll.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWeldsWorkWith"
        Me.Text = "Work With aWelds"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwWeldsAllUserControl_Load)
        Me.layoutManagerformaWelds.ResumeLayout(False)
        Me.layoutManagerformaWelds.PerformLayout()
        CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaWelds As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents textlngSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngSpoolID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents userControlDataGridavwWeldsAll As avwWeldsAllUserDataGrid
End Class

End Namespace
