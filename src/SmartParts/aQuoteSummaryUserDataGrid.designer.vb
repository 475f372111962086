#Region "Custom Using"

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Deklarit.Win.Helper
Imports Deklarit.Model
Imports Deklarit.Resources
Imports Deklarit.Controls

#End Region

Namespace SmartParts

Partial Public Class aQuoteSummaryUserDataGrid


#Region "Private Component Designer Generated Objects"

    Private components As System.ComponentModel.IContainer = Nothing

    Private userControlDataGridaQuoteSummary As NetAdvantage.Controls.aQuoteSummaryDataGrid

#End Region

#Region "Private Component Designer Generated - DO NOT MODIFY"

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.userControlDataGridaQuoteSummary = New NetAdvantage.Controls.aQuoteSummaryDataGrid
        CType(Me.userControlDataGridaQuoteSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuoteSummary", -1)
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryID")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryAdministration")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryQualification")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryFacility")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryEquipment")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryShopFabrication")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummarySiteFabrication")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryDemobilisation")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryMaterial")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryAdmin")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryProfit")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryContingency")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSummaryInsurance")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Me.SuspendLayout()
        '
        'UltraGridColumn14
        '
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryIDDescription
        UltraGridColumn14.Width = 126
        Appearance21.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn14.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn14.Format = ""
        UltraGridColumn14.CellAppearance = Appearance21
        UltraGridColumn14.Hidden = True
        '
        'UltraGridColumn1
        '
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryAdministrationDescription
        UltraGridColumn1.Width = 210
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = "F2"
        UltraGridColumn1.CellAppearance = Appearance3
        '
        'UltraGridColumn5
        '
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryQualificationDescription
        UltraGridColumn5.Width = 204
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = "F2"
        UltraGridColumn5.CellAppearance = Appearance9
        '
        'UltraGridColumn12
        '
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryFacilityDescription
        UltraGridColumn12.Width = 170
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = "F2"
        UltraGridColumn12.CellAppearance = Appearance11
        '
        'UltraGridColumn10
        '
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryEquipmentDescription
        UltraGridColumn10.Width = 177
        Appearance18.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn10.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn10.Format = "F2"
        UltraGridColumn10.CellAppearance = Appearance18
        '
        'UltraGridColumn7
        '
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryShopFabricationDescription
        UltraGridColumn7.Width = 224
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = "F2"
        UltraGridColumn7.CellAppearance = Appearance4
        '
        'UltraGridColumn6
        '
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.aQuoteSummaryQuoteSummarySiteFabricationDescription
        UltraGridColumn6.Width = 224
        Appearance22.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = "F2"
        UltraGridColumn6.CellAppearance = Appearance22
        '
        'UltraGridColumn9
        '
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryDemobilisationDescription
        UltraGridColumn9.Width = 210
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = "F2"
        UltraGridColumn9.CellAppearance = Appearance14
        '
        'UltraGridColumn3
        '
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryMaterialDescription
        UltraGridColumn3.Width = 170
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn3.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn3.Format = "F2"
        UltraGridColumn3.CellAppearance = Appearance12
        '
        'UltraGridColumn15
        '
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryAdminDescription
        UltraGridColumn15.Width = 150
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn15.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn15.Format = "F2"
        UltraGridColumn15.CellAppearance = Appearance2
        '
        'UltraGridColumn13
        '
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryProfitDescription
        UltraGridColumn13.Width = 156
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = "F2"
        UltraGridColumn13.CellAppearance = Appearance15
        '
        'UltraGridColumn16
        '
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryContingencyDescription
        UltraGridColumn16.Width = 190
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn16.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn16.Format = "F2"
        UltraGridColumn16.CellAppearance = Appearance5
        '
        'UltraGridColumn4
        '
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.aQuoteSummaryQuoteSummaryInsuranceDescription
        UltraGridColumn4.Width = 177
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn4.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn4.Format = "F2"
        UltraGridColumn4.CellAppearance = Appearance16
        '
        'UltraGridColumn2
        '
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.aQuoteSummaryJobIDDescription
        UltraGridColumn2.Width = 99
        Appearance20.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance20
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn5, UltraGridColumn12, UltraGridColumn10, UltraGridColumn7, UltraGridColumn6, UltraGridColumn9, UltraGridColumn3, UltraGridColumn15, UltraGridColumn13, UltraGridColumn16, UltraGridColumn4, UltraGridColumn2, UltraGridColumn14})
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn5.Header.VisiblePosition = 1
        UltraGridColumn12.Header.VisiblePosition = 2
        UltraGridColumn10.Header.VisiblePosition = 3
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn9.Header.VisiblePosition = 6
        UltraGridColumn3.Header.VisiblePosition = 7
        UltraGridColumn15.Header.VisiblePosition = 8
        UltraGridColumn13.Header.VisiblePosition = 9
        UltraGridColumn16.Header.VisiblePosition = 10
        UltraGridColumn4.Header.VisiblePosition = 11
        UltraGridColumn2.Header.VisiblePosition = 12
        UltraGridColumn14.Header.VisiblePosition = 13
        '
        'userControlDataGridaQuoteSummary
        '
        Me.userControlDataGridaQuoteSummary.Visible = True
        Me.userControlDataGridaQuoteSummary.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaQuoteSummary.Name = "userControlDataGridaQuoteSummary"
        Me.userControlDataGridaQuoteSummary.Tag = "aQuoteSummary"
        Me.userControlDataGridaQuoteSummary.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaQuoteSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaQuoteSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaQuoteSummary.FillAtStartup = False
        Me.userControlDataGridaQuoteSummary.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaQuoteSummary.InitializeRow, AddressOf Me.aQuoteSummaryUserDataGrid_InitializeRow
        '
        'aQuoteSummaryUserDataGrid
        '
        Me.userControlDataGridaQuoteSummary.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaQuoteSummary})
        Me.Name = "aQuoteSummaryUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler MyBase.Load, AddressOf Me.aQuoteSummaryUserDataGrid_Load
        CType(Me.userControlDataGridaQuoteSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

End Namespace
