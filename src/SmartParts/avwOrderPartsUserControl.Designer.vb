Namespace SmartParts

    Partial Class avwOrderPartsUserControl
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer = Nothing
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
		Private layoutManagerformaOrderParts As System.Windows.Forms.TableLayoutPanel
		Protected WithEvents label1lngOrderID As Infragistics.Win.Misc.UltraLabel
		Protected WithEvents textlngOrderID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Protected WithEvents label1lngPartID As Infragistics.Win.Misc.UltraLabel
		Protected WithEvents textlngPartID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Protected WithEvents userControlDataGridavwOrderParts As NetAdvantage.SmartParts.avwOrderPartsUserDataGrid

		'''<summary>
		''' Clean up any resources being used.
		'''</summary>
		Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub


		'''<summary>
        ''' Required method for Designer support - do not modify
        ''' the contents of this method with the code editor.
        '''</summary>
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwOrderPartsUserControl))
            Me.layoutManagerformaOrderParts = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaOrderParts.SuspendLayout()
            Me.layoutManagerformaOrderParts.AutoSize = True
            Me.layoutManagerformaOrderParts.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaOrderParts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaOrderParts.AutoScroll = False
            Me.layoutManagerformaOrderParts.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaOrderParts.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaOrderParts.ColumnCount = 2
            Me.layoutManagerformaOrderParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaOrderParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaOrderParts.RowCount = 3
            Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaOrderParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.label1lngOrderID = New Infragistics.Win.Misc.UltraLabel
            Me.textlngOrderID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1lngPartID = New Infragistics.Win.Misc.UltraLabel
            Me.textlngPartID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.userControlDataGridavwOrderParts = New NetAdvantage.SmartParts.avwOrderPartsUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textlngOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textlngPartID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1lngOrderID
            '
            Me.label1lngOrderID.Name = "label1lngOrderID"
            Me.label1lngOrderID.TabIndex = 1
            Me.label1lngOrderID.Tag = "labellngOrderID"
            Me.label1lngOrderID.AutoSize = True
            Me.label1lngOrderID.StyleSetName = "FieldUltraLabel"
            Me.label1lngOrderID.Text = "lng Order ID       :"
            Me.label1lngOrderID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngOrderID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1lngOrderID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaOrderParts.Controls.Add(Me.label1lngOrderID, 0, 0)
            Me.layoutManagerformaOrderParts.SetColumnSpan(Me.label1lngOrderID, 1)
            Me.layoutManagerformaOrderParts.SetRowSpan(Me.label1lngOrderID, 1)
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
            AddHandler Me.textlngOrderID.Enter, AddressOf Me.numericEditor_Enter
            Me.textlngOrderID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngOrderID.MaxValue = Decimal.MaxValue
            Me.textlngOrderID.MinValue = Decimal.MinValue
            Me.textlngOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaOrderParts.Controls.Add(Me.textlngOrderID, 1, 0)
            Me.layoutManagerformaOrderParts.SetColumnSpan(Me.textlngOrderID, 1)
            Me.layoutManagerformaOrderParts.SetRowSpan(Me.textlngOrderID, 1)
            Me.textlngOrderID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngOrderID.MinimumSize = New System.Drawing.Size(99, 22)
            '
            'label1lngPartID
            '
            Me.label1lngPartID.Name = "label1lngPartID"
            Me.label1lngPartID.TabIndex = 1
            Me.label1lngPartID.Tag = "labellngPartID"
            Me.label1lngPartID.AutoSize = True
            Me.label1lngPartID.StyleSetName = "FieldUltraLabel"
            Me.label1lngPartID.Text = "lng Part ID  :"
            Me.label1lngPartID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngPartID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1lngPartID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaOrderParts.Controls.Add(Me.label1lngPartID, 0, 1)
            Me.layoutManagerformaOrderParts.SetColumnSpan(Me.label1lngPartID, 1)
            Me.layoutManagerformaOrderParts.SetRowSpan(Me.label1lngPartID, 1)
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
            Me.textlngPartID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngPartID.MaxValue = Decimal.MaxValue
            Me.textlngPartID.MinValue = Decimal.MinValue
            Me.textlngPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaOrderParts.Controls.Add(Me.textlngPartID, 1, 1)
            Me.layoutManagerformaOrderParts.SetColumnSpan(Me.textlngPartID, 1)
            Me.layoutManagerformaOrderParts.SetRowSpan(Me.textlngPartID, 1)
            Me.textlngPartID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngPartID.MinimumSize = New System.Drawing.Size(99, 22)
            '
            'userControlDataGridavwOrderParts
            '
            Me.layoutManagerformaOrderParts.Controls.Add(Me.userControlDataGridavwOrderParts, 0, 2)
            Me.layoutManagerformaOrderParts.SetColumnSpan(Me.userControlDataGridavwOrderParts, 2)
            Me.layoutManagerformaOrderParts.SetRowSpan(Me.userControlDataGridavwOrderParts, 1)
            Me.userControlDataGridavwOrderParts.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwOrderParts.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwOrderParts.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformaOrderParts)
            Me.userControlDataGridavwOrderParts.Name = "userControlDataGridavwOrderParts"
            Me.userControlDataGridavwOrderParts.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwOrderParts.DockPadding.All = 5
            Me.userControlDataGridavwOrderParts.FillAtStartup = False
            Me.userControlDataGridavwOrderParts.TabIndex = 6
            Me.userControlDataGridavwOrderParts.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwOrderParts.Size = New System.Drawing.Size(645, 350)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwOrderParts.DataGrid
            '
            'aOrderPartsWorkWith
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aOrderPartsWorkWith"
            Me.Text = "Work With aOrderParts"
            AddHandler Me.Load, AddressOf Me.avwOrderPartsUserControl_Load
            Me.layoutManagerformaOrderParts.ResumeLayout(False)
            Me.layoutManagerformaOrderParts.PerformLayout()
            CType(Me.textlngOrderID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textlngPartID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

		End Sub

    End Class
End Namespace
