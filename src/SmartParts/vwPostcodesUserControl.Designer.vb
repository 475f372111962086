Namespace SmartParts
Partial Class vwPostcodesUserControl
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwPostcodesUserControl))
        Me.layoutManagerformxPostcodes = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformxPostcodes.SuspendLayout()
        CType(Me.layoutManagerformxPostcodes, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformxPostcodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxPostcodes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxPostcodes.AutoScroll = False
        Me.layoutManagerformxPostcodes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxPostcodes.Size = Global.System.Drawing.Size.Empty
        Me.layoutManagerformxPostcodes.ColumnCount = 2
        Me.layoutManagerformxPostcodes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxPostcodes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxPostcodes.RowCount = 2
        Me.layoutManagerformxPostcodes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxPostcodes.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strPostcodeNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrPostcodeNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.userControlDataGridvwPostcodes = New NetAdvantage.SmartParts.vwPostcodesUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrPostcodeNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strPostcodeNumber
        '
        Me.label1strPostcodeNumber.Name = "label1strPostcodeNumber"
        Me.label1strPostcodeNumber.TabIndex = 1
        Me.label1strPostcodeNumber.Tag = "labelstrPostcodeNumber"
        CType(Me.label1strPostcodeNumber, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1strPostcodeNumber.StyleSetName = "FieldUltraLabel"
        Me.label1strPostcodeNumber.Text = "str Postcode Number  :"
        Me.label1strPostcodeNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strPostcodeNumber.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles))
        Me.label1strPostcodeNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxPostcodes.Controls.Add(Me.label1strPostcodeNumber, 0, 0)
        Me.layoutManagerformxPostcodes.SetColumnSpan(Me.label1strPostcodeNumber, 1)
        Me.layoutManagerformxPostcodes.SetRowSpan(Me.label1strPostcodeNumber, 1)
        Me.label1strPostcodeNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strPostcodeNumber.MinimumSize = Global.System.Drawing.Size.Empty
        '
        'textstrPostcodeNumber
        '
        Me.textstrPostcodeNumber.Location = New System.Drawing.Point(0, 0)
        Me.textstrPostcodeNumber.Name = "textstrPostcodeNumber"
        Me.textstrPostcodeNumber.Tag = "strPostcodeNumber"
        Me.textstrPostcodeNumber.TabIndex = 0
        Me.textstrPostcodeNumber.Size = New System.Drawing.Size(366, 22)
        Me.textstrPostcodeNumber.MaxLength = 50
        Me.layoutManagerformxPostcodes.Controls.Add(Me.textstrPostcodeNumber, 1, 0)
        Me.layoutManagerformxPostcodes.SetColumnSpan(Me.textstrPostcodeNumber, 1)
        Me.layoutManagerformxPostcodes.SetRowSpan(Me.textstrPostcodeNumber, 1)
        Me.textstrPostcodeNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrPostcodeNumber.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'userControlDataGridvwPostcodes
        '
        Me.layoutManagerformxPostcodes.Controls.Add(Me.userControlDataGridvwPostcodes, 0, 1)
        Me.layoutManagerformxPostcodes.SetColumnSpan(Me.userControlDataGridvwPostcodes, 2)
        Me.layoutManagerformxPostcodes.SetRowSpan(Me.userControlDataGridvwPostcodes, 1)
        Me.userControlDataGridvwPostcodes.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwPostcodes.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwPostcodes.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'xPostcodesWorkWith
        '
        Me.Controls.Add(Me.layoutManagerformxPostcodes)
        Me.userControlDataGridvwPostcodes.Name = "userControlDataGridvwPostcodes"
        Me.userControlDataGridvwPostcodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwPostcodes.DockPadding.All = 5
        Me.userControlDataGridvwPostcodes.FillAtStartup = False
        Me.userControlDataGridvwPostcodes.TabIndex = 6
        Me.userControlDataGridvwPostcodes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwPostcodes.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwPostcodes.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xPostcodesWorkWith"
        Me.Text = "Work With xPostcodes"
        AddHandler Load, AddressOf vwPostcodesUserControl_Load
        Me.layoutManagerformxPostcodes.ResumeLayout(False)
        Me.layoutManagerformxPostcodes.PerformLayout()
        CType(Me.textstrPostcodeNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private layoutManagerformxPostcodes As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strPostcodeNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrPostcodeNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridvwPostcodes As vwPostcodesUserDataGrid
End Class
End Namespace
