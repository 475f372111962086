Namespace SmartParts
Partial Class avwWeldsUserControl
    Inherits System.Windows.Forms.UserControl

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWeldsUserControl))
        Me.layoutManagerformaWelds = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWelds.SuspendLayout()
        CType(Me.layoutManagerformaWelds, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaWelds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWelds.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWelds.AutoScroll = False
        Me.layoutManagerformaWelds.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWelds.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWelds.ColumnCount = 2
        Me.layoutManagerformaWelds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWelds.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWelds.RowCount = 3
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWelds.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngSpoolID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngSpoolID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1blnIsActive = New Infragistics.Win.Misc.UltraLabel
        Me.checkblnIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.userControlDataGridavwWelds = New NetAdvantage.SmartParts.avwWeldsUserDataGrid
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
        CType(Me.label1lngSpoolID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1lngSpoolID, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1lngSpoolID, Infragistics.Win.Misc.ControlBase).Text = "lng Spool ID    :"
        CType(Me.label1lngSpoolID, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngSpoolID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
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
        Me.textlngSpoolID.Size = New System.Drawing.Size(51, 22)
        Me.textlngSpoolID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngSpoolID.Enter, AddressOf numericEditor_Enter
        Me.textlngSpoolID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textlngSpoolID.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaWelds.Controls.Add(Me.textlngSpoolID, 1, 0)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.textlngSpoolID, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.textlngSpoolID, 1)
        Me.textlngSpoolID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngSpoolID.MinimumSize = New System.Drawing.Size(51, 22)
        '
        'label1blnIsActive
        '
        Me.label1blnIsActive.Name = "label1blnIsActive"
        Me.label1blnIsActive.TabIndex = 1
        Me.label1blnIsActive.Tag = "labelblnIsActive"
        CType(Me.label1blnIsActive, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1blnIsActive, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1blnIsActive, Infragistics.Win.Misc.ControlBase).Text = "bln Is Active  :"
        CType(Me.label1blnIsActive, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1blnIsActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        CType(Me.label1blnIsActive, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWelds.Controls.Add(Me.label1blnIsActive, 0, 1)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.label1blnIsActive, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.label1blnIsActive, 1)
        Me.label1blnIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1blnIsActive.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'checkblnIsActive
        '
        Me.checkblnIsActive.Location = New System.Drawing.Point(0, 0)
        Me.checkblnIsActive.Name = "checkblnIsActive"
        Me.checkblnIsActive.Tag = "blnIsActive"
        Me.checkblnIsActive.TabIndex = 1
        Me.checkblnIsActive.Size = New System.Drawing.Size(13, 13)
        Me.layoutManagerformaWelds.Controls.Add(Me.checkblnIsActive, 1, 1)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.checkblnIsActive, 1)
        Me.layoutManagerformaWelds.SetRowSpan(Me.checkblnIsActive, 1)
        Me.checkblnIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnIsActive.MinimumSize = New System.Drawing.Size(13, 13)
        '
        'userControlDataGridavwWelds
        '
        Me.layoutManagerformaWelds.Controls.Add(Me.userControlDataGridavwWelds, 0, 2)
        Me.layoutManagerformaWelds.SetColumnSpan(Me.userControlDataGridavwWelds, 2)
        Me.layoutManagerformaWelds.SetRowSpan(Me.userControlDataGridavwWelds, 1)
        Me.userControlDataGridavwWelds.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwWelds.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwWelds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaWelds)
        Me.userControlDataGridavwWelds.Name = "userControlDataGridavwWelds"
        Me.userControlDataGridavwWelds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWelds.DockPadding.All = 5
        Me.userControlDataGridavwWelds.FillAtStartup = False
        Me.userControlDataGridavwWelds.TabIndex = 6
        Me.userControlDataGridavwWelds.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWelds.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWelds.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWeldsWorkWith"
        Me.Text = "Work With aWelds"
        AddHandler Me.Load, AddressOf avwWeldsUserControl_Load
        Me.layoutManagerformaWelds.ResumeLayout(False)
        Me.layoutManagerformaWelds.PerformLayout()
        CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents label1lngSpoolID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1blnIsActive As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkblnIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents userControlDataGridavwWelds As avwWeldsUserDataGrid
    Private layoutManagerformaWelds As System.Windows.Forms.TableLayoutPanel

End Class
End Namespace
