Namespace SmartParts
  Partial Class aPartCategoriesWorkWith

  Private components As System.ComponentModel.IContainer = Nothing
   Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
   Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
   Private WithEvents userControlDataGridaPartCategories As NetAdvantage.SmartParts.aPartCategoriesUserDataGrid

  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
       If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aPartCategoriesWorkWith))
    Me.userControlDataGridaPartCategories = New aPartCategoriesUserDataGrid()
    Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
    Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
    Me.SuspendLayout()
    '
    'userControlDataGridaPartCategories
    '
    Me.userControlDataGridaPartCategories.Name = "userControlDataGridaPartCategories"
    Me.userControlDataGridaPartCategories.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridaPartCategories.DockPadding.All = 5
    Me.userControlDataGridaPartCategories.FillAtStartup = False
    Me.userControlDataGridaPartCategories.TabIndex = 6
    Me.userControlDataGridaPartCategories.Size = New System.Drawing.Size(728, 400)
    '
    'ultraGridPrintDocument1
    '
    Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaPartCategories.DataGrid
    '
    'aPartCategoriesWorkWith
    '
    Me.Controls.Add(Me.userControlDataGridaPartCategories)
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.DockPadding.All = 5
    Me.Name = "aPartCategoriesWorkWith"
    Me.Text = "Work With aPartCategories"
    AddHandler Me.Load, New System.EventHandler(AddressOf Me.aPartCategoriesWorkWith_Load)
    Me.ResumeLayout(False)
  End Sub
End Class
End Namespace
