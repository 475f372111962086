Namespace SmartParts
Partial Class vwStatesUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    Private layoutManagerformxStates As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridvwStates As vwStatesUserDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwStatesUserControl))
        Me.layoutManagerformxStates = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxStates.SuspendLayout()
        Me.layoutManagerformxStates.AutoSize = True
        Me.layoutManagerformxStates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxStates.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxStates.AutoScroll = False
        Me.layoutManagerformxStates.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxStates.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxStates.ColumnCount = 2
        Me.layoutManagerformxStates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxStates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxStates.RowCount = 2
        Me.layoutManagerformxStates.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxStates.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strName = New Infragistics.Win.Misc.UltraLabel
        Me.textstrName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridvwStates = New NetAdvantage.SmartParts.vwStatesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strName
        '
        Me.label1strName.Name = "label1strName"
        Me.label1strName.TabIndex = 1
        Me.label1strName.Tag = "labelstrName"
        Me.label1strName.AutoSize = True
        Me.label1strName.StyleSetName = "FieldUltraLabel"
        Me.label1strName.Text = "str Name   :"
        Me.label1strName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxStates.Controls.Add(Me.label1strName, 0, 0)
        Me.layoutManagerformxStates.SetColumnSpan(Me.label1strName, 1)
        Me.layoutManagerformxStates.SetRowSpan(Me.label1strName, 1)
        Me.label1strName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strName.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrName
        '
        Me.textstrName.Location = New System.Drawing.Point(0, 0)
        Me.textstrName.Name = "textstrName"
        Me.textstrName.Tag = "strName"
        Me.textstrName.TabIndex = 0
        Me.textstrName.Size = New System.Drawing.Size(366, 22)
        Me.textstrName.MaxLength = 50
        Me.layoutManagerformxStates.Controls.Add(Me.textstrName, 1, 0)
        Me.layoutManagerformxStates.SetColumnSpan(Me.textstrName, 1)
        Me.layoutManagerformxStates.SetRowSpan(Me.textstrName, 1)
        Me.textstrName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrName.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'userControlDataGridvwStates
        '
        Me.layoutManagerformxStates.Controls.Add(Me.userControlDataGridvwStates, 0, 1)
        Me.layoutManagerformxStates.SetColumnSpan(Me.userControlDataGridvwStates, 2)
        Me.layoutManagerformxStates.SetRowSpan(Me.userControlDataGridvwStates, 1)
        Me.userControlDataGridvwStates.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwStates.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwStates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformxStates)
        Me.userControlDataGridvwStates.Name = "userControlDataGridvwStates"
        Me.userControlDataGridvwStates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwStates.DockPadding.All = 5
        Me.userControlDataGridvwStates.FillAtStartup = False
        Me.userControlDataGridvwStates.TabIndex = 6
        Me.userControlDataGridvwStates.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwStates.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwStates.DataGrid
        '
        'vwStatesUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xStatesWorkWith"
        Me.Text = "Work With xStates"
        AddHandler Me.Load, AddressOf Me.vwStatesUserControl_Load
        Me.layoutManagerformxStates.ResumeLayout(False)
        Me.layoutManagerformxStates.PerformLayout()
        CType(Me.textstrName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
