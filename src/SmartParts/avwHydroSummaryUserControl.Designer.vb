Namespace SmartParts

    Partial Class avwHydroSummaryUserControl
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

        Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents userControlDataGridavwHydroSummary As NetAdvantage.SmartParts.avwHydroSummaryUserDataGrid
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private layoutManagerformaHydroSummary As System.Windows.Forms.TableLayoutPanel

        'UserControl overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwHydroSummaryUserControl))

            Me.layoutManagerformaHydroSummary = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaHydroSummary.SuspendLayout()
            Me.layoutManagerformaHydroSummary.AutoSize = True
            Me.layoutManagerformaHydroSummary.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaHydroSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaHydroSummary.AutoScroll = False
            Me.layoutManagerformaHydroSummary.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaHydroSummary.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaHydroSummary.ColumnCount = 2
            Me.layoutManagerformaHydroSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaHydroSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaHydroSummary.RowCount = 2
            Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaHydroSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
            Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.userControlDataGridavwHydroSummary = New NetAdvantage.SmartParts.avwHydroSummaryUserDataGrid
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
            Me.label1lngJobID.AutoSize = True
            Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
            Me.label1lngJobID.Text = "int Job ID       :"
            Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngJobID.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)))
            Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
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
            Me.textlngJobID.PromptChar = " "c
            AddHandler Me.textlngJobID.Enter, New System.EventHandler(AddressOf Me.numericEditor_Enter)
            Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngJobID.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
            Me.textlngJobID.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
            Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaHydroSummary.Controls.Add(Me.textlngJobID, 1, 0)
            Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.textlngJobID, 1)
            Me.layoutManagerformaHydroSummary.SetRowSpan(Me.textlngJobID, 1)
            Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
            '
            'userControlDataGridavwHydroSummary
            '
            Me.layoutManagerformaHydroSummary.Controls.Add(Me.userControlDataGridavwHydroSummary, 0, 1)
            Me.layoutManagerformaHydroSummary.SetColumnSpan(Me.userControlDataGridavwHydroSummary, 2)
            Me.layoutManagerformaHydroSummary.SetRowSpan(Me.userControlDataGridavwHydroSummary, 1)
            Me.userControlDataGridavwHydroSummary.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwHydroSummary.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwHydroSummary.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'avwHydroSummaryUserControl
            '
            Me.Controls.Add(Me.layoutManagerformaHydroSummary)
            Me.userControlDataGridavwHydroSummary.Name = "userControlDataGridavwHydroSummary"
            Me.userControlDataGridavwHydroSummary.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwHydroSummary.DockPadding.All = 5
            Me.userControlDataGridavwHydroSummary.FillAtStartup = False
            Me.userControlDataGridavwHydroSummary.TabIndex = 6
            Me.userControlDataGridavwHydroSummary.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwHydroSummary.Size = New System.Drawing.Size(645, 350)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwHydroSummary.DataGrid
            '
            'avwHydroSummaryUserControl
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aHydroSummaryWorkWith"
            Me.Text = "Work With aHydroSummary"
            AddHandler Me.Load, AddressOf Me.avwHydroSummaryUserControl_Load
            Me.layoutManagerformaHydroSummary.ResumeLayout(False)
            Me.layoutManagerformaHydroSummary.PerformLayout()
            CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace
