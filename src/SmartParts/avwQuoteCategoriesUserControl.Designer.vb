Namespace SmartParts
    Partial Public Class avwQuoteCategoriesUserControl
        Inherits System.Windows.Forms.UserControl

#Region "aQuotesWorkWith Designer generated code "

#Region "Windows Form Designer generated code "
        Private layoutManagerformaQuotes As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1lngJobSectionID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngJobSectionID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1lngGroup As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngGroup As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1lngSectionID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngSectionID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents userControlDataGridavwQuoteCategories As avwQuoteCategoriesUserDataGrid
        Private components As System.ComponentModel.IContainer = Nothing
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        ' NOTE: The following procedure is required by the Windows Form Designer
        ' It can be modified using the Windows Form Designer.  
        ' Do not modify it using the code editor.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub


        <System.Diagnostics.DebuggerStepThrough()> _
         Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As New System.Resources.ResourceManager(GetType(avwQuoteCategoriesUserControl))

            Me.layoutManagerformaQuotes = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaQuotes.SuspendLayout()
            Me.layoutManagerformaQuotes.AutoSize = True
            Me.layoutManagerformaQuotes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaQuotes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaQuotes.AutoScroll = False
            Me.layoutManagerformaQuotes.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaQuotes.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaQuotes.ColumnCount = 2
            Me.layoutManagerformaQuotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaQuotes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaQuotes.RowCount = 4
            Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaQuotes.RowStyles.Add(New System.Windows.Forms.RowStyle)

            Me.label1lngJobSectionID = New Infragistics.Win.Misc.UltraLabel()
            Me.textlngJobSectionID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1lngGroup = New Infragistics.Win.Misc.UltraLabel()
            Me.textlngGroup = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1lngSectionID = New Infragistics.Win.Misc.UltraLabel()
            Me.textlngSectionID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()

            Me.userControlDataGridavwQuoteCategories = New avwQuoteCategoriesUserDataGrid()

            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textlngJobSectionID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textlngGroup, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textlngSectionID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()

            '
            'label1lngJobSectionID
            '
            Me.label1lngJobSectionID.Name = "label1lngJobSectionID"
            Me.label1lngJobSectionID.TabIndex = 1
            Me.label1lngJobSectionID.Tag = "labellngJobSectionID"
            Me.label1lngJobSectionID.AutoSize = True
            Me.label1lngJobSectionID.StyleSetName = "FieldUltraLabel"
            Me.label1lngJobSectionID.Text = "lng Job ID       :"
            Me.label1lngJobSectionID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngJobSectionID.Anchor = System.Windows.Forms.AnchorStyles.Top _
                Or System.Windows.Forms.AnchorStyles.Left
            Me.label1lngJobSectionID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaQuotes.Controls.Add(Me.label1lngJobSectionID, 0, 0)
            Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1lngJobSectionID, 1)
            Me.layoutManagerformaQuotes.SetRowSpan(Me.label1lngJobSectionID, 1)
            Me.label1lngJobSectionID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1lngJobSectionID.MinimumSize = New System.Drawing.Size(0, 0)
            'textlngJobSectionID
            '
            Me.textlngJobSectionID.Location = New System.Drawing.Point(0, 0)
            Me.textlngJobSectionID.Name = "textlngJobSectionID"
            Me.textlngJobSectionID.Tag = "lngJobSectionID"
            Me.textlngJobSectionID.TabIndex = 0
            Me.textlngJobSectionID.Size = New System.Drawing.Size(99, 22)
            Me.textlngJobSectionID.PromptChar = " "c
            AddHandler Me.textlngJobSectionID.Enter, AddressOf numericEditor_Enter
            Me.textlngJobSectionID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textlngJobSectionID.MaxValue = System.Decimal.MaxValue
            Me.textlngJobSectionID.MinValue = System.Decimal.MinValue
            Me.textlngJobSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaQuotes.Controls.Add(Me.textlngJobSectionID, 1, 0)
            Me.layoutManagerformaQuotes.SetColumnSpan(Me.textlngJobSectionID, 1)
            Me.layoutManagerformaQuotes.SetRowSpan(Me.textlngJobSectionID, 1)
            Me.textlngJobSectionID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngJobSectionID.MinimumSize = New System.Drawing.Size(99, 22)
            '
            'label1lngGroup
            '
            Me.label1lngGroup.Name = "label1lngGroup"
            Me.label1lngGroup.TabIndex = 1
            Me.label1lngGroup.Tag = "labellngGroup"
            Me.label1lngGroup.AutoSize = True
            Me.label1lngGroup.StyleSetName = "FieldUltraLabel"
            Me.label1lngGroup.Text = "lng Group       :"
            Me.label1lngGroup.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngGroup.Anchor = System.Windows.Forms.AnchorStyles.Top _
                Or System.Windows.Forms.AnchorStyles.Left
            Me.label1lngGroup.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaQuotes.Controls.Add(Me.label1lngGroup, 0, 1)
            Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1lngGroup, 1)
            Me.layoutManagerformaQuotes.SetRowSpan(Me.label1lngGroup, 1)
            Me.label1lngGroup.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1lngGroup.MinimumSize = New System.Drawing.Size(0, 0)
            'textlngGroup
            '
            Me.textlngGroup.Location = New System.Drawing.Point(0, 0)
            Me.textlngGroup.Name = "textlngGroup"
            Me.textlngGroup.Tag = "lngGroup"
            Me.textlngGroup.TabIndex = 1
            Me.textlngGroup.Size = New System.Drawing.Size(96, 22)
            Me.textlngGroup.PromptChar = " "c
            AddHandler Me.textlngGroup.Enter, AddressOf numericEditor_Enter
            Me.textlngGroup.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngGroup.MaxValue = System.Decimal.MaxValue
            Me.textlngGroup.MinValue = System.Decimal.MinValue
            Me.textlngGroup.MaskInput = "{LOC}-nnnnnnnnn.nn"
            Me.layoutManagerformaQuotes.Controls.Add(Me.textlngGroup, 1, 1)
            Me.layoutManagerformaQuotes.SetColumnSpan(Me.textlngGroup, 1)
            Me.layoutManagerformaQuotes.SetRowSpan(Me.textlngGroup, 1)
            Me.textlngGroup.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngGroup.MinimumSize = New System.Drawing.Size(96, 22)
            '
            'label1lngSectionID
            '
            Me.label1lngSectionID.Name = "label1lngSectionID"
            Me.label1lngSectionID.TabIndex = 1
            Me.label1lngSectionID.Tag = "labellngSectionID"
            Me.label1lngSectionID.AutoSize = True
            Me.label1lngSectionID.StyleSetName = "FieldUltraLabel"
            Me.label1lngSectionID.Text = "lng Section ID    :"
            Me.label1lngSectionID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngSectionID.Anchor = System.Windows.Forms.AnchorStyles.Top _
                Or System.Windows.Forms.AnchorStyles.Left
            Me.label1lngSectionID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaQuotes.Controls.Add(Me.label1lngSectionID, 0, 2)
            Me.layoutManagerformaQuotes.SetColumnSpan(Me.label1lngSectionID, 1)
            Me.layoutManagerformaQuotes.SetRowSpan(Me.label1lngSectionID, 1)
            Me.label1lngSectionID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1lngSectionID.MinimumSize = New System.Drawing.Size(0, 0)
            'textlngSectionID
            '
            Me.textlngSectionID.Location = New System.Drawing.Point(0, 0)
            Me.textlngSectionID.Name = "textlngSectionID"
            Me.textlngSectionID.Tag = "lngSectionID"
            Me.textlngSectionID.TabIndex = 2
            Me.textlngSectionID.Size = New System.Drawing.Size(99, 22)
            Me.textlngSectionID.PromptChar = " "c
            AddHandler Me.textlngSectionID.Enter, AddressOf numericEditor_Enter
            Me.textlngSectionID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textlngSectionID.MaxValue = System.Decimal.MaxValue
            Me.textlngSectionID.MinValue = System.Decimal.MinValue
            Me.textlngSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaQuotes.Controls.Add(Me.textlngSectionID, 1, 2)
            Me.layoutManagerformaQuotes.SetColumnSpan(Me.textlngSectionID, 1)
            Me.layoutManagerformaQuotes.SetRowSpan(Me.textlngSectionID, 1)
            Me.textlngSectionID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngSectionID.MinimumSize = New System.Drawing.Size(99, 22)


            'avwQuoteCategoriesUserDataGridavwQuoteCategories1
            '
            Me.layoutManagerformaQuotes.Controls.Add(Me.userControlDataGridavwQuoteCategories, 0, 3)
            Me.layoutManagerformaQuotes.SetColumnSpan(Me.userControlDataGridavwQuoteCategories, 2)
            Me.layoutManagerformaQuotes.SetRowSpan(Me.userControlDataGridavwQuoteCategories, 1)
            Me.userControlDataGridavwQuoteCategories.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwQuoteCategories.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwQuoteCategories.Dock = System.Windows.Forms.DockStyle.Fill

            Me.Controls.Add(Me.layoutManagerformaQuotes)
            Me.userControlDataGridavwQuoteCategories.Name = "userControlDataGridavwQuoteCategories"
            Me.userControlDataGridavwQuoteCategories.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwQuoteCategories.DockPadding.All = 5
            Me.userControlDataGridavwQuoteCategories.FillAtStartup = False
            Me.userControlDataGridavwQuoteCategories.TabIndex = 6
            Me.userControlDataGridavwQuoteCategories.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwQuoteCategories.Size = New System.Drawing.Size(645, 350)

            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwQuoteCategories.DataGrid
            '
            'aQuotesWorkWith
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aQuotesWorkWith"
            Me.Text = "Work With aQuotes"
            AddHandler Me.Load, AddressOf avwQuoteCategoriesUserControl_Load
            Me.layoutManagerformaQuotes.ResumeLayout(False)
            Me.layoutManagerformaQuotes.PerformLayout()
            CType(Me.textlngJobSectionID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textlngGroup, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textlngSectionID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

#End Region

    End Class
End Namespace
