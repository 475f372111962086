Namespace SmartParts
Partial Class avwQuoteSummaryUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    '
    ' Clean up any resources being used.
    '
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
            components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.userControlDataGridavwQuoteSummary = New NetAdvantage.Controls.avwQuoteSummaryDataGrid
        CType(Me.userControlDataGridavwQuoteSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuoteSummary", -1)
        Dim Appearance0 As Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Column6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryID")
        Dim Column7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryAdministration")
        Dim Column8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryQualification")
        Dim Column9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryFacility")
        Dim Column10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryEquipment")
        Dim Column11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummarySiteFabrication")
        Dim Column12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryShopFabrication")
        Dim Column13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryDemobilisation")
        Dim Column14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryMaterial")
        Dim Column15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryAdmin")
        Dim Column16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryProfit")
        Dim Column17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryContingency")
        Dim Column18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryInsurance")

        Me.SuspendLayout()
        '
        'QuoteSummaryID
        '
        Appearance2 = New Infragistics.Win.Appearance
        Column6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column6.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryIDDescription
        Column6.Width = 126
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        Column6.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Column6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column6.Format = ""
        Column6.CellAppearance = Appearance2
        '
        'QuoteSummaryAdministration
        '
        Appearance1 = New Infragistics.Win.Appearance
        Column7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column7.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryAdministrationDescription
        Column7.Width = 210
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        Column7.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column7.Format = "F2"
        Column7.CellAppearance = Appearance1
        '
        'QuoteSummaryQualification
        '
        Appearance5 = New Infragistics.Win.Appearance
        Column8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column8.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryQualificationDescription
        Column8.Width = 204
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        Column8.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column8.Format = "F2"
        Column8.CellAppearance = Appearance5
        '
        'QuoteSummaryFacility
        '
        Appearance4 = New Infragistics.Win.Appearance
        Column9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column9.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryFacilityDescription
        Column9.Width = 170
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        Column9.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column9.Format = "F2"
        Column9.CellAppearance = Appearance4
        '
        'QuoteSummaryEquipment
        '
        Appearance3 = New Infragistics.Win.Appearance
        Column10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column10.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryEquipmentDescription
        Column10.Width = 177
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        Column10.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column10.Format = "F2"
        Column10.CellAppearance = Appearance3
        '
        'QuoteSummarySiteFabrication
        '
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column11.Header.Caption = StringResources.avwQuoteSummaryQuoteSummarySiteFabricationDescription
        Column11.Width = 224
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        Column11.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column11.Format = "F2"
        Column11.CellAppearance = Appearance11
        '
        'QuoteSummaryShopFabrication
        '
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column12.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryShopFabricationDescription
        Column12.Width = 224
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        Column12.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column12.Format = "F2"
        Column12.CellAppearance = Appearance15
        '
        'QuoteSummaryDemobilisation
        '
        Appearance0 = New Infragistics.Win.Appearance
        Column13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column13.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryDemobilisationDescription
        Column13.Width = 210
        Appearance0.TextHAlign = Infragistics.Win.HAlign.Right
        Column13.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column13.Format = "F2"
        Column13.CellAppearance = Appearance0
        '
        'QuoteSummaryMaterial
        '
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column14.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryMaterialDescription
        Column14.Width = 170
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        Column14.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column14.Format = "F2"
        Column14.CellAppearance = Appearance6
        '
        'QuoteSummaryAdmin
        '
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column15.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryAdminDescription
        Column15.Width = 150
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        Column15.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column15.Format = "F2"
        Column15.CellAppearance = Appearance7
        '
        'QuoteSummaryProfit
        '
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column16.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryProfitDescription
        Column16.Width = 156
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        Column16.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column16.Format = "F2"
        Column16.CellAppearance = Appearance14
        '
        'QuoteSummaryContingency
        '
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column17.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryContingencyDescription
        Column17.Width = 190
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
        Column17.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column17.Format = "F2"
        Column17.CellAppearance = Appearance12
        '
        'QuoteSummaryInsurance
        '
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Column18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column18.Header.Caption = StringResources.avwQuoteSummaryQuoteSummaryInsuranceDescription
        Column18.Width = 177
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
        Column18.MaskInput = "{LOC}-nnnnnnnn.nn"
        Column18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column18.Format = "F2"
        Column18.CellAppearance = Appearance16
        '
        'avwQuoteSummaryDataGrid
        '
        Band0.Columns.Add(Column6)
        Column6.Header.VisiblePosition = 0
        Band0.Columns.Add(Column7)
        Column7.Header.VisiblePosition = 1
        Band0.Columns.Add(Column8)
        Column8.Header.VisiblePosition = 2
        Band0.Columns.Add(Column9)
        Column9.Header.VisiblePosition = 3
        Band0.Columns.Add(Column10)
        Column10.Header.VisiblePosition = 4
        Band0.Columns.Add(Column11)
        Column11.Header.VisiblePosition = 5
        Band0.Columns.Add(Column12)
        Column12.Header.VisiblePosition = 6
        Band0.Columns.Add(Column13)
        Column13.Header.VisiblePosition = 7
        Band0.Columns.Add(Column14)
        Column14.Header.VisiblePosition = 8
        Band0.Columns.Add(Column15)
        Column15.Header.VisiblePosition = 9
        Band0.Columns.Add(Column16)
        Column16.Header.VisiblePosition = 10
        Band0.Columns.Add(Column17)
        Column17.Header.VisiblePosition = 11
        Band0.Columns.Add(Column18)
        Column18.Header.VisiblePosition = 12
        Me.userControlDataGridavwQuoteSummary.Visible = True
        Me.userControlDataGridavwQuoteSummary.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwQuoteSummary.Name = "userControlDataGridavwQuoteSummary"
        Me.userControlDataGridavwQuoteSummary.Tag = "aQuoteSummary"
        Me.userControlDataGridavwQuoteSummary.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwQuoteSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwQuoteSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwQuoteSummary.FillAtStartup = False
        Me.userControlDataGridavwQuoteSummary.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'grd
        '
        AddHandler Me.userControlDataGridavwQuoteSummary.InitializeRow, AddressOf Me.avwQuoteSummaryUserDataGrid_InitializeRow
        Me.userControlDataGridavwQuoteSummary.DisplayLayout.BandsSerializer.Add(Band0)
        '
        'avwQuoteSummaryDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwQuoteSummary})
        Me.Name = "avwQuoteSummaryUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf Me.avwQuoteSummaryUserDataGrid_Load
        CType(Me.userControlDataGridavwQuoteSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private userControlDataGridavwQuoteSummary As NetAdvantage.Controls.avwQuoteSummaryDataGrid
End Class
End Namespace
