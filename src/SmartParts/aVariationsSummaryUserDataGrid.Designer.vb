Namespace SmartParts
Partial Class aVariationsSummaryUserDataGrid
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

	Private userControlDataGridaVariationsSummary As NetAdvantage.Controls.aVariationsSummaryDataGrid

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.userControlDataGridaVariationsSummary = New NetAdvantage.Controls.aVariationsSummaryDataGrid
        CType(Me.userControlDataGridaVariationsSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariationsSummary", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeID")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryCharge")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryQuantity")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryQuoted")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryVariance")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryTotal")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryVarianceTotal")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationSummaryNumber")
        Me.SuspendLayout()
        '
        'UltraGridColumn1
        '
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aVariationsSummaryVariationSummaryIDDescription
        UltraGridColumn1.Width = 153
        Appearance45.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance45
        UltraGridColumn1.Hidden = True
        '
        'UltraGridColumn2
        '
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.aVariationsSummaryJobIDDescription
        UltraGridColumn2.Width = 99
        Appearance43.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance43
        '
        'UltraGridColumn3
        '
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.aVariationsSummaryChargeTypeIDDescription
        UltraGridColumn3.Width = 112
        Appearance53.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn3.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance53
        '
        'UltraGridColumn4
        '
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.aVariationsSummaryVariationSummaryChargeDescription
        UltraGridColumn4.Width = 183
        Appearance51.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn4.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn4.Format = "F2"
        UltraGridColumn4.CellAppearance = Appearance51
        '
        'UltraGridColumn5
        '
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.aVariationsSummaryVariationSummaryQuantityDescription
        UltraGridColumn5.Width = 193
        Appearance33.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance33
        '
        'UltraGridColumn6
        '
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.aVariationsSummaryVariationSummaryQuotedDescription
        UltraGridColumn6.Width = 180
        Appearance37.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance37
        '
        'UltraGridColumn7
        '
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.aVariationsSummaryVariationSummaryVarianceDescription
        UltraGridColumn7.Width = 193
        Appearance41.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = Appearance41
        '
        'UltraGridColumn8
        '
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = StringResources.aVariationsSummaryVariationSummaryTotalDescription
        UltraGridColumn8.Width = 177
        Appearance47.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = "F2"
        UltraGridColumn8.CellAppearance = Appearance47
        '
        'UltraGridColumn9
        '
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = StringResources.aVariationsSummaryVariationSummaryVarianceTotalDescription
        UltraGridColumn9.Width = 237
        Appearance52.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = "F2"
        UltraGridColumn9.CellAppearance = Appearance52
        '
        'UltraGridColumn10
        '
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = StringResources.aVariationsSummaryVariationSummaryNumberDescription
        UltraGridColumn10.Width = 180
        Appearance48.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn10.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn10.Format = ""
        UltraGridColumn10.CellAppearance = Appearance48
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridColumn9.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        UltraGridColumn10.Header.VisiblePosition = 8
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 9
        '
        'userControlDataGridaVariationsSummary
        '
        Me.userControlDataGridaVariationsSummary.Visible = True
        Me.userControlDataGridaVariationsSummary.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaVariationsSummary.Name = "userControlDataGridaVariationsSummary"
        Me.userControlDataGridaVariationsSummary.Tag = "aVariationsSummary"
        Me.userControlDataGridaVariationsSummary.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaVariationsSummary.UseOptimizedBinding = True
        Me.userControlDataGridaVariationsSummary.BindingStrategy = Global.DeKlarit.Win.Helper.VariableClass.BidingStrategyForOptimizedBinding
        Me.userControlDataGridaVariationsSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaVariationsSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaVariationsSummary.FillAtStartup = False
        Me.userControlDataGridaVariationsSummary.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaVariationsSummary.InitializeRow, AddressOf Me.aVariationsSummaryUserDataGrid_InitializeRow
        Me.userControlDataGridaVariationsSummary.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'aVariationsSummaryUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaVariationsSummary})
        Me.Name = "aVariationsSummaryUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aVariationsSummaryUserDataGrid_Load
        CType(Me.userControlDataGridaVariationsSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
