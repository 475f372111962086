Option Strict Off
Option Explicit On
Option Compare Binary
Namespace SmartParts
  Partial Public Class aPartCategoriesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
       If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

		Private components As System.ComponentModel.IContainer = Nothing
   Private userControlDataGridaPartCategories As NetAdvantage.Controls.aPartCategoriesDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
      Me.userControlDataGridaPartCategories = New NetAdvantage.Controls.aPartCategoriesDataGrid()
      CType(Me.userControlDataGridaPartCategories, System.ComponentModel.ISupportInitialize).BeginInit()
      Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aPartCategories", -1)
      Dim columnPartCategoryDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn
      Dim appearancePartCategoryDescription As Infragistics.Win.Appearance
      Dim columnPartCategoryID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartCategoryID")
      columnPartCategoryDescription = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartCategoryDescription")
      Me.SuspendLayout()
      Dim appearancePartCategoryID As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      '
      'PartCategoryID
      '
      columnPartCategoryID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
      columnPartCategoryID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
      columnPartCategoryID.Header.Caption = StringResources.aPartCategoriesPartCategoryIDDescription
      columnPartCategoryID.Width = 126
      appearancePartCategoryID.TextHAlign = Infragistics.Win.HAlign.Right
      columnPartCategoryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
      columnPartCategoryID.PromptChar = " "c
      columnPartCategoryID.Format = ""
      columnPartCategoryID.CellAppearance = appearancePartCategoryID
      columnPartCategoryID.Hidden = True
      '
      'PartCategoryDescription
      '
      appearancePartCategoryDescription = New Infragistics.Win.Appearance()
      columnPartCategoryDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
      columnPartCategoryDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
      columnPartCategoryDescription.Header.Caption = StringResources.aPartCategoriesPartCategoryDescriptionDescription
      columnPartCategoryDescription.Width = 296
      columnPartCategoryDescription.Format = ""
      columnPartCategoryDescription.CellAppearance = appearancePartCategoryDescription
      band.Columns.Add(columnPartCategoryDescription)
      columnPartCategoryDescription.Header.VisiblePosition = 0
      band.Columns.Add(columnPartCategoryID)
      columnPartCategoryID.Header.VisiblePosition = 1
      '
      'userControlDataGridaPartCategories
      '
      Me.userControlDataGridaPartCategories.Visible = True
      Me.userControlDataGridaPartCategories.Location = New System.Drawing.Point(0, 0)
      Me.userControlDataGridaPartCategories.Name = "userControlDataGridaPartCategories"
      Me.userControlDataGridaPartCategories.Tag = "aPartCategories"
      Me.userControlDataGridaPartCategories.Size = New System.Drawing.Size(512, 324)
      Me.userControlDataGridaPartCategories.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      Me.userControlDataGridaPartCategories.Dock = System.Windows.Forms.DockStyle.Fill
      Me.userControlDataGridaPartCategories.FillAtStartup = False
      Me.userControlDataGridaPartCategories.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
      AddHandler Me.userControlDataGridaPartCategories.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.aPartCategoriesUserDataGrid_InitializeRow)
      Me.userControlDataGridaPartCategories.DisplayLayout.BandsSerializer.Add(band)
      '
      'aPartCategoriesUserDataGrid
      '
      Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaPartCategories})
      Me.Name = "aPartCategoriesUserDataGrid"
      Me.Size = New System.Drawing.Size(512, 324)
      AddHandler Me.Load, New System.EventHandler(AddressOf Me.aPartCategoriesUserDataGrid_Load)
      CType(Me.userControlDataGridaPartCategories, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
    End Sub
End Class
End Namespace
