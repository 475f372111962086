Namespace SmartParts
Partial Class avwOrderSuppliersUserControl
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
Me.components = New System.ComponentModel.Container
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwOrderSuppliersUserControl))
Me.layoutManagerformaOrderSuppliers = New System.Windows.Forms.TableLayoutPanel
Me.layoutManagerformaOrderSuppliers.SuspendLayout()
Me.layoutManagerformaOrderSuppliers.AutoSize = True
Me.layoutManagerformaOrderSuppliers.Dock = System.Windows.Forms.DockStyle.Fill
Me.layoutManagerformaOrderSuppliers.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
Me.layoutManagerformaOrderSuppliers.AutoScroll = False
Me.layoutManagerformaOrderSuppliers.Location = New System.Drawing.Point(0, 0)
Me.layoutManagerformaOrderSuppliers.Size = New System.Drawing.Size(0, 0)
Me.layoutManagerformaOrderSuppliers.ColumnCount = 2
Me.layoutManagerformaOrderSuppliers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
Me.layoutManagerformaOrderSuppliers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
Me.layoutManagerformaOrderSuppliers.RowCount = 3
Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
Me.layoutManagerformaOrderSuppliers.RowStyles.Add(New System.Windows.Forms.RowStyle)
Me.label1lngOrderID = New Infragistics.Win.Misc.UltraLabel
Me.textlngOrderID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
Me.label1lngSupplierID = New Infragistics.Win.Misc.UltraLabel
Me.textlngSupplierID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
Me.userControlDataGridavwOrderSuppliers = New avwOrderSuppliersUserDataGrid
Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
CType(Me.textlngOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.textlngSupplierID, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'label1lngOrderID
'
Me.label1lngOrderID.Name = "label1lngOrderID"
Me.label1lngOrderID.TabIndex = 1
Me.label1lngOrderID.Tag = "labellngOrderID"
Me.label1lngOrderID.AutoSize = True
Me.label1lngOrderID.StyleSetName = "FieldUltraLabel"
Me.label1lngOrderID.Text = "lng Order ID :"
Me.label1lngOrderID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
Me.label1lngOrderID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
Me.label1lngOrderID.Appearance.ForeColor = Color.Black
Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1lngOrderID, 0, 0)
Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1lngOrderID, 1)
Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1lngOrderID, 1)
Me.label1lngOrderID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
Me.label1lngOrderID.MinimumSize = New System.Drawing.Size(0, 0)
'
'textlngOrderID
'
Me.textlngOrderID.Location = New System.Drawing.Point(0, 0)
Me.textlngOrderID.Name = "textlngOrderID"
Me.textlngOrderID.Tag = "lngOrderID"
Me.textlngOrderID.TabIndex = 0
Me.textlngOrderID.Size = New System.Drawing.Size(99, 22)
Me.textlngOrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
AddHandler Me.textlngOrderID.Enter, AddressOf numericEditor_Enter
Me.textlngOrderID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
Me.textlngOrderID.MaxValue = Decimal.MaxValue
Me.textlngOrderID.MinValue = Decimal.MinValue
Me.textlngOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.textlngOrderID, 1, 0)
Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.textlngOrderID, 1)
Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.textlngOrderID, 1)
Me.textlngOrderID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
Me.textlngOrderID.MinimumSize = New System.Drawing.Size(99, 22)
'
'label1lngSupplierID
'
Me.label1lngSupplierID.Name = "label1lngSupplierID"
Me.label1lngSupplierID.TabIndex = 1
Me.label1lngSupplierID.Tag = "labellngSupplierID"
Me.label1lngSupplierID.AutoSize = True
Me.label1lngSupplierID.StyleSetName = "FieldUltraLabel"
Me.label1lngSupplierID.Text = "lng Supplier ID :"
Me.label1lngSupplierID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
Me.label1lngSupplierID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
Me.label1lngSupplierID.Appearance.ForeColor = Color.Black
Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.label1lngSupplierID, 0, 1)
Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.label1lngSupplierID, 1)
Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.label1lngSupplierID, 1)
Me.label1lngSupplierID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
Me.label1lngSupplierID.MinimumSize = New System.Drawing.Size(0, 0)
'
'textlngSupplierID
'
Me.textlngSupplierID.Location = New System.Drawing.Point(0, 0)
Me.textlngSupplierID.Name = "textlngSupplierID"
Me.textlngSupplierID.Tag = "lngSupplierID"
Me.textlngSupplierID.TabIndex = 1
Me.textlngSupplierID.Size = New System.Drawing.Size(99, 22)
Me.textlngSupplierID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
AddHandler Me.textlngSupplierID.Enter, AddressOf numericEditor_Enter
Me.textlngSupplierID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
Me.textlngSupplierID.MaxValue = Decimal.MaxValue
Me.textlngSupplierID.MinValue = Decimal.MinValue
Me.textlngSupplierID.MaskInput = "{LOC}-nnnnnnnnnnnn"
Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.textlngSupplierID, 1, 1)
Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.textlngSupplierID, 1)
Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.textlngSupplierID, 1)
Me.textlngSupplierID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
Me.textlngSupplierID.MinimumSize = New System.Drawing.Size(99, 22)
'
'userControlDataGridavwOrderSuppliers
'
Me.layoutManagerformaOrderSuppliers.Controls.Add(Me.userControlDataGridavwOrderSuppliers, 0, 2)
Me.layoutManagerformaOrderSuppliers.SetColumnSpan(Me.userControlDataGridavwOrderSuppliers, 2)
Me.layoutManagerformaOrderSuppliers.SetRowSpan(Me.userControlDataGridavwOrderSuppliers, 1)
Me.userControlDataGridavwOrderSuppliers.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
Me.userControlDataGridavwOrderSuppliers.MinimumSize = New System.Drawing.Size(100, 100)
Me.userControlDataGridavwOrderSuppliers.Dock = System.Windows.Forms.DockStyle.Fill
Me.Controls.Add(Me.layoutManagerformaOrderSuppliers)
Me.userControlDataGridavwOrderSuppliers.Name = "userControlDataGridavwOrderSuppliers"
Me.userControlDataGridavwOrderSuppliers.Dock = System.Windows.Forms.DockStyle.Fill
Me.userControlDataGridavwOrderSuppliers.DockPadding.All = 5
Me.userControlDataGridavwOrderSuppliers.FillAtStartup = False
Me.userControlDataGridavwOrderSuppliers.TabIndex = 6
Me.userControlDataGridavwOrderSuppliers.Location = New System.Drawing.Point(0, 0)
Me.userControlDataGridavwOrderSuppliers.Size = New System.Drawing.Size(645, 350)
'
'ultraGridPrintDocument1
'
Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwOrderSuppliers.DataGrid
'
'avwOrderSuppliersUserControl
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.DockPadding.All = 5
Me.Name = "aOrderSuppliersWorkWith"
Me.Text = "Work With aOrderSuppliers"
AddHandler Load, AddressOf avwOrderSuppliersUserControl_Load
Me.layoutManagerformaOrderSuppliers.ResumeLayout(False)
Me.layoutManagerformaOrderSuppliers.PerformLayout()
CType(Me.textlngOrderID, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.textlngSupplierID, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaOrderSuppliers As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngOrderID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngOrderID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1lngSupplierID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngSupplierID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwOrderSuppliers As avwOrderSuppliersUserDataGrid
End Class
End Namespace
