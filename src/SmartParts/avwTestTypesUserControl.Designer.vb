Namespace SmartParts
Partial Public Class avwTestTypesUserControl
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private layoutManagerformaTestTypes As System.Windows.Forms.TableLayoutPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwTestTypesUserControl))
        Me.layoutManagerformaTestTypes = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaTestTypes.SuspendLayout()
        Me.layoutManagerformaTestTypes.AutoSize = True
        Me.layoutManagerformaTestTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaTestTypes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaTestTypes.AutoScroll = False
        Me.layoutManagerformaTestTypes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaTestTypes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaTestTypes.ColumnCount = 2
        Me.layoutManagerformaTestTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaTestTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaTestTypes.RowCount = 2
        Me.layoutManagerformaTestTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTestTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strType = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrType = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.userControlDataGridavwTestTypes = New avwTestTypesUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strType
        '
        Me.label1strType.Name = "label1strType"
        Me.label1strType.TabIndex = 1
        Me.label1strType.Tag = "labelstrType"
        Me.label1strType.AutoSize = True
        Me.label1strType.StyleSetName = "FieldUltraLabel"
        Me.label1strType.Text = "str Description :"
        Me.label1strType.Appearance.TextVAlign = Infragistics.Win.VAlign.Bottom
        Me.label1strType.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaTestTypes.Controls.Add(Me.label1strType, 0, 0)
        Me.layoutManagerformaTestTypes.SetColumnSpan(Me.label1strType, 1)
        Me.layoutManagerformaTestTypes.SetRowSpan(Me.label1strType, 1)
        Me.label1strType.Margin = New Padding(3, 1, 5, 2)
        Me.label1strType.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrType
        '
        Me.textstrType.Location = New System.Drawing.Point(0, 0)
        Me.textstrType.Name = "textstrType"
        Me.textstrType.Tag = "strType"
        Me.textstrType.TabIndex = 0
        Me.textstrType.Size = New System.Drawing.Size(366, 22)
        Me.textstrType.MaxLength = 50
        Me.layoutManagerformaTestTypes.Controls.Add(Me.textstrType, 1, 0)
        Me.layoutManagerformaTestTypes.SetColumnSpan(Me.textstrType, 1)
        Me.layoutManagerformaTestTypes.SetRowSpan(Me.textstrType, 1)
        Me.textstrType.Margin = New Padding(0, 1, 3, 2)
        Me.textstrType.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'userControlDataGridavwTestTypes
        '
        Me.layoutManagerformaTestTypes.Controls.Add(Me.userControlDataGridavwTestTypes, 0, 1)
        Me.layoutManagerformaTestTypes.SetColumnSpan(Me.userControlDataGridavwTestTypes, 2)
        Me.layoutManagerformaTestTypes.SetRowSpan(Me.userControlDataGridavwTestTypes, 1)
        Me.userControlDataGridavwTestTypes.Margin = New Padding(5, 10, 5, 10)
        Me.userControlDataGridavwTestTypes.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwTestTypes.Dock = Global.System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaTestTypes)
        Me.userControlDataGridavwTestTypes.Name = "userControlDataGridavwTestTypes"
        Me.userControlDataGridavwTestTypes.Dock = Global.System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwTestTypes.DockPadding.All = 5
        Me.userControlDataGridavwTestTypes.FillAtStartup = False
        Me.userControlDataGridavwTestTypes.TabIndex = 6
        Me.userControlDataGridavwTestTypes.Location = New Global.System.Drawing.Point(0, 0)
        Me.userControlDataGridavwTestTypes.Size = New Global.System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwTestTypes.DataGrid
        '
        'aTestTypesWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aTestTypesWorkWith"
        Me.Text = "Work With aTestTypes"
        AddHandler Me.Load, New System.EventHandler(AddressOf avwTestTypesUserControl_Load)
        Me.layoutManagerformaTestTypes.ResumeLayout(False)
        Me.layoutManagerformaTestTypes.PerformLayout()
        CType(Me.textstrType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents label1strType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridavwTestTypes As avwTestTypesUserDataGrid

End Class
End Namespace
