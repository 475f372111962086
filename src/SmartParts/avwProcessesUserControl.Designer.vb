Option Strict Off
Option Explicit On

Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class avwProcessesUserControl
    Inherits System.Windows.Forms.UserControl

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwProcesses As NetAdvantage.SmartParts.avwProcessesUserDataGrid
    Private layoutManagerformaProcesses As System.Windows.Forms.TableLayoutPanel
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwProcessesUserControl))
        Me.layoutManagerformaProcesses = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaProcesses.SuspendLayout()
        Me.layoutManagerformaProcesses.AutoSize = True
        Me.layoutManagerformaProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaProcesses.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaProcesses.AutoScroll = False
        Me.layoutManagerformaProcesses.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaProcesses.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaProcesses.ColumnCount = 2
        Me.layoutManagerformaProcesses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaProcesses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaProcesses.RowCount = 2
        Me.layoutManagerformaProcesses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaProcesses.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwProcesses = New NetAdvantage.SmartParts.avwProcessesUserDataGrid()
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
        Me.label1strDescription.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaProcesses.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaProcesses.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaProcesses.SetRowSpan(Me.label1strDescription, 1)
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
        Me.layoutManagerformaProcesses.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaProcesses.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaProcesses.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UserControlDataGridavwProcesses
        '
        Me.layoutManagerformaProcesses.Controls.Add(Me.userControlDataGridavwProcesses, 0, 1)
        Me.layoutManagerformaProcesses.SetColumnSpan(Me.userControlDataGridavwProcesses, 2)
        Me.layoutManagerformaProcesses.SetRowSpan(Me.userControlDataGridavwProcesses, 1)
        Me.userControlDataGridavwProcesses.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwProcesses.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'aProcessesWorkWith
        '
        Me.Controls.Add(Me.layoutManagerformaProcesses)
        Me.userControlDataGridavwProcesses.Name = "userControlDataGridavwProcesses"
        Me.userControlDataGridavwProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwProcesses.DockPadding.All = 5
        Me.userControlDataGridavwProcesses.FillAtStartup = False
        Me.userControlDataGridavwProcesses.TabIndex = 6
        Me.userControlDataGridavwProcesses.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwProcesses.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwProcesses.DataGrid
        '
        'aProcessesWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aProcessesWorkWith"
        Me.Text = "Work With aProcesses"
        AddHandler Me.Load, New System.EventHandler(AddressOf avwProcessesUserControl_Load)
        Me.layoutManagerformaProcesses.ResumeLayout(False)
        Me.layoutManagerformaProcesses.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
