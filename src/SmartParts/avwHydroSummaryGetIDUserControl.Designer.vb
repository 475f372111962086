Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class avwHydroSummaryGetIDUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformaHydroSummary As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngTypeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwHydroSummaryGetID As avwHydroSummaryGetIDUserDataGrid

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwHydroSummaryGetIDUserControl))
        Me.layoutManagerformaHydroSummary = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaHydroSummary.SuspendLayout()
        CType(Me.layoutManagerformaHydroSummary, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaHydroSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaHydroSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaHydroSummary.AutoScroll = False
        Me.layoutManagerformaHydroSummary.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaHydroSummary.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaHydroSummary.ColumnCount = 2
        Me.layoutManagerformaHydroSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaHydroSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaHydroSummary.RowCount = 3
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
        '
        'label1lngJobID
        '
        Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1lngTypeID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwHydroSummaryGetID = New NetAdvantage.SmartParts.avwHydroSummaryGetIDUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngJobID
        '
        Me.label1lngJobID.Name = "label1lngJobID"
        Me.label1lngJobID.TabIndex = 1
        Me.label1lngJobID.Tag = "labellngJobID"
        CType(Me.label1lngJobID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1lngJobID, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1lngJobID, Infragistics.Win.Misc.ControlBase).Text = "lng Job ID    :"
        CType(Me.label1lngJobID, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngJobID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        CType(Me.label1lngJobID, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1lngJobID, 0, 0)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1lngJobID, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1lngJobID, 1)
        Me.label1lngJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngJobID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngJobID
        '
        Me.textlngJobID.Location = New System.Drawing.Point(0, 0)
        Me.textlngJobID.Name = "textlngJobID"
        Me.textlngJobID.Tag = "lngJobID"
        Me.textlngJobID.TabIndex = 0
        Me.textlngJobID.Size = New System.Drawing.Size(99, 22)
        Me.textlngJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngJobID.Enter, New System.EventHandler(AddressOf Me.numericEditor_Enter)
        Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textlngJobID.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
        Me.textlngJobID.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
        Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textlngJobID, 1, 0)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textlngJobID, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textlngJobID, 1)
        Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1lngTypeID
        '
        Me.label1lngTypeID.Name = "label1lngTypeID"
        Me.label1lngTypeID.TabIndex = 1
        Me.label1lngTypeID.Tag = "labellngTypeID"
        CType(Me.label1lngTypeID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1lngTypeID, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1lngTypeID, Infragistics.Win.Misc.ControlBase).Text = "lng Type    :"
        CType(Me.label1lngTypeID, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngTypeID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        CType(Me.label1lngTypeID, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.label1lngTypeID, 0, 1)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.label1lngTypeID, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.label1lngTypeID, 1)
        Me.label1lngTypeID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngTypeID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngTypeID
        '
        Me.textlngTypeID.Location = New System.Drawing.Point(0, 0)
        Me.textlngTypeID.Name = "textlngTypeID"
        Me.textlngTypeID.Tag = "lngTypeID"
        Me.textlngTypeID.TabIndex = 1
        Me.textlngTypeID.Size = New System.Drawing.Size(99, 22)
        Me.textlngTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngTypeID.Enter, New System.EventHandler(AddressOf Me.numericEditor_Enter)
        Me.textlngTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textlngTypeID.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
        Me.textlngTypeID.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
        Me.textlngTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.textlngTypeID, 1, 1)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textlngTypeID, 1)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textlngTypeID, 1)
        Me.textlngTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngTypeID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwHydroSummaryGetID
        '
        Me.layoutManagerformaHydroSummary.Controls.Add(Me.userControlDataGridavwHydroSummaryGetID, 0, 2)
        Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.userControlDataGridavwHydroSummaryGetID, 2)
        Me.layoutManagerformaHydroSummary.SetRowSpan(Me.userControlDataGridavwHydroSummaryGetID, 1)
        Me.userControlDataGridavwHydroSummaryGetID.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwHydroSummaryGetID.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwHydroSummaryGetID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaHydroSummary)
        Me.userControlDataGridavwHydroSummaryGetID.Name = "userControlDataGridavwHydroSummaryGetID"
        Me.userControlDataGridavwHydroSummaryGetID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwHydroSummaryGetID.DockPadding.All = 5
        Me.userControlDataGridavwHydroSummaryGetID.FillAtStartup = False
        Me.userControlDataGridavwHydroSummaryGetID.TabIndex = 6
        Me.userControlDataGridavwHydroSummaryGetID.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwHydroSummaryGetID.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwHydroSummaryGetID.DataGrid
        '
        'aHydroSummaryWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aHydroSummaryWorkWith"
        Me.Text = "Work With aHydroSummary"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwHydroSummaryGetIDUserControl_Load)
        Me.layoutManagerformaHydroSummary.ResumeLayout(False)
        Me.layoutManagerformaHydroSummary.PerformLayout()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
