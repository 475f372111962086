Option Strict On
Option Explicit On 

Namespace SmartParts
Partial Class avwVariationSummaryDGUserDataGrid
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
    Private components As System.ComponentModel.IContainer

    Private userControlDataGridavwVariationSummaryDG As NetAdvantage.Controls.avwVariationSummaryDGDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridavwVariationSummaryDG = New NetAdvantage.Controls.avwVariationSummaryDGDataGrid
        CType(Me.userControlDataGridavwVariationSummaryDG, System.ComponentModel.ISupportInitialize).BeginInit()

        Dim aVariationsSummary As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariationsSummary", -1)
        Dim VariationSummaryID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryID")
        Dim _ColumnVariationSummaryNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryNumber")
        Dim _ColumnChargeTypeDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeDescription")
        Dim ChargeTypeRate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeRate")
        Dim _ColumnVariationSummaryQuantity As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryQuantity")
        Dim VariationSummaryQuoted As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryQuoted")
        Dim VariationSummaryVariance As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryVariance")
        Dim _ColumnVariationSummaryTotal As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryTotal")
        Dim VariationSummaryVarianceTotal As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryVarianceTotal")
        Dim JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim _ColumnChargeTypeGroup As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeGroup")
        Dim _ColumnChargeTypeOrder As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeOrder")
        Me.SuspendLayout()

        Dim VariationSummaryIDAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VariationSummaryID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryID.Header.Caption = StringResources.avwVariationSummaryDGVariationSummaryIDDescription
        VariationSummaryID.Width = 153
        VariationSummaryIDAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        VariationSummaryID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryID.Format = ""
        VariationSummaryID.CellAppearance = VariationSummaryIDAppearance

        Dim VariationSummaryNumberAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        _ColumnVariationSummaryNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _ColumnVariationSummaryNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        _ColumnVariationSummaryNumber.Header.Caption = StringResources.avwVariationSummaryDGVariationSummaryNumberDescription
        _ColumnVariationSummaryNumber.Width = 180
        VariationSummaryNumberAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        _ColumnVariationSummaryNumber.MaskInput = "{LOC}-nnnnn"
        _ColumnVariationSummaryNumber.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        _ColumnVariationSummaryNumber.Format = ""
        _ColumnVariationSummaryNumber.CellAppearance = VariationSummaryNumberAppearance

        Dim ChargeTypeDescriptionAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        _ColumnChargeTypeDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _ColumnChargeTypeDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        _ColumnChargeTypeDescription.Header.Caption = StringResources.avwVariationSummaryDGChargeTypeDescriptionDescription
        _ColumnChargeTypeDescription.Width = 296
        _ColumnChargeTypeDescription.Format = ""
        _ColumnChargeTypeDescription.CellAppearance = ChargeTypeDescriptionAppearance

        Dim ChargeTypeRateAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ChargeTypeRate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ChargeTypeRate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ChargeTypeRate.Header.Caption = StringResources.avwVariationSummaryDGChargeTypeRateDescription
        ChargeTypeRate.Width = 129
        ChargeTypeRateAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ChargeTypeRate.MaskInput = "{LOC}-nnnnnnnn.nn"
        ChargeTypeRate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ChargeTypeRate.Format = "F2"
        ChargeTypeRate.CellAppearance = ChargeTypeRateAppearance

        Dim VariationSummaryQuantityAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        _ColumnVariationSummaryQuantity.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _ColumnVariationSummaryQuantity.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        _ColumnVariationSummaryQuantity.Header.Caption = StringResources.avwVariationSummaryDGVariationSummaryQuantityDescription
        _ColumnVariationSummaryQuantity.Width = 193
        VariationSummaryQuantityAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        _ColumnVariationSummaryQuantity.MaskInput = "{LOC}-nnnnn"
        _ColumnVariationSummaryQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        _ColumnVariationSummaryQuantity.Format = ""
        _ColumnVariationSummaryQuantity.CellAppearance = VariationSummaryQuantityAppearance

        Dim VariationSummaryQuotedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VariationSummaryQuoted.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryQuoted.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryQuoted.Header.Caption = StringResources.avwVariationSummaryDGVariationSummaryQuotedDescription
        VariationSummaryQuoted.Width = 180
        VariationSummaryQuotedAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryQuoted.MaskInput = "{LOC}-nnnnn"
        VariationSummaryQuoted.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryQuoted.Format = ""
        VariationSummaryQuoted.CellAppearance = VariationSummaryQuotedAppearance

        Dim VariationSummaryVarianceAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VariationSummaryVariance.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryVariance.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryVariance.Header.Caption = StringResources.avwVariationSummaryDGVariationSummaryVarianceDescription
        VariationSummaryVariance.Width = 193
        VariationSummaryVarianceAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryVariance.MaskInput = "{LOC}-nnnnn"
        VariationSummaryVariance.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryVariance.Format = ""
        VariationSummaryVariance.CellAppearance = VariationSummaryVarianceAppearance

        Dim VariationSummaryTotalAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        _ColumnVariationSummaryTotal.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _ColumnVariationSummaryTotal.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        _ColumnVariationSummaryTotal.Header.Caption = StringResources.avwVariationSummaryDGVariationSummaryTotalDescription
        _ColumnVariationSummaryTotal.Width = 177
        VariationSummaryTotalAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        _ColumnVariationSummaryTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        _ColumnVariationSummaryTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        _ColumnVariationSummaryTotal.Format = "F2"
        _ColumnVariationSummaryTotal.CellAppearance = VariationSummaryTotalAppearance

        Dim VariationSummaryVarianceTotalAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VariationSummaryVarianceTotal.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryVarianceTotal.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryVarianceTotal.Header.Caption = StringResources.avwVariationSummaryDGVariationSummaryVarianceTotalDescription
        VariationSummaryVarianceTotal.Width = 237
        VariationSummaryVarianceTotalAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryVarianceTotal.MaskInput = "{LOC}-nnnnnnnn.nn"
        VariationSummaryVarianceTotal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryVarianceTotal.Format = "F2"
        VariationSummaryVarianceTotal.CellAppearance = VariationSummaryVarianceTotalAppearance

        Dim JobIDAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        JobID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        JobID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        JobID.Header.Caption = StringResources.avwVariationSummaryDGJobIDDescription
        JobID.Width = 99
        JobIDAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        JobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        JobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        JobID.Format = ""
        JobID.CellAppearance = JobIDAppearance

        Dim ChargeTypeGroupAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        _ColumnChargeTypeGroup.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _ColumnChargeTypeGroup.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        _ColumnChargeTypeGroup.Header.Caption = StringResources.avwVariationSummaryDGChargeTypeGroupDescription
        _ColumnChargeTypeGroup.Width = 296
        _ColumnChargeTypeGroup.Format = ""
        _ColumnChargeTypeGroup.CellAppearance = ChargeTypeGroupAppearance

        Dim ChargeTypeOrderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        _ColumnChargeTypeOrder.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _ColumnChargeTypeOrder.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        _ColumnChargeTypeOrder.Header.Caption = StringResources.avwVariationSummaryDGChargeTypeOrderDescription
        _ColumnChargeTypeOrder.Width = 132
        ChargeTypeOrderAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        _ColumnChargeTypeOrder.MaskInput = "{LOC}-nnnnn"
        _ColumnChargeTypeOrder.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        _ColumnChargeTypeOrder.Format = ""
        _ColumnChargeTypeOrder.CellAppearance = ChargeTypeOrderAppearance

        aVariationsSummary.Columns.Add(VariationSummaryID)
        VariationSummaryID.Header.VisiblePosition = 0
        aVariationsSummary.Columns.Add(_ColumnVariationSummaryNumber)
        _ColumnVariationSummaryNumber.Header.VisiblePosition = 1
        aVariationsSummary.Columns.Add(_ColumnChargeTypeDescription)
        _ColumnChargeTypeDescription.Header.VisiblePosition = 2
        aVariationsSummary.Columns.Add(ChargeTypeRate)
        ChargeTypeRate.Header.VisiblePosition = 3
        aVariationsSummary.Columns.Add(_ColumnVariationSummaryQuantity)
        _ColumnVariationSummaryQuantity.Header.VisiblePosition = 4
        aVariationsSummary.Columns.Add(VariationSummaryQuoted)
        VariationSummaryQuoted.Header.VisiblePosition = 5
        aVariationsSummary.Columns.Add(VariationSummaryVariance)
        VariationSummaryVariance.Header.VisiblePosition = 6
        aVariationsSummary.Columns.Add(_ColumnVariationSummaryTotal)
        _ColumnVariationSummaryTotal.Header.VisiblePosition = 7
        aVariationsSummary.Columns.Add(VariationSummaryVarianceTotal)
        VariationSummaryVarianceTotal.Header.VisiblePosition = 8
        aVariationsSummary.Columns.Add(JobID)
        JobID.Header.VisiblePosition = 9
        aVariationsSummary.Columns.Add(_ColumnChargeTypeGroup)
        _ColumnChargeTypeGroup.Header.VisiblePosition = 10
        aVariationsSummary.Columns.Add(_ColumnChargeTypeOrder)
        _ColumnChargeTypeOrder.Header.VisiblePosition = 11
        Me.userControlDataGridavwVariationSummaryDG.Visible = True
        Me.userControlDataGridavwVariationSummaryDG.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwVariationSummaryDG.Name = "userControlDataGridavwVariationSummaryDG"
        Me.userControlDataGridavwVariationSummaryDG.Tag = "aVariationsSummary"
        Me.userControlDataGridavwVariationSummaryDG.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwVariationSummaryDG.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwVariationSummaryDG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwVariationSummaryDG.FillAtStartup = False
        Me.userControlDataGridavwVariationSummaryDG.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwVariationSummaryDG.InitializeRow, AddressOf avwVariationSummaryDGUserDataGrid_InitializeRow
        Me.userControlDataGridavwVariationSummaryDG.DisplayLayout.BandsSerializer.Add(aVariationsSummary)

        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwVariationSummaryDG})
        Me.Name = "avwVariationSummaryDGUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)

        'Configure ContainerControl to load at Form_Load
        AddHandler Me.Load, AddressOf avwVariationSummaryDGUserDataGrid_Load

        CType(Me.userControlDataGridavwVariationSummaryDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
