Namespace SmartParts
Partial Class avwPartCategoriesUserControl


#Region "Static Form Declarations"

    Private components As System.ComponentModel.IContainer = Nothing
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaPartCategories As System.Windows.Forms.TableLayoutPanel

#End Region

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwPartCategoriesUserControl))
        Me.layoutManagerformaPartCategories = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaPartCategories.SuspendLayout()
        Me.layoutManagerformaPartCategories.AutoSize = True
        Me.layoutManagerformaPartCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaPartCategories.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaPartCategories.AutoScroll = False
        Me.layoutManagerformaPartCategories.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaPartCategories.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaPartCategories.ColumnCount = 2
        Me.layoutManagerformaPartCategories.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaPartCategories.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaPartCategories.RowCount = 2
        Me.layoutManagerformaPartCategories.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaPartCategories.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridavwPartCategories = New avwPartCategoriesUserDataGrid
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
        Me.label1strDescription.Text = "str Description   :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = System.Windows.Forms.AnchorStyles.Left + System.Windows.Forms.AnchorStyles.Top
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaPartCategories.Controls.Add(Me.label1strDescription, 0, 0)
        Me.layoutManagerformaPartCategories.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaPartCategories.SetRowSpan(Me.label1strDescription, 1)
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
        Me.layoutManagerformaPartCategories.Controls.Add(Me.textstrDescription, 1, 0)
        Me.layoutManagerformaPartCategories.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaPartCategories.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'userControlDataGridavwPartCategories
        '
        Me.layoutManagerformaPartCategories.Controls.Add(Me.userControlDataGridavwPartCategories, 0, 1)
        Me.layoutManagerformaPartCategories.SetColumnSpan(Me.userControlDataGridavwPartCategories, 2)
        Me.layoutManagerformaPartCategories.SetRowSpan(Me.userControlDataGridavwPartCategories, 1)
        Me.userControlDataGridavwPartCategories.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwPartCategories.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwPartCategories.Dock = System.Windows.Forms.DockStyle.Fill


        Me.Controls.Add(Me.layoutManagerformaPartCategories)
        Me.userControlDataGridavwPartCategories.Name = "userControlDataGridavwPartCategories"
        Me.userControlDataGridavwPartCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwPartCategories.DockPadding.All = 5
        Me.userControlDataGridavwPartCategories.FillAtStartup = False
        Me.userControlDataGridavwPartCategories.TabIndex = 6
        Me.userControlDataGridavwPartCategories.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwPartCategories.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwPartCategories.DataGrid

        '
        'aPartCategoriesWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aPartCategoriesWorkWith"
        Me.Text = "Work With aPartCategories"
        AddHandler Load, AddressOf avwPartCategoriesUserControl_Load


        Me.layoutManagerformaPartCategories.ResumeLayout(False)
        Me.layoutManagerformaPartCategories.PerformLayout()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)


    End Sub
#End Region


#Region "Data Grid Declarations"

    Protected WithEvents userControlDataGridavwPartCategories As avwPartCategoriesUserDataGrid


#End Region

#Region "Static Form Declarations"
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor


#End Region
End Class
End Namespace
