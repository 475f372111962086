Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Class avwTestsUserControl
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

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwTestsUserControl))
        Me.layoutManagerformaTests = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaTests.SuspendLayout()
        Me.layoutManagerformaTests.AutoSize = True
        Me.layoutManagerformaTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaTests.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaTests.AutoScroll = False
        Me.layoutManagerformaTests.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaTests.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaTests.ColumnCount = 2
        Me.layoutManagerformaTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaTests.RowCount = 3
        Me.layoutManagerformaTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1strType = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrType = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.userControlDataGridavwTests = New NetAdvantage.SmartParts.avwTestsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strDescription
        '
        Me.label1strDescription.Name = "label1strDescription"
        Me.label1strDescription.TabIndex = 1
        Me.label1strDescription.Tag = "labelstrDescription"
        Me.label1strDescription.AutoSize = True
        Me.label1strDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strDescription.Text = "str Description   :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaTests.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaTests.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaTests.SetRowSpan(Me.label1strDescription, 1)
        Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrDescription
        '
        Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrDescription.Name = "textstrDescription"
        Me.textstrDescription.Tag = "strDescription"
        Me.textstrDescription.TabIndex = 0
        Me.textstrDescription.Size = New System.Drawing.Size(366, 22)
        Me.textstrDescription.MaxLength = 50
        Me.layoutManagerformaTests.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaTests.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaTests.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'label1strType
        '
        Me.label1strType.Name = "label1strType"
        Me.label1strType.TabIndex = 1
        Me.label1strType.Tag = "labelstrType"
        Me.label1strType.AutoSize = True
        Me.label1strType.StyleSetName = "FieldUltraLabel"
        Me.label1strType.Text = "str Type   :"
        Me.label1strType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strType.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Me.label1strType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaTests.Controls.Add(Me.label1strType, 0, 1)
        Me.layoutManagerformaTests.SetColumnSpan(Me.label1strType, 1)
        Me.layoutManagerformaTests.SetRowSpan(Me.label1strType, 1)
        Me.label1strType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strType.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrType
        '
        Me.textstrType.Location = New System.Drawing.Point(0, 0)
        Me.textstrType.Name = "textstrType"
        Me.textstrType.Tag = "strType"
        Me.textstrType.TabIndex = 1
        Me.textstrType.Size = New System.Drawing.Size(366, 22)
        Me.textstrType.MaxLength = 50
        Me.layoutManagerformaTests.Controls.Add(Me.textstrType, 1, 1)
        Me.layoutManagerformaTests.SetColumnSpan(Me.textstrType, 1)
        Me.layoutManagerformaTests.SetRowSpan(Me.textstrType, 1)
        Me.textstrType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrType.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'userControlDataGridavwTests
        '
        Me.layoutManagerformaTests.Controls.Add(Me.userControlDataGridavwTests, 0, 2)
        Me.layoutManagerformaTests.SetColumnSpan(Me.userControlDataGridavwTests, 2)
        Me.layoutManagerformaTests.SetRowSpan(Me.userControlDataGridavwTests, 1)
        Me.userControlDataGridavwTests.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwTests.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaTests)
        Me.userControlDataGridavwTests.Name = "userControlDataGridavwTests"
        Me.userControlDataGridavwTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwTests.DockPadding.All = 5
        Me.userControlDataGridavwTests.FillAtStartup = False
        Me.userControlDataGridavwTests.TabIndex = 6
        Me.userControlDataGridavwTests.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwTests.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwTests.DataGrid
        '
        'avwTestsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aTestsWorkWith"
        Me.Text = "Work With aTests"
        AddHandler Me.Load, AddressOf Me.avwTestsUserControl_Load
        Me.layoutManagerformaTests.ResumeLayout(False)
        Me.layoutManagerformaTests.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaTests As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwTests As NetAdvantage.SmartParts.avwTestsUserDataGrid
End Class
End Namespace
