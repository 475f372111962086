Namespace SmartParts

Partial Class avwPassesUserControl
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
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
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwPassesUserControl))
        Me.layoutManagerformaPasses = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaPasses.SuspendLayout()
        Me.layoutManagerformaPasses.AutoSize = True
        Me.layoutManagerformaPasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaPasses.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaPasses.AutoScroll = False
        Me.layoutManagerformaPasses.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaPasses.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaPasses.ColumnCount = 2
        Me.layoutManagerformaPasses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaPasses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaPasses.RowCount = 2
        Me.layoutManagerformaPasses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaPasses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwPasses = New avwPassesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strDescription
        '
        Me.label1strDescription.Name = "label1strDescription"
        Me.label1strDescription.TabIndex = 1
        Me.label1strDescription.Tag = "labelstrDescription"
        Me.label1strDescription.AutoSize = True
        Me.label1strDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strDescription.Text = "str Description  :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaPasses.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaPasses.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaPasses.SetRowSpan(Me.label1strDescription, 1)
        Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrDescription
        '
        Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrDescription.Name = "textstrDescription"
        Me.textstrDescription.Tag = "strDescription"
        Me.textstrDescription.TabIndex = 0
        Me.textstrDescription.Size = New System.Drawing.Size(576, 66)
        Me.textstrDescription.MaxLength = 250
        Me.textstrDescription.Multiline = True
        Me.layoutManagerformaPasses.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaPasses.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaPasses.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridavwPasses
        '
        Me.layoutManagerformaPasses.Controls.Add(Me.userControlDataGridavwPasses, 0, 1)
        Me.layoutManagerformaPasses.SetColumnSpan(Me.userControlDataGridavwPasses, 2)
        Me.layoutManagerformaPasses.SetRowSpan(Me.userControlDataGridavwPasses, 1)
        Me.userControlDataGridavwPasses.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwPasses.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwPasses.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'aPassesWorkWith
        '
        Me.Controls.Add(Me.layoutManagerformaPasses)
        Me.userControlDataGridavwPasses.Name = "userControlDataGridavwPasses"
        Me.userControlDataGridavwPasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwPasses.DockPadding.All = 5
        Me.userControlDataGridavwPasses.FillAtStartup = False
        Me.userControlDataGridavwPasses.TabIndex = 6
        Me.userControlDataGridavwPasses.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwPasses.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwPasses.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aPassesWorkWith"
        Me.Text = "Work With aPasses"
        AddHandler Me.Load, AddressOf Me.avwPassesUserControl_Load
        Me.layoutManagerformaPasses.ResumeLayout(False)
        Me.layoutManagerformaPasses.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformaPasses As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwPasses As avwPassesUserDataGrid
End Class
End Namespace
