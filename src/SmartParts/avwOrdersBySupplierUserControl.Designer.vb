Namespace SmartParts
Partial Class avwOrdersBySupplierUserControl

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  	
    'Do not modify it using the code editor.

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformaOrders As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngSupplierID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngSupplierID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1blnComplete As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkblnComplete As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents userControlDataGridavwOrdersBySupplier As avwOrdersBySupplierUserDataGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwOrdersBySupplierUserControl))
        Me.layoutManagerformaOrders = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaOrders.SuspendLayout()
        Me.layoutManagerformaOrders.AutoSize = True
        Me.layoutManagerformaOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaOrders.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaOrders.AutoScroll = False
        Me.layoutManagerformaOrders.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaOrders.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaOrders.ColumnCount = 2
        Me.layoutManagerformaOrders.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaOrders.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaOrders.RowCount = 3
        Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrders.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1lngSupplierID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngSupplierID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1blnComplete = New Infragistics.Win.Misc.UltraLabel
        Me.checkblnComplete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.userControlDataGridavwOrdersBySupplier = New avwOrdersBySupplierUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngSupplierID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.label1lngSupplierID.Name = "label1lngSupplierID"
        Me.label1lngSupplierID.TabIndex = 1
        Me.label1lngSupplierID.Tag = "labellngSupplierID"
        Me.label1lngSupplierID.AutoSize = True
        Me.label1lngSupplierID.StyleSetName = "FieldUltraLabel"
        Me.label1lngSupplierID.Text = "lng Supplier ID :"
        Me.label1lngSupplierID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngSupplierID.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.label1lngSupplierID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaOrders.Controls.Add(Me.label1lngSupplierID, 0, 0)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.label1lngSupplierID, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.label1lngSupplierID, 1)
        Me.label1lngSupplierID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngSupplierID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.textlngSupplierID.Location = New System.Drawing.Point(0, 0)
        Me.textlngSupplierID.Name = "textlngSupplierID"
        Me.textlngSupplierID.Tag = "lngSupplierID"
        Me.textlngSupplierID.TabIndex = 0
        Me.textlngSupplierID.Size = New System.Drawing.Size(99, 22)
        Me.textlngSupplierID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngSupplierID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngSupplierID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngSupplierID.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
        Me.textlngSupplierID.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
        Me.textlngSupplierID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaOrders.Controls.Add(Me.textlngSupplierID, 1, 0)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.textlngSupplierID, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.textlngSupplierID, 1)
        Me.textlngSupplierID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngSupplierID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.label1blnComplete.Name = "label1blnComplete"
        Me.label1blnComplete.TabIndex = 1
        Me.label1blnComplete.Tag = "labelblnComplete"
        Me.label1blnComplete.AutoSize = True
        Me.label1blnComplete.StyleSetName = "FieldUltraLabel"
        Me.label1blnComplete.Text = "bln Complete :"
        Me.label1blnComplete.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1blnComplete.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.label1blnComplete.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaOrders.Controls.Add(Me.label1blnComplete, 0, 1)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.label1blnComplete, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.label1blnComplete, 1)
        Me.label1blnComplete.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1blnComplete.MinimumSize = New System.Drawing.Size(0, 0)
        Me.checkblnComplete.Location = New System.Drawing.Point(0, 0)
        Me.checkblnComplete.Name = "checkblnComplete"
        Me.checkblnComplete.Tag = "blnComplete"
        Me.checkblnComplete.TabIndex = 1
        Me.checkblnComplete.Size = New System.Drawing.Size(13, 13)
        Me.layoutManagerformaOrders.Controls.Add(Me.checkblnComplete, 1, 1)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.checkblnComplete, 1)
        Me.layoutManagerformaOrders.SetRowSpan(Me.checkblnComplete, 1)
        Me.checkblnComplete.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnComplete.MinimumSize = New System.Drawing.Size(13, 13)
        Me.layoutManagerformaOrders.Controls.Add(Me.userControlDataGridavwOrdersBySupplier, 0, 2)
        Me.layoutManagerformaOrders.SetColumnSpan(Me.userControlDataGridavwOrdersBySupplier, 2)
        Me.layoutManagerformaOrders.SetRowSpan(Me.userControlDataGridavwOrdersBySupplier, 1)
        Me.userControlDataGridavwOrdersBySupplier.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwOrdersBySupplier.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwOrdersBySupplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaOrders)
        Me.userControlDataGridavwOrdersBySupplier.Name = "userControlDataGridavwOrdersBySupplier"
        Me.userControlDataGridavwOrdersBySupplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwOrdersBySupplier.DockPadding.All = 5
        Me.userControlDataGridavwOrdersBySupplier.FillAtStartup = False
        Me.userControlDataGridavwOrdersBySupplier.TabIndex = 6
        Me.userControlDataGridavwOrdersBySupplier.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwOrdersBySupplier.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwOrdersBySupplier.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aOrdersWorkWith"
        Me.Text = "Work With aOrders"
        AddHandler Me.Load, AddressOf Me.avwOrdersBySupplierUserControl_Load
        Me.layoutManagerformaOrders.ResumeLayout(False)
        Me.layoutManagerformaOrders.PerformLayout()
        CType(Me.textlngSupplierID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
