Namespace SmartParts
Partial Class avwProceduresUserControl
    Inherits System.Windows.Forms.UserControl

    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwProcedures As avwProceduresUserDataGrid 'Class where data grid show information grids
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument 'Document if to to print actions'
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog 'Window print
    Private layoutManagerformaProcedures As System.Windows.Forms.TableLayoutPanel

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Dim components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwProceduresUserControl))
        Me.layoutManagerformaProcedures = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaProcedures.SuspendLayout()
        CType(Me.layoutManagerformaProcedures, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaProcedures.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaProcedures.AutoScroll = False
        Me.layoutManagerformaProcedures.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaProcedures.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaProcedures.ColumnCount = 2
        Me.layoutManagerformaProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaProcedures.RowCount = 2
        Me.layoutManagerformaProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwProcedures = New avwProceduresUserDataGrid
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
        Me.label1strDescription.Text = "str Description    :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaProcedures.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaProcedures.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaProcedures.SetRowSpan(Me.label1strDescription, 1)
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
        Me.layoutManagerformaProcedures.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaProcedures.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaProcedures.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridavwProcedures
        '
        Me.layoutManagerformaProcedures.Controls.Add(Me.userControlDataGridavwProcedures, 0, 1)
        Me.layoutManagerformaProcedures.SetColumnSpan(Me.userControlDataGridavwProcedures, 2)
        Me.layoutManagerformaProcedures.SetRowSpan(Me.userControlDataGridavwProcedures, 1)
        Me.userControlDataGridavwProcedures.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwProcedures.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'avwProceduresWorkWith
        '
        Me.Controls.Add(Me.layoutManagerformaProcedures)
        Me.userControlDataGridavwProcedures.Name = "userControlDataGridavwProcedures"
        Me.userControlDataGridavwProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwProcedures.DockPadding.All = 5
        Me.userControlDataGridavwProcedures.FillAtStartup = False
        Me.userControlDataGridavwProcedures.TabIndex = 6
        Me.userControlDataGridavwProcedures.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwProcedures.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwProcedures.DataGrid
        '
        'avwProceduresUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aProceduresWorkWith"
        Me.Text = "Work With aProcedures"
        AddHandler Me.Load, AddressOf Me.avwProceduresUserControl_Load
        Me.layoutManagerformaProcedures.ResumeLayout(False)
        Me.layoutManagerformaProcedures.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
