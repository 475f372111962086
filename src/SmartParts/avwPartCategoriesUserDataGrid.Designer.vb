Namespace SmartParts
Partial Public Class avwPartCategoriesUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private userControlDataGridavwPartCategories As NetAdvantage.Controls.avwPartCategoriesDataGrid
    Private Sub InitializeComponent()
        Me.userControlDataGridavwPartCategories = New NetAdvantage.Controls.avwPartCategoriesDataGrid
        CType(Me.userControlDataGridavwPartCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim aPartCategories_Band As New Infragistics.Win.UltraWinGrid.UltraGridBand("aPartCategories", -1)
        Dim aPartCategories_PartCategoryID As New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartCategoryID")
        Dim aPartCategories_PartCategoryDescription As New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartCategoryDescription")
        '
        'userControlDataGridavwPartCategories
        '
        Me.SuspendLayout()
        Dim appearance1 As New Infragistics.Win.Appearance
        aPartCategories_PartCategoryID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        aPartCategories_PartCategoryID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        aPartCategories_PartCategoryID.Header.Caption = StringResources.avwPartCategoriesPartCategoryIDDescription
        aPartCategories_PartCategoryID.Width = 126
        appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        aPartCategories_PartCategoryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        aPartCategories_PartCategoryID.PromptChar = " "c
        appearance1.ForeColor = System.Drawing.Color.Black
        appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        aPartCategories_PartCategoryID.Format = ""
        aPartCategories_PartCategoryID.CellAppearance = appearance1
        Dim aPartCategories_PartCategoryDescriptionAppearance As New Infragistics.Win.Appearance()
        aPartCategories_PartCategoryDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        aPartCategories_PartCategoryDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        aPartCategories_PartCategoryDescription.Header.Caption = StringResources.avwPartCategoriesPartCategoryDescriptionDescription
        aPartCategories_PartCategoryDescription.Width = 296
        aPartCategories_PartCategoryDescription.Format = ""
        aPartCategories_PartCategoryDescription.CellAppearance = aPartCategories_PartCategoryDescriptionAppearance
        aPartCategories_Band.Columns.AddRange(New Object() {aPartCategories_PartCategoryID, aPartCategories_PartCategoryDescription})
        Me.userControlDataGridavwPartCategories.Visible = True
        Me.userControlDataGridavwPartCategories.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwPartCategories.Name = "userControlDataGridavwPartCategories"
        Me.userControlDataGridavwPartCategories.Tag = "aPartCategories"
        Me.userControlDataGridavwPartCategories.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwPartCategories.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwPartCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwPartCategories.FillAtStartup = False
        Me.userControlDataGridavwPartCategories.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwPartCategories.InitializeRow, AddressOf Me.avwPartCategoriesUserDataGrid_InitializeRow
        Me.userControlDataGridavwPartCategories.DisplayLayout.BandsSerializer.Add(aPartCategories_Band)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwPartCategories})
        Me.Name = "avwPartCategoriesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwPartCategoriesUserDataGrid_Load
        CType(Me.userControlDataGridavwPartCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
