Namespace SmartParts
    Partial Class avwSpoolsUserControl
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
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private layoutManagerformaSpools As System.Windows.Forms.TableLayoutPanel

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwSpoolsUserControl))
            Me.layoutManagerformaSpools = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaSpools.SuspendLayout()
            Me.layoutManagerformaSpools.AutoSize = True
            Me.layoutManagerformaSpools.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaSpools.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaSpools.AutoScroll = False
            Me.layoutManagerformaSpools.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaSpools.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaSpools.ColumnCount = 2
            Me.layoutManagerformaSpools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaSpools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaSpools.RowCount = 4
            Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel()
            Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1strNumber = New Infragistics.Win.Misc.UltraLabel()
            Me.textstrNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1strDrawing = New Infragistics.Win.Misc.UltraLabel()
            Me.textstrDrawing = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.userControlDataGridavwSpools = New avwSpoolsUserDataGrid()
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textstrNumber, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textstrDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1lngJobID
            '
            Me.label1lngJobID.Name = "label1lngJobID"
            Me.label1lngJobID.TabIndex = 1
            Me.label1lngJobID.Tag = "labellngJobID"
            Me.label1lngJobID.AutoSize = True
            Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
            Me.label1lngJobID.Text = "lng Job ID      :"
            Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaSpools.Controls.Add(Me.label1lngJobID, 0, 0)
            Me.layoutManagerformaSpools.SetColumnSpan(Me.label1lngJobID, 1)
            Me.layoutManagerformaSpools.SetRowSpan(Me.label1lngJobID, 1)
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
            Me.textlngJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textlngJobID.Enter, AddressOf Me.numericEditor_Enter
            Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textlngJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaSpools.Controls.Add(Me.textlngJobID, 1, 0)
            Me.layoutManagerformaSpools.SetColumnSpan(Me.textlngJobID, 1)
            Me.layoutManagerformaSpools.SetRowSpan(Me.textlngJobID, 1)
            Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
            '
            'label1strNumber
            '
            Me.label1strNumber.Name = "label1strNumber"
            Me.label1strNumber.TabIndex = 1
            Me.label1strNumber.Tag = "labelstrNumber"
            Me.label1strNumber.AutoSize = True
            Me.label1strNumber.StyleSetName = "FieldUltraLabel"
            Me.label1strNumber.Text = "str Number  :"
            Me.label1strNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1strNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1strNumber.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaSpools.Controls.Add(Me.label1strNumber, 0, 1)
            Me.layoutManagerformaSpools.SetColumnSpan(Me.label1strNumber, 1)
            Me.layoutManagerformaSpools.SetRowSpan(Me.label1strNumber, 1)
            Me.label1strNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strNumber.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'textstrNumber
            '
            Me.textstrNumber.Location = New System.Drawing.Point(0, 0)
            Me.textstrNumber.Name = "textstrNumber"
            Me.textstrNumber.Tag = "strNumber"
            Me.textstrNumber.TabIndex = 1
            Me.textstrNumber.Size = New System.Drawing.Size(576, 66)
            Me.textstrNumber.MaxLength = 250
            Me.textstrNumber.Multiline = True
            Me.layoutManagerformaSpools.Controls.Add(Me.textstrNumber, 1, 1)
            Me.layoutManagerformaSpools.SetColumnSpan(Me.textstrNumber, 1)
            Me.layoutManagerformaSpools.SetRowSpan(Me.textstrNumber, 1)
            Me.textstrNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrNumber.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textstrNumber.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1strDrawing
            '
            Me.label1strDrawing.Name = "label1strDrawing"
            Me.label1strDrawing.TabIndex = 1
            Me.label1strDrawing.Tag = "labelstrDrawing"
            Me.label1strDrawing.AutoSize = True
            Me.label1strDrawing.StyleSetName = "FieldUltraLabel"
            Me.label1strDrawing.Text = "str Drawing  :"
            Me.label1strDrawing.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1strDrawing.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1strDrawing.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaSpools.Controls.Add(Me.label1strDrawing, 0, 2)
            Me.layoutManagerformaSpools.SetColumnSpan(Me.label1strDrawing, 1)
            Me.layoutManagerformaSpools.SetRowSpan(Me.label1strDrawing, 1)
            Me.label1strDrawing.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strDrawing.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'textstrDrawing
            '
            Me.textstrDrawing.Location = New System.Drawing.Point(0, 0)
            Me.textstrDrawing.Name = "textstrDrawing"
            Me.textstrDrawing.Tag = "strDrawing"
            Me.textstrDrawing.TabIndex = 2
            Me.textstrDrawing.Size = New System.Drawing.Size(576, 66)
            Me.textstrDrawing.MaxLength = 250
            Me.textstrDrawing.Multiline = True
            Me.layoutManagerformaSpools.Controls.Add(Me.textstrDrawing, 1, 2)
            Me.layoutManagerformaSpools.SetColumnSpan(Me.textstrDrawing, 1)
            Me.layoutManagerformaSpools.SetRowSpan(Me.textstrDrawing, 1)
            Me.textstrDrawing.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrDrawing.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textstrDrawing.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'userControlDataGridavwSpools
            '
            Me.layoutManagerformaSpools.Controls.Add(Me.userControlDataGridavwSpools, 0, 3)
            Me.layoutManagerformaSpools.SetColumnSpan(Me.userControlDataGridavwSpools, 2)
            Me.layoutManagerformaSpools.SetRowSpan(Me.userControlDataGridavwSpools, 1)
            Me.userControlDataGridavwSpools.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwSpools.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwSpools.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformaSpools)
            Me.userControlDataGridavwSpools.Name = "userControlDataGridavwSpools"
            Me.userControlDataGridavwSpools.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwSpools.DockPadding.All = 5
            Me.userControlDataGridavwSpools.FillAtStartup = False
            Me.userControlDataGridavwSpools.TabIndex = 6
            Me.userControlDataGridavwSpools.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwSpools.Size = New System.Drawing.Size(645, 350)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwSpools.DataGrid
            '
            'aSpoolsWorkWith
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aSpoolsWorkWith"
            Me.Text = "Work With aSpools"
            AddHandler Load, AddressOf Me.avwSpoolsUserControl_Load
            Me.layoutManagerformaSpools.ResumeLayout(False)
            Me.layoutManagerformaSpools.PerformLayout()
            CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textstrNumber, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textstrDrawing, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1strNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1strDrawing As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrDrawing As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents userControlDataGridavwSpools As avwSpoolsUserDataGrid
    End Class
End Namespace
