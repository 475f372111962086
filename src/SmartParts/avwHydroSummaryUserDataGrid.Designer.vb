Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Resources
Imports NetAdvantage.Controls

Namespace SmartParts
Partial Class avwHydroSummaryUserDataGrid : Inherits System.Windows.Forms.UserControl

    Private Components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridavwHydroSummary As NetAdvantage.Controls.avwHydroSummaryDataGrid

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        userControlDataGridavwHydroSummary = New avwHydroSummaryDataGrid
        CType(userControlDataGridavwHydroSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim aHydroSummaryBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aHydroSummary", -1)
        Dim HydroSummaryHydroSummaryIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryID")
        Dim ChargeTypeDescriptionColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeDescription")
        Dim ChargeTypeHyRateColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeHyRate")
        Dim HydroSummaryChargeColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryCharge")
        Dim HydroSummaryQuantityColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryQuantity")
        Dim HydroSummaryQuoteUnitColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryQuoteUnit")
        Dim HydroSummaryVarianceColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryVariance")
        Dim HydroSummaryTotalColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryTotal")
        Dim HydroSummaryVarianceTotalColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryVarianceTotal")
        Me.SuspendLayout()
        '
        'HydroSummaryHydroSummaryIDColumn
        '
        Dim aHydroSummaryHydroSummaryIDColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        HydroSummaryHydroSummaryIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        HydroSummaryHydroSummaryIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        HydroSummaryHydroSummaryIDColumn.Header.Caption = StringResources.avwHydroSummaryHydroSummaryIDDescription
        HydroSummaryHydroSummaryIDColumn.Width = 126
        aHydroSummaryHydroSummaryIDColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        HydroSummaryHydroSummaryIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
        HydroSummaryHydroSummaryIDColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        HydroSummaryHydroSummaryIDColumn.Format = ""
        HydroSummaryHydroSummaryIDColumn.CellAppearance = aHydroSummaryHydroSummaryIDColumnAppearance
        '
        'ChargeTypeDescriptionColumn
        '
        Dim ChargeTypeDescriptionColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ChargeTypeDescriptionColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ChargeTypeDescriptionColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ChargeTypeDescriptionColumn.Header.Caption = StringResources.avwHydroSummaryChargeTypeDescriptionDescription
        ChargeTypeDescriptionColumn.Width = 296
        ChargeTypeDescriptionColumn.Format = ""
        ChargeTypeDescriptionColumn.CellAppearance = ChargeTypeDescriptionColumnAppearance
        '
        'ChargeTypeHyRateColumn
        '
        Dim ChargeTypeHyRateColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ChargeTypeHyRateColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ChargeTypeHyRateColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ChargeTypeHyRateColumn.Header.Caption = StringResources.avwHydroSummaryChargeTypeHyRateDescription
        ChargeTypeHyRateColumn.Width = 150
        ChargeTypeHyRateColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ChargeTypeHyRateColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        ChargeTypeHyRateColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ChargeTypeHyRateColumn.Format = "F2"
        ChargeTypeHyRateColumn.CellAppearance = ChargeTypeHyRateColumnAppearance
        '
        'HydroSummaryChargeColumn
        '
        Dim HydroSummaryChargeColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        HydroSummaryChargeColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        HydroSummaryChargeColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        HydroSummaryChargeColumn.Header.Caption = StringResources.avwHydroSummaryHydroSummaryChargeDescription
        HydroSummaryChargeColumn.Width = 156
        HydroSummaryChargeColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        HydroSummaryChargeColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        HydroSummaryChargeColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        HydroSummaryChargeColumn.Format = "F2"
        HydroSummaryChargeColumn.CellAppearance = HydroSummaryChargeColumnAppearance
        '
        'HydroSummaryQuantityColumn
        '
        Dim HydroSummaryQuantityColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        HydroSummaryQuantityColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        HydroSummaryQuantityColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        HydroSummaryQuantityColumn.Header.Caption = StringResources.avwHydroSummaryHydroSummaryQuantityDescription
        HydroSummaryQuantityColumn.Width = 166
        HydroSummaryQuantityColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        HydroSummaryQuantityColumn.MaskInput = "{LOC}-nnnnn"
        HydroSummaryQuantityColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        HydroSummaryQuantityColumn.Format = ""
        HydroSummaryQuantityColumn.CellAppearance = HydroSummaryQuantityColumnAppearance
        '
        'HydroSummaryQuoteUnitColumn
        '
        Dim HydroSummaryQuoteUnitColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        HydroSummaryQuoteUnitColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        HydroSummaryQuoteUnitColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        HydroSummaryQuoteUnitColumn.Header.Caption = StringResources.avwHydroSummaryHydroSummaryQuoteUnitDescription
        HydroSummaryQuoteUnitColumn.Width = 153
        HydroSummaryQuoteUnitColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        HydroSummaryQuoteUnitColumn.MaskInput = "{LOC}-nnnnn"
        HydroSummaryQuoteUnitColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        HydroSummaryQuoteUnitColumn.Format = ""
        HydroSummaryQuoteUnitColumn.CellAppearance = HydroSummaryQuoteUnitColumnAppearance
        '
        'HydroSummaryVarianceColumn
        '
        Dim HydroSummaryVarianceColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        HydroSummaryVarianceColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        HydroSummaryVarianceColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        HydroSummaryVarianceColumn.Header.Caption = StringResources.avwHydroSummaryHydroSummaryVarianceDescription
        HydroSummaryVarianceColumn.Width = 166
        HydroSummaryVarianceColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        HydroSummaryVarianceColumn.MaskInput = "{LOC}-nnnnn"
        HydroSummaryVarianceColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        HydroSummaryVarianceColumn.Format = ""
        HydroSummaryVarianceColumn.CellAppearance = HydroSummaryVarianceColumnAppearance
        '
        'HydroSummaryTotalColumn
        '
        Dim HydroSummaryTotalColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        HydroSummaryTotalColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        HydroSummaryTotalColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        HydroSummaryTotalColumn.Header.Caption = StringResources.avwHydroSummaryHydroSummaryTotalDescription
        HydroSummaryTotalColumn.Width = 150
        HydroSummaryTotalColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        HydroSummaryTotalColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        HydroSummaryTotalColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        HydroSummaryTotalColumn.Format = "F2"
        HydroSummaryTotalColumn.CellAppearance = HydroSummaryTotalColumnAppearance
        '
        'HydroSummaryVarianceTotalColumn
        '
        Dim HydroSummaryVarianceTotalColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        HydroSummaryVarianceTotalColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        HydroSummaryVarianceTotalColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        HydroSummaryVarianceTotalColumn.Header.Caption = StringResources.avwHydroSummaryHydroSummaryVarianceTotalDescription
        HydroSummaryVarianceTotalColumn.Width = 210
        HydroSummaryVarianceTotalColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        HydroSummaryVarianceTotalColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        HydroSummaryVarianceTotalColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        HydroSummaryVarianceTotalColumn.Format = "F2"
        HydroSummaryVarianceTotalColumn.CellAppearance = HydroSummaryVarianceTotalColumnAppearance
        '
        'aHydroSummaryBand
        '
        aHydroSummaryBand.Columns.AddRange(New Object() {HydroSummaryHydroSummaryIDColumn, ChargeTypeDescriptionColumn, ChargeTypeHyRateColumn, HydroSummaryChargeColumn, HydroSummaryQuantityColumn, HydroSummaryQuoteUnitColumn, HydroSummaryVarianceColumn, HydroSummaryTotalColumn, HydroSummaryVarianceTotalColumn})
        HydroSummaryHydroSummaryIDColumn.Header.VisiblePosition = 0
        ChargeTypeDescriptionColumn.Header.VisiblePosition = 1
        ChargeTypeHyRateColumn.Header.VisiblePosition = 2
        HydroSummaryChargeColumn.Header.VisiblePosition = 3
        HydroSummaryQuantityColumn.Header.VisiblePosition = 4
        HydroSummaryQuoteUnitColumn.Header.VisiblePosition = 5
        HydroSummaryVarianceColumn.Header.VisiblePosition = 6
        HydroSummaryTotalColumn.Header.VisiblePosition = 7
        HydroSummaryVarianceTotalColumn.Header.VisiblePosition = 8
        '
        'userControlDataGridavwHydroSummary
        '
        Me.userControlDataGridavwHydroSummary.Visible = True
        Me.userControlDataGridavwHydroSummary.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwHydroSummary.Name = "userControlDataGridavwHydroSummary"
        Me.userControlDataGridavwHydroSummary.Tag = "aHydroSummary"
        Me.userControlDataGridavwHydroSummary.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwHydroSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwHydroSummary.Dock = DockStyle.Fill
        Me.userControlDataGridavwHydroSummary.FillAtStartup = False
        Me.userControlDataGridavwHydroSummary.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwHydroSummary.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf avwHydroSummaryUserDataGrid_InitializeRow)
        Me.userControlDataGridavwHydroSummary.DisplayLayout.BandsSerializer.Add(aHydroSummaryBand)
        '
        'avwHydroSummaryUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {userControlDataGridavwHydroSummary})
        Me.Name = "avwHydroSummaryUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New EventHandler(AddressOf avwHydroSummaryUserDataGrid_Load)
        CType(userControlDataGridavwHydroSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
