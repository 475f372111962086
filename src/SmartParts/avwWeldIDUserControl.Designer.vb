Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeKlarit.Win.Helper
Namespace SmartParts
<SmartPart()> _
        Partial Class avwWeldIDUserControl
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

#Region "Windows Form Designer generated code"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWeldIDUserControl))
        Me.layoutManagerformaWelds = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaWelds.SuspendLayout()
        CType(Me.layoutManagerformaWelds, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaWelds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWelds.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWelds.AutoScroll = False
        Me.layoutManagerformaWelds.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWelds.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWelds.ColumnCount = 2
        Me.layoutManagerformaWelds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaWelds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaWelds.RowCount = 3
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1lngSpoolID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngSpoolID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1strWeldNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textstrWeldNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwWeldID = New NetAdvantage.SmartParts.avwWeldIDUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrWeldNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngSpoolID
        '
        Me.label1lngSpoolID.Name = "label1lngSpoolID"
        Me.label1lngSpoolID.TabIndex = 1
        Me.label1lngSpoolID.Tag = "labellngSpoolID"
        CType(Me.label1lngSpoolID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1lngSpoolID, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1lngSpoolID, Infragistics.Win.Misc.ControlBase).Text = "lng Spool ID :"
        CType(Me.label1lngSpoolID, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngSpoolID.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
        CType(Me.label1lngSpoolID, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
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
        Me.textlngSpoolID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngSpoolID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngSpoolID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textlngSpoolID, 1, 0)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textlngSpoolID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textlngSpoolID, 1)
        Me.textlngSpoolID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngSpoolID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1strWeldNumber
        '
        Me.label1strWeldNumber.Name = "label1strWeldNumber"
        Me.label1strWeldNumber.TabIndex = 1
        Me.label1strWeldNumber.Tag = "labelstrWeldNumber"
        CType(Me.label1strWeldNumber, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1strWeldNumber, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1strWeldNumber, Infragistics.Win.Misc.ControlBase).Text = "str Weld Number  :"
        CType(Me.label1strWeldNumber, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strWeldNumber.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
        CType(Me.label1strWeldNumber, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWelds.Controls.Add(Me.label1strWeldNumber, 0, 1)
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
        Me.textstrWeldNumber.TabIndex = 1
        Me.textstrWeldNumber.Size = New System.Drawing.Size(576, 66)
        CType(Me.textstrWeldNumber, Infragistics.Win.UltraWinEditors.TextEditorControlBase).MaxLength = 250
        Me.textstrWeldNumber.Multiline = True
        Me.layoutManagerformaWelds.Controls.Add(Me.textstrWeldNumber, 1, 1)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textstrWeldNumber, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textstrWeldNumber, 1)
        Me.textstrWeldNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrWeldNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrWeldNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridavwWeldID
        '
        Me.layoutManagerformaWelds.Controls.Add(Me.userControlDataGridavwWeldID, 0, 2)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.userControlDataGridavwWeldID, 2)
        Me.layoutManagerformaWelds.SetRowSpan(Me.userControlDataGridavwWeldID, 1)
        Me.userControlDataGridavwWeldID.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwWeldID.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwWeldID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaWelds)
        Me.userControlDataGridavwWeldID.Name = "userControlDataGridavwWeldID"
        Me.userControlDataGridavwWeldID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWeldID.DockPadding.All = 5
        Me.userControlDataGridavwWeldID.FillAtStartup = False
        Me.userControlDataGridavwWeldID.TabIndex = 6
        Me.userControlDataGridavwWeldID.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWeldID.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWeldID.DataGrid
        '
        'aWeldsWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWeldsWorkWith"
        Me.Text = "Work With aWelds"
        AddHandler Me.Load, AddressOf Me.avwWeldIDUserControl_Load
        Me.layoutManagerformaWelds.ResumeLayout(False)
        Me.layoutManagerformaWelds.PerformLayout()
        CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrWeldNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private ultraGridPrintDocument1 As UltraGridPrintDocument
    Protected WithEvents label1lngSpoolID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1strWeldNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrWeldNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwWeldID As NetAdvantage.SmartParts.avwWeldIDUserDataGrid
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformaWelds As System.Windows.Forms.TableLayoutPanel
#End Region

End Class
End Namespace
