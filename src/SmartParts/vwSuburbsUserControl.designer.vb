Namespace SmartParts

	Partial Class vwSuburbsUserControl
		Inherits UserControl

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
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        Private layoutManagerformxSuburbs As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1strSuburb As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrSuburb As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents userControlDataGridvwSuburbs As vwSuburbsUserDataGrid

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwSuburbsUserControl))

            Me.layoutManagerformxSuburbs = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformxSuburbs.SuspendLayout()
            '
            'layoutManagerformxSuburbs
            '
            Me.layoutManagerformxSuburbs.AutoSize = True
            Me.layoutManagerformxSuburbs.Dock = DockStyle.Fill
            Me.layoutManagerformxSuburbs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformxSuburbs.AutoScroll = False
            Me.layoutManagerformxSuburbs.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformxSuburbs.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformxSuburbs.ColumnCount = 2
            Me.layoutManagerformxSuburbs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxSuburbs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxSuburbs.RowCount = 2
            Me.layoutManagerformxSuburbs.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxSuburbs.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1strSuburb = New Infragistics.Win.Misc.UltraLabel
            Me.textstrSuburb = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.userControlDataGridvwSuburbs = New vwSuburbsUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textstrSuburb, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1strSuburb
            '
            Me.label1strSuburb.Name = "label1strSuburb"
            Me.label1strSuburb.TabIndex = 1
            Me.label1strSuburb.Tag = "labelstrSuburb"
            Me.label1strSuburb.AutoSize = True
            Me.label1strSuburb.StyleSetName = "FieldUltraLabel"
            Me.label1strSuburb.Text = "str Suburb  :"
            Me.label1strSuburb.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1strSuburb.Anchor = (CType((AnchorStyles.Top Or AnchorStyles.Left), AnchorStyles))
            Me.label1strSuburb.Appearance.ForeColor = Color.Black
            Me.layoutManagerformxSuburbs.Controls.Add(Me.label1strSuburb, 0, 0)
            Me.layoutManagerformxSuburbs.SetColumnSpan(Me.label1strSuburb, 1)
            Me.layoutManagerformxSuburbs.SetRowSpan(Me.label1strSuburb, 1)
            Me.label1strSuburb.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strSuburb.MinimumSize = New System.Drawing.Size(0, 0)

            '
            'textstrSuburb
            '
            Me.textstrSuburb.Location = New System.Drawing.Point(0, 0)
            Me.textstrSuburb.Name = "textstrSuburb"
            Me.textstrSuburb.Tag = "strSuburb"
            Me.textstrSuburb.TabIndex = 0
            Me.textstrSuburb.Size = New System.Drawing.Size(366, 22)
            Me.textstrSuburb.MaxLength = 50
            Me.layoutManagerformxSuburbs.Controls.Add(Me.textstrSuburb, 1, 0)
            Me.layoutManagerformxSuburbs.SetColumnSpan(Me.textstrSuburb, 1)
            Me.layoutManagerformxSuburbs.SetRowSpan(Me.textstrSuburb, 1)
            Me.textstrSuburb.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrSuburb.MinimumSize = New System.Drawing.Size(366, 22)
            Me.layoutManagerformxSuburbs.Controls.Add(Me.userControlDataGridvwSuburbs, 0, 1)
            Me.layoutManagerformxSuburbs.SetColumnSpan(Me.userControlDataGridvwSuburbs, 2)
            Me.layoutManagerformxSuburbs.SetRowSpan(Me.userControlDataGridvwSuburbs, 1)
            Me.userControlDataGridvwSuburbs.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridvwSuburbs.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridvwSuburbs.Dock = System.Windows.Forms.DockStyle.Fill

            '
            'vwSuburbsUserControl
            '
            Me.Controls.Add(Me.layoutManagerformxSuburbs)
            Me.userControlDataGridvwSuburbs.Name = "userControlDataGridvwSuburbs"
            Me.userControlDataGridvwSuburbs.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridvwSuburbs.DockPadding.All = 5
            Me.userControlDataGridvwSuburbs.FillAtStartup = False
            Me.userControlDataGridvwSuburbs.TabIndex = 6
            Me.userControlDataGridvwSuburbs.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridvwSuburbs.Size = New System.Drawing.Size(645, 350)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwSuburbs.DataGrid
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xSuburbsWorkWith"
            Me.Text = "Work With xSuburbs"
            AddHandler Me.Load, AddressOf Me.vwSuburbsUserControl_Load
            Me.layoutManagerformxSuburbs.ResumeLayout(False)
            Me.layoutManagerformxSuburbs.PerformLayout()
            CType(Me.textstrSuburb, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
        End Sub

	End Class

End Namespace
