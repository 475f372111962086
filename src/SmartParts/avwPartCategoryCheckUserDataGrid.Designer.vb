Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Class avwPartCategoryCheckUserDataGrid
    Inherits System.Windows.Forms.UserControl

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

    Private userControlDataGridavwPartCategoryCheck As NetAdvantage.Controls.avwPartCategoryCheckDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridavwPartCategoryCheck = New NetAdvantage.Controls.avwPartCategoryCheckDataGrid
        CType(Me.userControlDataGridavwPartCategoryCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim aPartCategories As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aPartCategories", -1)
        Dim PartCategoryID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartCategoryID")
        Me.SuspendLayout()
        '
        'userControlDataGridavwPartCategoryCheck
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        PartCategoryID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        PartCategoryID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        PartCategoryID.Header.Caption = NetAdvantage.StringResources.avwPartCategoryCheckPartCategoryIDDescription
        PartCategoryID.Width = 126
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        PartCategoryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        PartCategoryID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        PartCategoryID.Format = ""
        PartCategoryID.CellAppearance = Appearance1
        aPartCategories.Columns.Add(PartCategoryID)
        PartCategoryID.Header.VisiblePosition = 0
        Me.userControlDataGridavwPartCategoryCheck.Visible = True
        Me.userControlDataGridavwPartCategoryCheck.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwPartCategoryCheck.Name = "userControlDataGridavwPartCategoryCheck"
        Me.userControlDataGridavwPartCategoryCheck.Tag = "aPartCategories"
        Me.userControlDataGridavwPartCategoryCheck.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwPartCategoryCheck.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwPartCategoryCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwPartCategoryCheck.FillAtStartup = False
        Me.userControlDataGridavwPartCategoryCheck.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'avwPartCategoryCheckUserDataGrid
        '
        AddHandler Me.userControlDataGridavwPartCategoryCheck.InitializeRow, AddressOf Me.avwPartCategoryCheckUserDataGrid_InitializeRow
        Me.userControlDataGridavwPartCategoryCheck.DisplayLayout.BandsSerializer.Add(aPartCategories)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwPartCategoryCheck})
        Me.Name = "avwPartCategoryCheckUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwPartCategoryCheckUserDataGrid_Load
        CType(Me.userControlDataGridavwPartCategoryCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
