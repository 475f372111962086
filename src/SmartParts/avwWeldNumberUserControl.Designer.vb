Option Strict Off
Option Explicit On

Namespace SmartParts
<Global.Microsoft.Practices.CompositeUI.SmartParts.SmartPartAttribute()> _
Partial Class avwWeldNumberUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ' NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    ' Può essere modificata in Progettazione Windows Form.  
    ' Non modificarla con l'editor del codice.
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWeldNumberUserControl))
		Me.layoutManagerformaWelds = New System.Windows.Forms.TableLayoutPanel
		Me.layoutManagerformaWelds.SuspendLayout()
		Me.layoutManagerformaWelds.AutoSize = True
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
		Me.label1strWeldNumber = New Infragistics.Win.Misc.UltraLabel
		Me.textstrWeldNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.label1blnIsActive = New Infragistics.Win.Misc.UltraLabel
		Me.checkblnIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
		Me.userControlDataGridavwWeldNumber = New avwWeldNumberUserDataGrid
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
		Me.label1lngSpoolID.AutoSize = True
		Me.label1lngSpoolID.StyleSetName = "FieldUltraLabel"
		Me.label1lngSpoolID.Text = "lng Spool ID    :"
		Me.label1lngSpoolID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
		Me.label1lngSpoolID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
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
		Dim MaxValue0 As Decimal = New Decimal(-1, -1, -1, False, CType(0, Byte))
		Me.textlngSpoolID.MaxValue = MaxValue0
		Dim MinValue0 As Decimal = New Decimal(-1, -1, -1, True, CType(0, Byte))
		Me.textlngSpoolID.MinValue = MinValue0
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
		Me.label1strWeldNumber.AutoSize = True
		Me.label1strWeldNumber.StyleSetName = "FieldUltraLabel"
		Me.label1strWeldNumber.Text = "str Weld Number    :"
		Me.label1strWeldNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
		Me.label1strWeldNumber.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
		Me.label1strWeldNumber.Appearance.ForeColor = System.Drawing.Color.Black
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
		Me.textstrWeldNumber.MaxLength = 250
		Me.textstrWeldNumber.Multiline = True
		Me.layoutManagerformaWelds.Controls.Add(Me.textstrWeldNumber, 1, 1)
		Me.layoutManagerformaWelds.SetColumnSpan(Me.textstrWeldNumber, 1)
		Me.layoutManagerformaWelds.SetRowSpan(Me.textstrWeldNumber, 1)
		Me.textstrWeldNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
		Me.textstrWeldNumber.MinimumSize = New System.Drawing.Size(576, 66)
		Me.textstrWeldNumber.Dock = System.Windows.Forms.DockStyle.Fill
		'
		'label1blnIsActive
		'
		Me.label1blnIsActive.Name = "label1blnIsActive"
		Me.label1blnIsActive.TabIndex = 1
		Me.label1blnIsActive.Tag = "labelblnIsActive"
		Me.label1blnIsActive.AutoSize = True
		Me.label1blnIsActive.StyleSetName = "FieldUltraLabel"
		Me.label1blnIsActive.Text = "bln Is Active :"
		Me.label1blnIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
		Me.label1blnIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
		Me.label1blnIsActive.Appearance.ForeColor = System.Drawing.Color.Black
		Me.layoutManagerformaWelds.Controls.Add(Me.label1blnIsActive, 0, 2)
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
		Me.checkblnIsActive.TabIndex = 2
		Me.checkblnIsActive.Size = New System.Drawing.Size(13, 13)
		Me.layoutManagerformaWelds.Controls.Add(Me.checkblnIsActive, 1, 2)
		Me.layoutManagerformaWelds.SetColumnSpan(Me.checkblnIsActive, 1)
		Me.layoutManagerformaWelds.SetRowSpan(Me.checkblnIsActive, 1)
		Me.checkblnIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
		Me.checkblnIsActive.MinimumSize = New System.Drawing.Size(13, 13)
		'
		'userControlDataGridavwWeldNumber
		'
		Me.layoutManagerformaWelds.Controls.Add(Me.userControlDataGridavwWeldNumber, 0, 3)
		Me.layoutManagerformaWelds.SetColumnSpan(Me.userControlDataGridavwWeldNumber, 2)
		Me.layoutManagerformaWelds.SetRowSpan(Me.userControlDataGridavwWeldNumber, 1)
		Me.userControlDataGridavwWeldNumber.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
		Me.userControlDataGridavwWeldNumber.MinimumSize = New System.Drawing.Size(100, 100)
		Me.userControlDataGridavwWeldNumber.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Controls.Add(Me.layoutManagerformaWelds)
		Me.userControlDataGridavwWeldNumber.Name = "userControlDataGridavwWeldNumber"
		Me.userControlDataGridavwWeldNumber.Dock = System.Windows.Forms.DockStyle.Fill
		Me.userControlDataGridavwWeldNumber.DockPadding.All = 5
		Me.userControlDataGridavwWeldNumber.FillAtStartup = False
		Me.userControlDataGridavwWeldNumber.TabIndex = 6
		Me.userControlDataGridavwWeldNumber.Location = New System.Drawing.Point(0, 0)
		Me.userControlDataGridavwWeldNumber.Size = New System.Drawing.Size(645, 350)
		'
		'ultraGridPrintDocument1
		'
		Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWeldNumber.DataGrid
		'
		'avwWeldNumberUserControl
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.DockPadding.All = 5
		Me.Name = "aWeldsWorkWith"
		Me.Text = "Work With aWelds"
		AddHandler Me.Load, AddressOf Me.avwWeldNumberUserControl_Load
		Me.layoutManagerformaWelds.ResumeLayout(False)
		Me.layoutManagerformaWelds.PerformLayout()
		CType(Me.textlngSpoolID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.textstrWeldNumber, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Private layoutManagerformaWelds As System.Windows.Forms.TableLayoutPanel
	Protected WithEvents label1lngSpoolID As Infragistics.Win.Misc.UltraLabel
	Protected WithEvents textlngSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Protected WithEvents label1strWeldNumber As Infragistics.Win.Misc.UltraLabel
	Protected WithEvents textstrWeldNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Protected WithEvents label1blnIsActive As Infragistics.Win.Misc.UltraLabel
	Protected WithEvents checkblnIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Protected WithEvents userControlDataGridavwWeldNumber As avwWeldNumberUserDataGrid

End Class
End Namespace
