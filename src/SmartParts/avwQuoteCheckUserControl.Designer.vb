Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win


Namespace SmartParts
Partial Class avwQuoteCheckUserControl
    Inherits System.Windows.Forms.UserControl

#Region " Component Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows.Forms Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows.Forms Form Designer
    'It can be modified using the Windows.Forms Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwQuoteCheckUserControl))
        Me.layoutManagerformaQuotes = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaQuotes.SuspendLayout()

        'TableLayoutPanel
        Me.layoutManagerformaQuotes.AutoSize = True
        Me.layoutManagerformaQuotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaQuotes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaQuotes.AutoScroll = False
        Me.layoutManagerformaQuotes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaQuotes.Size = New System.Drawing.Size(0, 0)

        Me.layoutManagerformaQuotes.ColumnCount = 2
        Me.layoutManagerformaQuotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaQuotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)

        Me.layoutManagerformaQuotes.RowCount = 2
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle)

        '
        '------------------------------------------
        'pData.lngSectionID
        '------------------------------------------
        '
        Me.label1lngSectionID = New Infragistics.Win.Misc.UltraLabel()
        Me.textlngSectionID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.userControlDataGridavwQuoteCheck = New avwQuoteCheckUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngSectionID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()

        'LabelUltraLabel
        Me.label1lngSectionID.Name = "label1lngSectionID"
        Me.label1lngSectionID.TabIndex = 1
        Me.label1lngSectionID.Tag = "labellngSectionID"
        Me.label1lngSectionID.AutoSize = True
        Me.label1lngSectionID.StyleSetName = "FieldUltraLabel"
        Me.label1lngSectionID.Text = "lng Job ID  :"
        Me.label1lngSectionID.Appearance.TextVAlign = VAlign.Middle
        Me.label1lngSectionID.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Me.label1lngSectionID.Appearance.ForeColor = Color.Black

        Me.layoutManagerformaQuotes.Controls.Add(Me.label1lngSectionID, 0, 0)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1lngSectionID, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.label1lngSectionID, 1)
        Me.label1lngSectionID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngSectionID.MinimumSize = New System.Drawing.Size(0, 0)

        'textlngSectionID
        Me.textlngSectionID.Location = New System.Drawing.Point(0, 0)
        Me.textlngSectionID.Name = "textlngSectionID"
        Me.textlngSectionID.Tag = "lngSectionID"
        Me.textlngSectionID.TabIndex = 0
        Me.textlngSectionID.Size = New System.Drawing.Size(99, 22)
        Me.textlngSectionID.PromptChar = Global.System.Convert.ToChar(" ")
        AddHandler Me.textlngSectionID.Enter, New Global.System.EventHandler(AddressOf Me.numericEditor_Enter)

        Me.textlngSectionID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngSectionID.MaxValue = CType(New Global.System.Decimal(New Integer() {-1, -1, -1, 0}), Global.System.Decimal)
        Me.textlngSectionID.MinValue = CType(New Global.System.Decimal(New Integer() {-1, -1, -1, -2147483648}), Global.System.Decimal)
        Me.textlngSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"

        Me.layoutManagerformaQuotes.Controls.Add(Me.textlngSectionID, 1, 0)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.textlngSectionID, 1)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.textlngSectionID, 1)
        'textlngSectionID
        Me.textlngSectionID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngSectionID.MinimumSize = New System.Drawing.Size(99, 22)

        '
        'userControlDataGridavwQuoteCheck
        '
        Me.layoutManagerformaQuotes.Controls.Add(Me.userControlDataGridavwQuoteCheck, 0, 1)
        Me.layoutManagerformaQuotes.SetColumnSpan(Me.userControlDataGridavwQuoteCheck, 2)
        Me.layoutManagerformaQuotes.SetRowSpan(Me.userControlDataGridavwQuoteCheck, 1)
        'userControlDataGridavwQuoteCheckMethod
        Me.userControlDataGridavwQuoteCheck.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwQuoteCheck.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwQuoteCheck.Dock = System.Windows.Forms.DockStyle.Fill


        Me.Controls.Add(Me.layoutManagerformaQuotes)
        Me.userControlDataGridavwQuoteCheck.Name = "userControlDataGridavwQuoteCheck"
        Me.userControlDataGridavwQuoteCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwQuoteCheck.DockPadding.All = 5
        Me.userControlDataGridavwQuoteCheck.FillAtStartup = False
        Me.userControlDataGridavwQuoteCheck.TabIndex = 6
        Me.userControlDataGridavwQuoteCheck.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwQuoteCheck.Size = New System.Drawing.Size(645, 350)


        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwQuoteCheck.DataGrid
        '
        'avwQuoteCheckWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aQuotesWorkWith"
        Me.Text = "Work With aQuotes"
        AddHandler Me.Load, New Global.System.EventHandler(AddressOf Me.avwQuoteCheckUserControl_Load)

        Me.layoutManagerformaQuotes.ResumeLayout(False)
        Me.layoutManagerformaQuotes.PerformLayout()
        CType(Me.textlngSectionID, System.ComponentModel.ISupportInitialize).EndInit()

        Me.ResumeLayout(False)

    End Sub


    '-------------------------------
    'pData.lngSectionID
    '-------------------------------
    Protected WithEvents label1lngSectionID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngSectionID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    '---------------------
    ' Contained UserControls
    '---------------------
    Protected WithEvents userControlDataGridavwQuoteCheck As avwQuoteCheckUserDataGrid

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
#End Region

    Private layoutManagerformaQuotes As TableLayoutPanel

End Class
End Namespace
