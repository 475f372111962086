Namespace SmartParts
    Partial Class avwVariationSummaryUserControl
        Inherits System.Windows.Forms.UserControl

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwVariationSummaryUserControl))
            Me.layoutManagerformaVariationsSummary = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaVariationsSummary.SuspendLayout()
            '
            'layoutManagerformaVariationsSummary
            '

            Me.layoutManagerformaVariationsSummary.AutoSize = True
            Me.layoutManagerformaVariationsSummary.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaVariationsSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaVariationsSummary.AutoScroll = False
            Me.layoutManagerformaVariationsSummary.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaVariationsSummary.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaVariationsSummary.ColumnCount = 2
            Me.layoutManagerformaVariationsSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaVariationsSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaVariationsSummary.RowCount = 3
            Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariationsSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)

            Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
            Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1intVariationNumber = New Infragistics.Win.Misc.UltraLabel
            Me.textintVariationNumber = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.userControlDataGridavwVariationSummary = New avwVariationSummaryUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textintVariationNumber, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()

            '
            'label1lngJobID
            '

            Me.label1lngJobID.Name = "label1lngJobID"
            Me.label1lngJobID.TabIndex = 1
            Me.label1lngJobID.Tag = "labellngJobID"
            Me.label1lngJobID.AutoSize = True
            Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
            Me.label1lngJobID.Text = "lng Job ID :"
            Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1lngJobID, 0, 0)
            Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1lngJobID, 1)
            Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1lngJobID, 1)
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
            AddHandler Me.textlngJobID.Enter, AddressOf Me.numericEditor_Enter
            Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textlngJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textlngJobID, 1, 0)
            Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textlngJobID, 1)
            Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textlngJobID, 1)
            Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
            '
            'label1intVariationNumber
            '
            Me.label1intVariationNumber.Name = "label1intVariationNumber"

            Me.label1intVariationNumber.TabIndex = 1
            Me.label1intVariationNumber.Tag = "labelintVariationNumber"
            Me.label1intVariationNumber.AutoSize = True
            Me.label1intVariationNumber.StyleSetName = "FieldUltraLabel"
            Me.label1intVariationNumber.Text = "int Variation Number :"
            Me.label1intVariationNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1intVariationNumber.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1intVariationNumber.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaVariationsSummary.Controls.Add(Me.label1intVariationNumber, 0, 1)
            Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.label1intVariationNumber, 1)
            Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.label1intVariationNumber, 1)
            Me.label1intVariationNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1intVariationNumber.MinimumSize = New System.Drawing.Size(0, 0)

            '
            'textintVariationNumber
            '

            Me.textintVariationNumber.Location = New System.Drawing.Point(0, 0)
            Me.textintVariationNumber.Name = "textintVariationNumber"
            Me.textintVariationNumber.Tag = "intVariationNumber"
            Me.textintVariationNumber.TabIndex = 1
            Me.textintVariationNumber.Size = New System.Drawing.Size(51, 22)
            Me.textintVariationNumber.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textintVariationNumber.Enter, AddressOf Me.numericEditor_Enter
            Me.textintVariationNumber.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textintVariationNumber.MaskInput = "{LOC}-nnnnn"
            Me.layoutManagerformaVariationsSummary.Controls.Add(Me.textintVariationNumber, 1, 1)
            Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.textintVariationNumber, 1)
            Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.textintVariationNumber, 1)
            Me.textintVariationNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textintVariationNumber.MinimumSize = New System.Drawing.Size(51, 22)
            '
            'userControlDataGridavwVariationSummary
            '

            Me.layoutManagerformaVariationsSummary.Controls.Add(Me.userControlDataGridavwVariationSummary, 0, 2)
            Me.layoutManagerformaVariationsSummary.SetColumnSpan(Me.userControlDataGridavwVariationSummary, 2)
            Me.layoutManagerformaVariationsSummary.SetRowSpan(Me.userControlDataGridavwVariationSummary, 1)
            Me.userControlDataGridavwVariationSummary.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwVariationSummary.MinimumSize = New System.Drawing.Size(100, 100)

            Me.userControlDataGridavwVariationSummary.Dock = DockStyle.Fill
            Me.Controls.Add(layoutManagerformaVariationsSummary)

            Me.userControlDataGridavwVariationSummary.Name = "userControlDataGridavwVariationSummary"
            Me.userControlDataGridavwVariationSummary.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwVariationSummary.DockPadding.All = 5

            Me.userControlDataGridavwVariationSummary.FillAtStartup = False
            Me.userControlDataGridavwVariationSummary.TabIndex = 6
            Me.userControlDataGridavwVariationSummary.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwVariationSummary.Size = New System.Drawing.Size(645, 350)

            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwVariationSummary.DataGrid
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aVariationsSummaryWorkWith"
            Me.Text = "Work With aVariationsSummary"
            AddHandler Me.Load, AddressOf Me.avwVariationSummaryUserControl_Load
            Me.layoutManagerformaVariationsSummary.ResumeLayout(False)
            Me.layoutManagerformaVariationsSummary.PerformLayout()
            CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textintVariationNumber, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
        End Sub

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        Private layoutManagerformaVariationsSummary As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1intVariationNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textintVariationNumber As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents userControlDataGridavwVariationSummary As avwVariationSummaryUserDataGrid

    End Class

End Namespace
