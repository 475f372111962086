Namespace SmartParts
Partial Class avwWorkSummaryUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private userControlDataGridavwWorkSummary As NetAdvantage.Controls.avwWorkSummaryDataGrid
    Dim components As System.ComponentModel.IContainer = Nothing

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridavwWorkSummary = New NetAdvantage.Controls.avwWorkSummaryDataGrid()


        DirectCast(Me.userControlDataGridavwWorkSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim workSummary As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWorkSummary", -1)
        Dim WorkSummaryID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryID")
        Dim WorkSummaryIDAppearance As Infragistics.Win.Appearance
        Dim ChargeTypeDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeDescription")
        Dim ChargeTypeDescriptionAppearance As Infragistics.Win.Appearance
        Dim ChargeTypeRate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeRate")
        Dim ChargeTypeRateAppearance As Infragistics.Win.Appearance
        Dim WorkSummaryCharge As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryCharge")
        Dim WorkSummaryChargeAppearance As Infragistics.Win.Appearance
        Dim WorkSummaryQuantity As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryQuantity")
        Dim WorkSummaryQuantityAppearance As Infragistics.Win.Appearance
        Dim WorkSummaryQuotedUnit As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryQuotedUnit")
        Dim WorkSummaryQuotedUnitAppearance As Infragistics.Win.Appearance
        Dim WorkSummaryVariance As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryVariance")
        Dim WorkSummaryVarianceAppearance As Infragistics.Win.Appearance
        Dim WorkSummaryTotal As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryTotal")
        Dim WorkSummaryTotalAppearance As Infragistics.Win.Appearance
        Dim WorkSummaryVarianceTotal As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryVarianceTotal")
        Dim WorkSummaryVarianceTotalAppearance As Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'WorkSummaryIDAppearance
        '
        WorkSummaryIDAppearance = New Infragistics.Win.Appearance
        WorkSummaryID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        WorkSummaryID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        WorkSummaryID.Header.Caption = StringResources.avwWorkSummaryWorkSummaryIDDescription
        WorkSummaryID.Width = 119
        WorkSummaryIDAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        WorkSummaryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        WorkSummaryID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        WorkSummaryID.Format = ""
        WorkSummaryID.CellAppearance = WorkSummaryIDAppearance
        '
        'ChargeTypeDescriptionAppearance
        '
        ChargeTypeDescriptionAppearance = New Infragistics.Win.Appearance
        ChargeTypeDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ChargeTypeDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ChargeTypeDescription.Header.Caption = StringResources.avwWorkSummaryChargeTypeDescriptionDescription
        ChargeTypeDescription.Width = 296
        ChargeTypeDescription.Format = ""
        ChargeTypeDescription.CellAppearance = ChargeTypeDescriptionAppearance
        '
        'ChargeTypeRateAppearance
        '
        ChargeTypeRateAppearance = New Infragistics.Win.Appearance
        ChargeTypeRate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ChargeTypeRate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ChargeTypeRate.Header.Caption = StringResources.avwWorkSummaryChargeTypeRateDescription
        ChargeTypeRate.Width = 129
        ChargeTypeRateAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ChargeTypeRate.MaskInput = "{LOC}-nnnnnnnn.nn"
        ChargeTypeRate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ChargeTypeRate.Format = "F2"
        ChargeTypeRate.CellAppearance = ChargeTypeRateAppearance
        '
        'WorkSummaryChargeAppearance
        '
        WorkSummaryChargeAppearance = New Infragistics.Win.Appearance
        WorkSummaryCharge.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        WorkSummaryCharge.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        WorkSummaryCharge.Header.Caption = StringResources.avwWorkSummaryWorkSummaryChargeDescription
        WorkSummaryCharge.Width = 150
        WorkSummaryChargeAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        WorkSummaryCharge.MaskInput = "{LOC}-nnnnnnnn.nn"
        WorkSummaryCharge.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        WorkSummaryCharge.Format = "F2"
        WorkSummaryCharge.CellAppearance = WorkSummaryChargeAppearance
        '
        'WorkSummaryQuantityAppearance
        '
        WorkSummaryQuantityAppearance = New Infragistics.Win.Appearance
        WorkSummaryQuantity.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        WorkSummaryQuantity.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        WorkSummaryQuantity.Header.Caption = StringResources.avwWorkSummaryWorkSummaryQuantityDescription
        WorkSummaryQuantity.Width = 159
        WorkSummaryQuantityAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        WorkSummaryQuantity.MaskInput = "{LOC}-nnnnn"
        WorkSummaryQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        WorkSummaryQuantity.Format = ""
        WorkSummaryQuantity.CellAppearance = WorkSummaryQuantityAppearance
        '
        'WorkSummaryQuotedUnitAppearance
        '
        WorkSummaryQuotedUnitAppearance = New Infragistics.Win.Appearance
        WorkSummaryQuotedUnit.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        WorkSummaryQuotedUnit.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        WorkSummaryQuotedUnit.Header.Caption = StringResources.avwWorkSummaryWorkSummaryQuotedUnitDescription
        WorkSummaryQuotedUnit.Width = 180
        WorkSummaryQuotedUnitAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        WorkSummaryQuotedUnit.MaskInput = "{LOC}-nnnnn"
        WorkSummaryQuotedUnit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        WorkSummaryQuotedUnit.Format = ""
        WorkSummaryQuotedUnit.CellAppearance = WorkSummaryQuotedUnitAppearance
        '
        'WorkSummaryVarianceAppearance
        '
        WorkSummaryVarianceAppearance = New Infragistics.Win.Appearance
        WorkSummaryVariance.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        WorkSummaryVariance.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        WorkSummaryVariance.Header.Caption = StringResources.avwWorkSummaryWorkSummaryVarianceDescription
        WorkSummaryVariance.Width = 159
        WorkSummaryVarianceAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        WorkSummaryVariance.MaskInput = "{LOC}-nnnnn"
        WorkSummaryVariance.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        WorkSummaryVariance.Format = ""
        WorkSummaryVariance.CellAppearance = WorkSummaryVarianceAppearance
        '
        'WorkSummaryTotalAppearance
        '
        WorkSummaryTotalAppearance = New Infragistics.Win.Appearance
        WorkSummaryTotal.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        WorkSummaryTotal.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        WorkSummaryTotal.Header.Caption = StringResources.avwWorkSummaryWorkSummaryTotalDescription
        WorkSummaryTotal.Width = 143
        WorkSummaryTotalAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        WorkSummaryTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        WorkSummaryTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        WorkSummaryTotal.Format = "F2"
        WorkSummaryTotal.CellAppearance = WorkSummaryTotalAppearance
        '
        'WorkSummaryVarianceTotalAppearance
        '
        WorkSummaryVarianceTotalAppearance = New Infragistics.Win.Appearance
        WorkSummaryVarianceTotal.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        WorkSummaryVarianceTotal.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        WorkSummaryVarianceTotal.Header.Caption = StringResources.avwWorkSummaryWorkSummaryVarianceTotalDescription
        WorkSummaryVarianceTotal.Width = 204
        WorkSummaryVarianceTotalAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        WorkSummaryVarianceTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        WorkSummaryVarianceTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        WorkSummaryVarianceTotal.Format = "F2"
        WorkSummaryVarianceTotal.CellAppearance = WorkSummaryVarianceTotalAppearance
        workSummary.Columns.Add(WorkSummaryID)
        WorkSummaryID.Header.VisiblePosition = 0
        workSummary.Columns.Add(ChargeTypeDescription)
        ChargeTypeDescription.Header.VisiblePosition = 1
        workSummary.Columns.Add(ChargeTypeRate)
        ChargeTypeRate.Header.VisiblePosition = 2
        workSummary.Columns.Add(WorkSummaryCharge)
        WorkSummaryCharge.Header.VisiblePosition = 3
        workSummary.Columns.Add(WorkSummaryQuantity)
        WorkSummaryQuantity.Header.VisiblePosition = 4
        workSummary.Columns.Add(WorkSummaryQuotedUnit)
        WorkSummaryQuotedUnit.Header.VisiblePosition = 5
        workSummary.Columns.Add(WorkSummaryVariance)
        WorkSummaryVariance.Header.VisiblePosition = 6
        workSummary.Columns.Add(WorkSummaryTotal)
        WorkSummaryTotal.Header.VisiblePosition = 7
        workSummary.Columns.Add(WorkSummaryVarianceTotal)
        WorkSummaryVarianceTotal.Header.VisiblePosition = 8
        Me.userControlDataGridavwWorkSummary.Visible = True
        Me.userControlDataGridavwWorkSummary.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWorkSummary.Name = "userControlDataGridavwWorkSummary"
        Me.userControlDataGridavwWorkSummary.Tag = "aWorkSummary"
        Me.userControlDataGridavwWorkSummary.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwWorkSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwWorkSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWorkSummary.FillAtStartup = False
        Me.userControlDataGridavwWorkSummary.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'userControlDataGridavwWorkSummary_InitializeRow
        '
        AddHandler Me.userControlDataGridavwWorkSummary.InitializeRow, AddressOf Me.avwWorkSummaryUserDataGrid_InitializeRow
        Me.userControlDataGridavwWorkSummary.DisplayLayout.BandsSerializer.Add(workSummary)
        '
        'avwWorkSummaryUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwWorkSummary})
        Me.Name = "avwWorkSummaryUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf Me.avwWorkSummaryUserDataGrid_Load
        DirectCast(Me.userControlDataGridavwWorkSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
