Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DeKlarit.Win.Helper
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors


Namespace SmartParts
Partial Class aHydroSummaryUserDataGrid
#Region " Windows Form Designer generated code "

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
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

    Private userControlDataGridaHydroSummary As NetAdvantage.Controls.aHydroSummaryDataGrid

	Private Sub InitializeComponent()
    Me.userControlDataGridaHydroSummary = New NetAdvantage.Controls.aHydroSummaryDataGrid
    CType(Me.userControlDataGridaHydroSummary, System.ComponentModel.ISupportInitialize).BeginInit()
    Dim aHydroSummary_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aHydroSummary", -1)
    Dim _ChargeTypeID_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim Appearance58 As Infragistics.Win.Appearance
    Dim _HydroSummaryCharge_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim Appearance60 As Infragistics.Win.Appearance
    Dim _HydroSummaryID_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryID")
    Dim Appearance36 As Infragistics.Win.Appearance
    Dim _HydroSummaryQuantity_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim Appearance62 As Infragistics.Win.Appearance
    Dim _HydroSummaryQuoteUnit_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim Appearance64 As Infragistics.Win.Appearance
    Dim _HydroSummaryTotal_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim Appearance68 As Infragistics.Win.Appearance
    Dim _HydroSummaryVariance_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim Appearance66 As Infragistics.Win.Appearance
    Dim _HydroSummaryVarianceTotal_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim Appearance70 As Infragistics.Win.Appearance
    Dim _JobID_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
    _ChargeTypeID_UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeID")
    _HydroSummaryCharge_UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryCharge")
    _HydroSummaryQuantity_UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryQuantity")
    _HydroSummaryQuoteUnit_UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryQuoteUnit")
    _HydroSummaryVariance_UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryVariance")
    _HydroSummaryTotal_UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryTotal")
    _HydroSummaryVarianceTotal_UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryVarianceTotal")
    Me.SuspendLayout()
    '
    'aHydroSummaryHydroSummaryID_Col_aHydroSummary
    '
    Appearance36 = New Infragistics.Win.Appearance
    _HydroSummaryID_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    _HydroSummaryID_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenActivatedOrMouseOver
    _HydroSummaryID_UltraGridColumn.Header.Caption = StringResources.aHydroSummaryHydroSummaryIDDescription
    _HydroSummaryID_UltraGridColumn.Width = 126
    Appearance36.TextHAlign = Infragistics.Win.HAlign.Right
    _HydroSummaryID_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
    _HydroSummaryID_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    _HydroSummaryID_UltraGridColumn.Format = ""
    _HydroSummaryID_UltraGridColumn.CellAppearance = Appearance36
    _HydroSummaryID_UltraGridColumn.Hidden = True

    '
    'aHydroSummaryJobID_Col_aHydroSummary
    '
    Dim Appearance_Jobid_UltraGridColumn As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    _JobID_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    _JobID_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenActivatedOrMouseOver
    _JobID_UltraGridColumn.Header.Caption = StringResources.aHydroSummaryJobIDDescription
    _JobID_UltraGridColumn.Width = 99
    Appearance_Jobid_UltraGridColumn.TextHAlign = Infragistics.Win.HAlign.Right
    _JobID_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
    _JobID_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    _JobID_UltraGridColumn.Format = ""
    _JobID_UltraGridColumn.CellAppearance = Appearance_Jobid_UltraGridColumn

    '
    'aHydroSummaryChargeTypeID_Col_aHydroSummary
    '
    Appearance58 = New Infragistics.Win.Appearance
    _ChargeTypeID_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    _ChargeTypeID_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenActivatedOrMouseOver
    _ChargeTypeID_UltraGridColumn.Header.Caption = StringResources.aHydroSummaryChargeTypeIDDescription
    _ChargeTypeID_UltraGridColumn.Width = 112
    Appearance58.TextHAlign = Infragistics.Win.HAlign.Right
    _ChargeTypeID_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
    _ChargeTypeID_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    _ChargeTypeID_UltraGridColumn.Format = ""
    _ChargeTypeID_UltraGridColumn.CellAppearance = Appearance58

    '
    'aHydroSummaryHydroSummaryCharge_Col_aHydroSummary
    '
    Appearance60 = New Infragistics.Win.Appearance
    _HydroSummaryCharge_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    _HydroSummaryCharge_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenActivatedOrMouseOver
    _HydroSummaryCharge_UltraGridColumn.Header.Caption = StringResources.aHydroSummaryHydroSummaryChargeDescription
    _HydroSummaryCharge_UltraGridColumn.Width = 156
    Appearance60.TextHAlign = Infragistics.Win.HAlign.Right
    _HydroSummaryCharge_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
    _HydroSummaryCharge_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    _HydroSummaryCharge_UltraGridColumn.Format = "F2"
    _HydroSummaryCharge_UltraGridColumn.CellAppearance = Appearance60

    '
    'aHydroSummaryHydroSummaryQuantity_Col_aHydroSummary
    '
    Appearance62 = New Infragistics.Win.Appearance
    _HydroSummaryQuantity_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    _HydroSummaryQuantity_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenActivatedOrMouseOver
    _HydroSummaryQuantity_UltraGridColumn.Header.Caption = StringResources.aHydroSummaryHydroSummaryQuantityDescription
    _HydroSummaryQuantity_UltraGridColumn.Width = 166
    Appearance62.TextHAlign = Infragistics.Win.HAlign.Right
    _HydroSummaryQuantity_UltraGridColumn.MaskInput = "{LOC}-nnnnn"
    _HydroSummaryQuantity_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    _HydroSummaryQuantity_UltraGridColumn.Format = ""
    _HydroSummaryQuantity_UltraGridColumn.CellAppearance = Appearance62

    '
    'aHydroSummaryHydroSummaryQuoteUnit_Col_aHydroSummary
    '
    Appearance64 = New Infragistics.Win.Appearance
    _HydroSummaryQuoteUnit_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    _HydroSummaryQuoteUnit_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenActivatedOrMouseOver
    _HydroSummaryQuoteUnit_UltraGridColumn.Header.Caption = StringResources.aHydroSummaryHydroSummaryQuoteUnitDescription
    _HydroSummaryQuoteUnit_UltraGridColumn.Width = 153
    Appearance64.TextHAlign = Infragistics.Win.HAlign.Right
    _HydroSummaryQuoteUnit_UltraGridColumn.MaskInput = "{LOC}-nnnnn"
    _HydroSummaryQuoteUnit_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    _HydroSummaryQuoteUnit_UltraGridColumn.Format = ""
    _HydroSummaryQuoteUnit_UltraGridColumn.CellAppearance = Appearance64

    '
    'aHydroSummaryHydroSummaryVariance_Col_aHydroSummary
    '
    Appearance66 = New Infragistics.Win.Appearance
    _HydroSummaryVariance_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    _HydroSummaryVariance_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenActivatedOrMouseOver
    _HydroSummaryVariance_UltraGridColumn.Header.Caption = StringResources.aHydroSummaryHydroSummaryVarianceDescription
    _HydroSummaryVariance_UltraGridColumn.Width = 166
    Appearance66.TextHAlign = Infragistics.Win.HAlign.Right
    _HydroSummaryVariance_UltraGridColumn.MaskInput = "{LOC}-nnnnn"
    _HydroSummaryVariance_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    _HydroSummaryVariance_UltraGridColumn.Format = ""
    _HydroSummaryVariance_UltraGridColumn.CellAppearance = Appearance66

    '
    'aHydroSummaryHydroSummaryTotal_Col_aHydroSummary
    '
    Appearance68 = New Infragistics.Win.Appearance
    _HydroSummaryTotal_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    _HydroSummaryTotal_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenActivatedOrMouseOver
    _HydroSummaryTotal_UltraGridColumn.Header.Caption = StringResources.aHydroSummaryHydroSummaryTotalDescription
    _HydroSummaryTotal_UltraGridColumn.Width = 150
    Appearance68.TextHAlign = Infragistics.Win.HAlign.Right
    _HydroSummaryTotal_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
    _HydroSummaryTotal_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    _HydroSummaryTotal_UltraGridColumn.Format = "F2"
    _HydroSummaryTotal_UltraGridColumn.CellAppearance = Appearance68

    '
    'aHydroSummaryHydroSummaryVarianceTotal_Col_aHydroSummary
    '
    Appearance70 = New Infragistics.Win.Appearance
    _HydroSummaryVarianceTotal_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    _HydroSummaryVarianceTotal_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenActivatedOrMouseOver
    _HydroSummaryVarianceTotal_UltraGridColumn.Header.Caption = StringResources.aHydroSummaryHydroSummaryVarianceTotalDescription
    _HydroSummaryVarianceTotal_UltraGridColumn.Width = 210
    Appearance70.TextHAlign = Infragistics.Win.HAlign.Right
    _HydroSummaryVarianceTotal_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
    _HydroSummaryVarianceTotal_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    _HydroSummaryVarianceTotal_UltraGridColumn.Format = "F2"
    _HydroSummaryVarianceTotal_UltraGridColumn.CellAppearance = Appearance70

    aHydroSummary_Band.Columns.Add(_JobID_UltraGridColumn)
    _JobID_UltraGridColumn.Header.VisiblePosition = 0
    aHydroSummary_Band.Columns.Add(_ChargeTypeID_UltraGridColumn)
    _ChargeTypeID_UltraGridColumn.Header.VisiblePosition = 1
    aHydroSummary_Band.Columns.Add(_HydroSummaryCharge_UltraGridColumn)
    _HydroSummaryCharge_UltraGridColumn.Header.VisiblePosition = 2
    aHydroSummary_Band.Columns.Add(_HydroSummaryQuantity_UltraGridColumn)
    _HydroSummaryQuantity_UltraGridColumn.Header.VisiblePosition = 3
    aHydroSummary_Band.Columns.Add(_HydroSummaryQuoteUnit_UltraGridColumn)
    _HydroSummaryQuoteUnit_UltraGridColumn.Header.VisiblePosition = 4

    aHydroSummary_Band.Columns.Add(_HydroSummaryVariance_UltraGridColumn)
    _HydroSummaryVariance_UltraGridColumn.Header.VisiblePosition = 5

    aHydroSummary_Band.Columns.Add(_HydroSummaryTotal_UltraGridColumn)
    _HydroSummaryTotal_UltraGridColumn.Header.VisiblePosition = 6
    aHydroSummary_Band.Columns.Add(_HydroSummaryVarianceTotal_UltraGridColumn)
    _HydroSummaryVarianceTotal_UltraGridColumn.Header.VisiblePosition = 7
    aHydroSummary_Band.Columns.Add(_HydroSummaryID_UltraGridColumn)
    _HydroSummaryID_UltraGridColumn.Header.VisiblePosition = 8
    '
    'userControlDataGridaHydroSummary
    '
    Me.userControlDataGridaHydroSummary.Visible = True
    Me.userControlDataGridaHydroSummary.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridaHydroSummary.Name = "userControlDataGridaHydroSummary"
    Me.userControlDataGridaHydroSummary.Tag = "aHydroSummary"
    Me.userControlDataGridaHydroSummary.Size = New System.Drawing.Size(512, 324)
    Me.userControlDataGridaHydroSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.userControlDataGridaHydroSummary.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridaHydroSummary.FillAtStartup = False
    Me.userControlDataGridaHydroSummary.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    AddHandler Me.userControlDataGridaHydroSummary.InitializeRow, AddressOf Me.aHydroSummaryUserDataGrid_InitializeRow
    Me.userControlDataGridaHydroSummary.DisplayLayout.BandsSerializer.Add(aHydroSummary_Band)

    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaHydroSummary})
    Me.Name = "aHydroSummaryUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler Me.Load, AddressOf Me.aHydroSummaryUserDataGrid_Load
    CType(Me.userControlDataGridaHydroSummary, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)


  End Sub



#End Region


End Class
End Namespace
