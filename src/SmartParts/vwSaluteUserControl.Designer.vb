Namespace SmartParts

    Partial Public Class vwSaluteUserControl
        Inherits System.Windows.Forms.UserControl

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        Private layoutManagerformxSalutation As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1strSalute As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrSalute As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents userControlDataGridvwSalute As vwSaluteUserDataGrid

#Region " Windows Form Designer generated code "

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

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()

            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwSaluteUserControl))
            Me.layoutManagerformxSalutation = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformxSalutation.SuspendLayout()
            Me.layoutManagerformxSalutation.AutoSize = True
            Me.layoutManagerformxSalutation.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformxSalutation.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformxSalutation.AutoScroll = False
            Me.layoutManagerformxSalutation.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformxSalutation.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformxSalutation.ColumnCount = 2
            Me.layoutManagerformxSalutation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformxSalutation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformxSalutation.RowCount = 2
            Me.layoutManagerformxSalutation.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformxSalutation.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.label1strSalute = New Infragistics.Win.Misc.UltraLabel()
            Me.textstrSalute = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.userControlDataGridvwSalute = New vwSaluteUserDataGrid()
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textstrSalute, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1strSalute
            '
            Me.label1strSalute.Name = "label1strSalute"
            Me.label1strSalute.TabIndex = 1
            Me.label1strSalute.Tag = "labelstrSalute"
            Me.label1strSalute.AutoSize = True
            Me.label1strSalute.StyleSetName = "FieldUltraLabel"
            Me.label1strSalute.Text = "str Salute :"
            Me.label1strSalute.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1strSalute.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1strSalute.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformxSalutation.Controls.Add(Me.label1strSalute, 0, 0)
            Me.layoutManagerformxSalutation.SetColumnSpan(Me.label1strSalute, 1)
            Me.layoutManagerformxSalutation.SetRowSpan(Me.label1strSalute, 1)
            Me.label1strSalute.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strSalute.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'textstrSalute
            '
            Me.textstrSalute.Location = New System.Drawing.Point(0, 0)
            Me.textstrSalute.Name = "textstrSalute"
            Me.textstrSalute.Tag = "strSalute"
            Me.textstrSalute.TabIndex = 0
            Me.textstrSalute.Size = New System.Drawing.Size(366, 22)
            Me.textstrSalute.MaxLength = 50
            Me.layoutManagerformxSalutation.Controls.Add(Me.textstrSalute, 1, 0)
            Me.layoutManagerformxSalutation.SetColumnSpan(Me.textstrSalute, 1)
            Me.layoutManagerformxSalutation.SetRowSpan(Me.textstrSalute, 1)
            Me.textstrSalute.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrSalute.MinimumSize = New System.Drawing.Size(366, 22)
            '
            'UserControlDataGridvwSalute
            '
            Me.layoutManagerformxSalutation.Controls.Add(Me.userControlDataGridvwSalute, 0, 1)
            Me.layoutManagerformxSalutation.SetColumnSpan(Me.userControlDataGridvwSalute, 2)
            Me.layoutManagerformxSalutation.SetRowSpan(Me.userControlDataGridvwSalute, 1)
            Me.userControlDataGridvwSalute.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridvwSalute.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridvwSalute.Dock = DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformxSalutation)

            '
            'userControlDataGridvwSalute
            '
            Me.userControlDataGridvwSalute.Name = "userControlDataGridvwSalute"
            Me.userControlDataGridvwSalute.Dock = DockStyle.Fill
            Me.userControlDataGridvwSalute.DockPadding.All = 5
            Me.userControlDataGridvwSalute.FillAtStartup = False
            Me.userControlDataGridvwSalute.TabIndex = 6
            Me.userControlDataGridvwSalute.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridvwSalute.Size = New System.Drawing.Size(645, 350)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwSalute.DataGrid
            '
            'xSalutationWorkWith
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xSalutationWorkWith"
            Me.Text = "Work With xSalutation"
            AddHandler Me.Load, AddressOf vwSaluteUserControl_Load
            Me.layoutManagerformxSalutation.ResumeLayout(False)
            Me.layoutManagerformxSalutation.PerformLayout()
            CType(Me.textstrSalute, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace
