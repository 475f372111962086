Namespace SmartParts
    Partial Class avwInventoryUserControl
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "
        'UserControl1 overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private layoutManagerformaInventory As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1lngPartID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngPartID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1lngCategoryID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textlngCategoryID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1strPartNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrPartNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents userControlDataGridavwInventory As avwInventoryUserDataGrid
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        'NOTE: The following procedure is required by the Windows Form Designer
        'DO NOT modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwInventoryUserControl))
            'DO NOT REMOVE OR MODIFY CODE TAGGED WITH 'CodeGenerator' unless you are certain of the effect it may have on code generation 
            ' 
            'layoutManagerformaInventory
            ' 
            Me.layoutManagerformaInventory = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformaInventory.SuspendLayout()
            Me.layoutManagerformaInventory.AutoSize = True
            Me.layoutManagerformaInventory.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaInventory.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaInventory.AutoScroll = False
            Me.layoutManagerformaInventory.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaInventory.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaInventory.ColumnCount = 2
            Me.layoutManagerformaInventory.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaInventory.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaInventory.RowCount = 4
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaInventory.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1lngPartID = New Infragistics.Win.Misc.UltraLabel
            Me.textlngPartID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1lngCategoryID = New Infragistics.Win.Misc.UltraLabel
            Me.textlngCategoryID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.label1strPartNumber = New Infragistics.Win.Misc.UltraLabel
            Me.textstrPartNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.userControlDataGridavwInventory = New avwInventoryUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textlngPartID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textlngCategoryID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textstrPartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            ' 
            'label1lngPartID
            ' 
            Me.label1lngPartID.Name = "label1lngPartID"
            Me.label1lngPartID.TabIndex = 1
            Me.label1lngPartID.Tag = "labellngPartID"
            Me.label1lngPartID.AutoSize = True
            Me.label1lngPartID.StyleSetName = "FieldUltraLabel"
            Me.label1lngPartID.Text = "lng Part ID      :"
            Me.label1lngPartID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngPartID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1lngPartID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaInventory.Controls.Add(Me.label1lngPartID, 0, 0)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1lngPartID, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1lngPartID, 1)
            Me.label1lngPartID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1lngPartID.MinimumSize = New System.Drawing.Size(0, 0)
            ' 
            'textlngPartID
            ' 
            Me.textlngPartID.Location = New System.Drawing.Point(0, 0)
            Me.textlngPartID.Name = "textlngPartID"
            Me.textlngPartID.Tag = "lngPartID"
            Me.textlngPartID.TabIndex = 0
            Me.textlngPartID.Size = New System.Drawing.Size(99, 22)
            Me.textlngPartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler textlngPartID.Enter, AddressOf numericEditor_Enter
            Me.textlngPartID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngPartID.MaxValue = Decimal.MaxValue
            Me.textlngPartID.MinValue = Decimal.MinValue
            Me.textlngPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaInventory.Controls.Add(Me.textlngPartID, 1, 0)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textlngPartID, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textlngPartID, 1)
            Me.textlngPartID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngPartID.MinimumSize = New System.Drawing.Size(99, 22)
            ' 
            'label1lngCategoryID
            ' 
            Me.label1lngCategoryID.Name = "label1lngCategoryID"
            Me.label1lngCategoryID.TabIndex = 1
            Me.label1lngCategoryID.Tag = "labellngCategoryID"
            Me.label1lngCategoryID.AutoSize = True
            Me.label1lngCategoryID.StyleSetName = "FieldUltraLabel"
            Me.label1lngCategoryID.Text = "lng Category ID    :"
            Me.label1lngCategoryID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngCategoryID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1lngCategoryID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaInventory.Controls.Add(Me.label1lngCategoryID, 0, 1)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1lngCategoryID, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1lngCategoryID, 1)
            Me.label1lngCategoryID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1lngCategoryID.MinimumSize = New System.Drawing.Size(0, 0)
            ' 
            'textlngCategoryID
            ' 
            Me.textlngCategoryID.Location = New System.Drawing.Point(0, 0)
            Me.textlngCategoryID.Name = "textlngCategoryID"
            Me.textlngCategoryID.Tag = "lngCategoryID"
            Me.textlngCategoryID.TabIndex = 1
            Me.textlngCategoryID.Size = New System.Drawing.Size(99, 22)
            Me.textlngCategoryID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler textlngCategoryID.Enter, AddressOf numericEditor_Enter
            Me.textlngCategoryID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngCategoryID.MaxValue = Decimal.MaxValue
            Me.textlngCategoryID.MinValue = Decimal.MinValue
            Me.textlngCategoryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaInventory.Controls.Add(Me.textlngCategoryID, 1, 1)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textlngCategoryID, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textlngCategoryID, 1)
            Me.textlngCategoryID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngCategoryID.MinimumSize = New System.Drawing.Size(99, 22)
            ' 
            'label1strPartNumber
            ' 
            Me.label1strPartNumber.Name = "label1strPartNumber"
            Me.label1strPartNumber.TabIndex = 1
            Me.label1strPartNumber.Tag = "labelstrPartNumber"
            Me.label1strPartNumber.AutoSize = True
            Me.label1strPartNumber.StyleSetName = "FieldUltraLabel"
            Me.label1strPartNumber.Text = "str Number    :"
            Me.label1strPartNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1strPartNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1strPartNumber.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaInventory.Controls.Add(Me.label1strPartNumber, 0, 2)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.label1strPartNumber, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.label1strPartNumber, 1)
            Me.label1strPartNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strPartNumber.MinimumSize = New System.Drawing.Size(0, 0)
            ' 
            'textstrPartNumber
            ' 
            Me.textstrPartNumber.Location = New System.Drawing.Point(0, 0)
            Me.textstrPartNumber.Name = "textstrPartNumber"
            Me.textstrPartNumber.Tag = "strPartNumber"
            Me.textstrPartNumber.TabIndex = 2
            Me.textstrPartNumber.Size = New System.Drawing.Size(576, 66)
            Me.textstrPartNumber.MaxLength = 250
            Me.textstrPartNumber.Multiline = True
            Me.layoutManagerformaInventory.Controls.Add(Me.textstrPartNumber, 1, 2)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.textstrPartNumber, 1)
            Me.layoutManagerformaInventory.SetRowSpan(Me.textstrPartNumber, 1)
            Me.textstrPartNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrPartNumber.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textstrPartNumber.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaInventory.Controls.Add(Me.userControlDataGridavwInventory, 0, 3)
            Me.layoutManagerformaInventory.SetColumnSpan(Me.userControlDataGridavwInventory, 2)
            Me.layoutManagerformaInventory.SetRowSpan(Me.userControlDataGridavwInventory, 1)
            Me.userControlDataGridavwInventory.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwInventory.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwInventory.Dock = System.Windows.Forms.DockStyle.Fill
            ' 
            'avwInventoryUserControl
            ' 
            Me.Controls.Add(Me.layoutManagerformaInventory)
            Me.userControlDataGridavwInventory.Name = "userControlDataGridavwInventory"
            Me.userControlDataGridavwInventory.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwInventory.DockPadding.All = 5
            Me.userControlDataGridavwInventory.FillAtStartup = False
            Me.userControlDataGridavwInventory.TabIndex = 6
            Me.userControlDataGridavwInventory.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwInventory.Size = New System.Drawing.Size(645, 350)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwInventory.DataGrid
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aInventoryWorkWith"
            Me.Text = "Work With aInventory"
            AddHandler Load, AddressOf avwInventoryUserControl_Load
            Me.layoutManagerformaInventory.ResumeLayout(False)
            Me.layoutManagerformaInventory.PerformLayout()
            CType(Me.textlngPartID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textlngCategoryID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textstrPartNumber, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
        End Sub
#End Region

    End Class

End Namespace
