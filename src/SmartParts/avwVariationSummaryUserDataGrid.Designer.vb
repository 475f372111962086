Option Strict On 
Option Explicit On 

Namespace SmartParts
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> Partial Class avwVariationSummaryUserDataGrid
    Inherits System.Windows.Forms.UserControl


#Region "Windows Form Designer generated code "
    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    'Required by the Windows Form Designer
    Private userControlDataGridavwVariationSummary As NetAdvantage.Controls.avwVariationSummaryDataGrid
    Private Sub InitializeComponent()
        Me.userControlDataGridavwVariationSummary = New NetAdvantage.Controls.avwVariationSummaryDataGrid()
        CType(Me.userControlDataGridavwVariationSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim aVariationsSummary_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariationsSummary", -1)
        Dim VariationSummaryID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryID")
        Dim ChargeTypeDescription_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeDescription")
        Dim ChargeTypeRate_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeRate")
        Dim VariationSummaryCharge_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryCharge")
        Dim VariationSummaryQuantity_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryQuantity")
        Dim VariationSummaryQuoted_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryQuoted")
        Dim VariationSummaryVariance_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryVariance")
        Dim VariationSummaryTotal_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryTotal")
        Dim VariationSummaryVarianceTotal_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryVarianceTotal")
        Me.SuspendLayout()
        Dim VariationSummaryID_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        VariationSummaryID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryID_Column.Header.Caption = StringResources.avwVariationSummaryVariationSummaryIDDescription
        VariationSummaryID_Column.Width = 153
        VariationSummaryID_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        VariationSummaryID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryID_Column.Format = ""
        VariationSummaryID_Column.CellAppearance = VariationSummaryID_ColumnAppearance
        Dim ChargeTypeDescription_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ChargeTypeDescription_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ChargeTypeDescription_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ChargeTypeDescription_Column.Header.Caption = StringResources.avwVariationSummaryChargeTypeDescriptionDescription
        ChargeTypeDescription_Column.Width = 296
        ChargeTypeDescription_Column.Format = ""
        ChargeTypeDescription_Column.CellAppearance = ChargeTypeDescription_ColumnAppearance
        Dim ChargeTypeRate_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ChargeTypeRate_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ChargeTypeRate_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ChargeTypeRate_Column.Header.Caption = StringResources.avwVariationSummaryChargeTypeRateDescription
        ChargeTypeRate_Column.Width = 129
        ChargeTypeRate_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ChargeTypeRate_Column.MaskInput = "{LOC}-nnnnnnnn.nn"
        ChargeTypeRate_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ChargeTypeRate_Column.Format = "F2"
        ChargeTypeRate_Column.CellAppearance = ChargeTypeRate_ColumnAppearance
        Dim VariationSummaryCharge_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        VariationSummaryCharge_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryCharge_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryCharge_Column.Header.Caption = StringResources.avwVariationSummaryVariationSummaryChargeDescription
        VariationSummaryCharge_Column.Width = 183
        VariationSummaryCharge_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryCharge_Column.MaskInput = "{LOC}-nnnnnnnn.nn"
        VariationSummaryCharge_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryCharge_Column.Format = "F2"
        VariationSummaryCharge_Column.CellAppearance = VariationSummaryCharge_ColumnAppearance
        Dim VariationSummaryQuantity_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        VariationSummaryQuantity_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryQuantity_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryQuantity_Column.Header.Caption = StringResources.avwVariationSummaryVariationSummaryQuantityDescription
        VariationSummaryQuantity_Column.Width = 193
        VariationSummaryQuantity_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryQuantity_Column.MaskInput = "{LOC}-nnnnn"
        VariationSummaryQuantity_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryQuantity_Column.Format = ""
        VariationSummaryQuantity_Column.CellAppearance = VariationSummaryQuantity_ColumnAppearance
        Dim VariationSummaryQuoted_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        VariationSummaryQuoted_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryQuoted_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryQuoted_Column.Header.Caption = StringResources.avwVariationSummaryVariationSummaryQuotedDescription
        VariationSummaryQuoted_Column.Width = 180
        VariationSummaryQuoted_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryQuoted_Column.MaskInput = "{LOC}-nnnnn"
        VariationSummaryQuoted_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryQuoted_Column.Format = ""
        VariationSummaryQuoted_Column.CellAppearance = VariationSummaryQuoted_ColumnAppearance
        Dim VariationSummaryVariance_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        VariationSummaryVariance_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryVariance_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryVariance_Column.Header.Caption = StringResources.avwVariationSummaryVariationSummaryVarianceDescription
        VariationSummaryVariance_Column.Width = 193
        VariationSummaryVariance_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryVariance_Column.MaskInput = "{LOC}-nnnnn"
        VariationSummaryVariance_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryVariance_Column.Format = ""
        VariationSummaryVariance_Column.CellAppearance = VariationSummaryVariance_ColumnAppearance
        Dim VariationSummaryTotal_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        VariationSummaryTotal_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryTotal_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryTotal_Column.Header.Caption = StringResources.avwVariationSummaryVariationSummaryTotalDescription
        VariationSummaryTotal_Column.Width = 177
        VariationSummaryTotal_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryTotal_Column.MaskInput = "{LOC}-nnnnnnnn.nn"
        VariationSummaryTotal_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryTotal_Column.Format = "F2"
        VariationSummaryTotal_Column.CellAppearance = VariationSummaryTotal_ColumnAppearance
        Dim VariationSummaryVarianceTotal_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        VariationSummaryVarianceTotal_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationSummaryVarianceTotal_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationSummaryVarianceTotal_Column.Header.Caption = StringResources.avwVariationSummaryVariationSummaryVarianceTotalDescription
        VariationSummaryVarianceTotal_Column.Width = 237
        VariationSummaryVarianceTotal_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        VariationSummaryVarianceTotal_Column.MaskInput = "{LOC}-nnnnnnnn.nn"
        VariationSummaryVarianceTotal_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        VariationSummaryVarianceTotal_Column.Format = "F2"
        VariationSummaryVarianceTotal_Column.CellAppearance = VariationSummaryVarianceTotal_ColumnAppearance
        aVariationsSummary_Band.Columns.Add(VariationSummaryID_Column)
        VariationSummaryID_Column.Header.VisiblePosition = 0
        aVariationsSummary_Band.Columns.Add(ChargeTypeDescription_Column)
        ChargeTypeDescription_Column.Header.VisiblePosition = 1
        aVariationsSummary_Band.Columns.Add(ChargeTypeRate_Column)
        ChargeTypeRate_Column.Header.VisiblePosition = 2
        aVariationsSummary_Band.Columns.Add(VariationSummaryCharge_Column)
        VariationSummaryCharge_Column.Header.VisiblePosition = 3
        aVariationsSummary_Band.Columns.Add(VariationSummaryQuantity_Column)
        VariationSummaryQuantity_Column.Header.VisiblePosition = 4
        aVariationsSummary_Band.Columns.Add(VariationSummaryQuoted_Column)
        VariationSummaryQuoted_Column.Header.VisiblePosition = 5
        aVariationsSummary_Band.Columns.Add(VariationSummaryVariance_Column)
        VariationSummaryVariance_Column.Header.VisiblePosition = 6
        aVariationsSummary_Band.Columns.Add(VariationSummaryTotal_Column)
        VariationSummaryTotal_Column.Header.VisiblePosition = 7
        aVariationsSummary_Band.Columns.Add(VariationSummaryVarianceTotal_Column)
        VariationSummaryVarianceTotal_Column.Header.VisiblePosition = 8
        Me.userControlDataGridavwVariationSummary.Visible = True
        Me.userControlDataGridavwVariationSummary.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwVariationSummary.Name = "userControlDataGridavwVariationSummary"
        Me.userControlDataGridavwVariationSummary.Tag = "aVariationsSummary"
        Me.userControlDataGridavwVariationSummary.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwVariationSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwVariationSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwVariationSummary.FillAtStartup = False
        Me.userControlDataGridavwVariationSummary.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwVariationSummary.InitializeRow, AddressOf Me.avwVariationSummaryUserDataGrid_InitializeRow
        Me.userControlDataGridavwVariationSummary.DisplayLayout.BandsSerializer.Add(aVariationsSummary_Band)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwVariationSummary})
        Me.Name = "avwVariationSummaryUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwVariationSummaryUserDataGrid_Load
        CType(Me.userControlDataGridavwVariationSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region


End Class
End Namespace
