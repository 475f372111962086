Namespace SmartParts
    Partial Class avwVariationGetNextNumberUserControl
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

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private layoutManagerformaVariations As System.Windows.Forms.TableLayoutPanel

        Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents userControlDataGridavwVariationGetNextNumber As avwVariationGetNextNumberUserDataGrid


        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwVariationGetNextNumberUserControl))
            Me.layoutManagerformaVariations = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaVariations.SuspendLayout()
            CType(Me.layoutManagerformaVariations, System.Windows.Forms.Panel).AutoSize = True
            Me.layoutManagerformaVariations.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaVariations.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaVariations.AutoScroll = False
            Me.layoutManagerformaVariations.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaVariations.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaVariations.ColumnCount = 2
            Me.layoutManagerformaVariations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaVariations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaVariations.RowCount = 2
            Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
            Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.userControlDataGridavwVariationGetNextNumber = New avwVariationGetNextNumberUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1lngJobID
            '
            Me.label1lngJobID.Name = "label1lngJobID"
            Me.label1lngJobID.TabIndex = 1
            Me.label1lngJobID.Tag = "labellngJobID"
            CType(Me.label1lngJobID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
            CType(Me.label1lngJobID, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
            CType(Me.label1lngJobID, Infragistics.Win.Misc.ControlBase).Text = "lng Job ID :"
            CType(Me.label1lngJobID, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            CType(Me.label1lngJobID, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaVariations.Controls.Add(Me.label1lngJobID, 0, 0)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.label1lngJobID, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.label1lngJobID, 1)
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
            CType(Me.textlngJobID, Infragistics.Win.UltraWinEditors.UltraNumericEditorBase).PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textlngJobID.Enter, AddressOf Me.numericEditor_Enter
            Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngJobID.MaxValue = Decimal.MaxValue
            Me.textlngJobID.MinValue = Decimal.MinValue
            Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaVariations.Controls.Add(Me.textlngJobID, 1, 0)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.textlngJobID, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.textlngJobID, 1)
            Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
            '
            'userControlDataGridavwVariationGetNextNumber
            '
            Me.layoutManagerformaVariations.Controls.Add(Me.userControlDataGridavwVariationGetNextNumber, 0, 1)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.userControlDataGridavwVariationGetNextNumber, 2)
            Me.layoutManagerformaVariations.SetRowSpan(Me.userControlDataGridavwVariationGetNextNumber, 1)
            Me.userControlDataGridavwVariationGetNextNumber.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwVariationGetNextNumber.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwVariationGetNextNumber.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformaVariations)
            Me.userControlDataGridavwVariationGetNextNumber.Name = "userControlDataGridavwVariationGetNextNumber"
            Me.userControlDataGridavwVariationGetNextNumber.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwVariationGetNextNumber.DockPadding.All = 5
            Me.userControlDataGridavwVariationGetNextNumber.FillAtStartup = False
            Me.userControlDataGridavwVariationGetNextNumber.TabIndex = 6
            Me.userControlDataGridavwVariationGetNextNumber.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwVariationGetNextNumber.Size = New System.Drawing.Size(645, 350)
            ultraGridPrintDocument1.Grid = Me.userControlDataGridavwVariationGetNextNumber.DataGrid
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "avwVariationGetNextNumberWorkWith"
            Me.Text = "Work With avwVariationGetNextNumber"
            AddHandler Me.Load, AddressOf Me.avwVariationGetNextNumberUserControl_Load
            Me.layoutManagerformaVariations.ResumeLayout(False)
            Me.layoutManagerformaVariations.PerformLayout()
            CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
