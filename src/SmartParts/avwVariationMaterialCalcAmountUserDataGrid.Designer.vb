Imports NetAdvantage.Classes
Namespace SmartParts
Partial Class avwVariationMaterialCalcAmountUserDataGrid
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

    Private userControlDataGridavwVariationMaterialCalcAmount As NetAdvantage.Controls.avwVariationMaterialCalcAmountDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridavwVariationMaterialCalcAmount = New NetAdvantage.Controls.avwVariationMaterialCalcAmountDataGrid
        CType(Me.userControlDataGridavwVariationMaterialCalcAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim aVariationMaterials_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariationMaterials", -1)
        Dim VariationMaterialCostEx_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim VariationMaterialCostEx_Appearance As Infragistics.Win.Appearance
        Dim VariationMaterialID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialID")
        VariationMaterialCostEx_Column = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialCostEx")
        Dim VariationMaterialID_Appearance As Infragistics.Win.Appearance
        Dim VariationMaterialQuantity_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialQuantity")
        Me.SuspendLayout()
        '
        'userControlDataGridavwVariationMaterialCalcAmount
        '
        VariationMaterialID_Appearance = New Infragistics.Win.Appearance
        VariationMaterialID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        VariationMaterialID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationMaterialID_Column.Header.Caption = StringResources.avwVariationMaterialCalcAmountVariationMaterialIDDescription
        VariationMaterialID_Column.Width = 159
        VariationMaterialID_Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationMaterialID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        VariationMaterialID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationMaterialID_Column.Format = ""
        VariationMaterialID_Column.CellAppearance = VariationMaterialID_Appearance
        VariationMaterialCostEx_Appearance = New Infragistics.Win.Appearance
        VariationMaterialCostEx_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        VariationMaterialCostEx_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationMaterialCostEx_Column.Header.Caption = StringResources.avwVariationMaterialCalcAmountVariationMaterialCostExDescription
        VariationMaterialCostEx_Column.Width = 197
        VariationMaterialCostEx_Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationMaterialCostEx_Column.MaskInput = "{LOC}-nnnnnnnn.nn"
        VariationMaterialCostEx_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationMaterialCostEx_Column.Format = "F2"
        VariationMaterialCostEx_Column.CellAppearance = VariationMaterialCostEx_Appearance
        Dim VariationMaterialQuantity_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VariationMaterialQuantity_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        VariationMaterialQuantity_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationMaterialQuantity_Column.Header.Caption = StringResources.avwVariationMaterialCalcAmountVariationMaterialQuantityDescription
        VariationMaterialQuantity_Column.Width = 200
        VariationMaterialQuantity_Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationMaterialQuantity_Column.MaskInput = "{LOC}-nnnnn"
        VariationMaterialQuantity_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationMaterialQuantity_Column.Format = ""
        VariationMaterialQuantity_Column.CellAppearance = VariationMaterialQuantity_Appearance
        aVariationMaterials_Band.Columns.Add(VariationMaterialID_Column)
        VariationMaterialID_Column.Header.VisiblePosition = 0
        aVariationMaterials_Band.Columns.Add(VariationMaterialCostEx_Column)
        VariationMaterialCostEx_Column.Header.VisiblePosition = 1
        aVariationMaterials_Band.Columns.Add(VariationMaterialQuantity_Column)
        VariationMaterialQuantity_Column.Header.VisiblePosition = 2
        Me.userControlDataGridavwVariationMaterialCalcAmount.Visible = True
        Me.userControlDataGridavwVariationMaterialCalcAmount.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwVariationMaterialCalcAmount.Name = "userControlDataGridavwVariationMaterialCalcAmount"
        Me.userControlDataGridavwVariationMaterialCalcAmount.Tag = "aVariationMaterials"
        Me.userControlDataGridavwVariationMaterialCalcAmount.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwVariationMaterialCalcAmount.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwVariationMaterialCalcAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwVariationMaterialCalcAmount.FillAtStartup = False
        Me.userControlDataGridavwVariationMaterialCalcAmount.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'avwVariationMaterialCalcAmountUserDataGrid
        '
        AddHandler Me.userControlDataGridavwVariationMaterialCalcAmount.InitializeRow, AddressOf Me.avwVariationMaterialCalcAmountUserDataGrid_InitializeRow
        Me.userControlDataGridavwVariationMaterialCalcAmount.DisplayLayout.BandsSerializer.Add(aVariationMaterials_Band)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwVariationMaterialCalcAmount})
        Me.Name = "avwVariationMaterialCalcAmountUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwVariationMaterialCalcAmountUserDataGrid_Load
        CType(Me.userControlDataGridavwVariationMaterialCalcAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
