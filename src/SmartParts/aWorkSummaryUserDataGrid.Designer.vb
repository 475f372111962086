Namespace SmartParts
Partial Class aWorkSummaryUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    ' UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.
    ' Do not modify it using the code editor.
    Private userControlDataGridaWorkSummary As Global.NetAdvantage.Controls.aWorkSummaryDataGrid
    Private Sub InitializeComponent()
        Me.userControlDataGridaWorkSummary = New Global.NetAdvantage.Controls.aWorkSummaryDataGrid
        CType(Me.userControlDataGridaWorkSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'aWorkSummaryDataGrid
        '
        Dim UltraGridBand1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("aWorkSummary", -1)
        Dim UltraGridColumn6 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryID")
        Dim UltraGridColumn5 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim UltraGridColumn9 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeID")
        Dim UltraGridColumn8 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryCharge")
        Dim UltraGridColumn10 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryQuantity")
        Dim UltraGridColumn11 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryQuotedUnit")
        Dim UltraGridColumn12 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryVariance")
        Dim UltraGridColumn7 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryTotal")
        Dim UltraGridColumn13 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkSummaryVarianceTotal")
        Me.SuspendLayout()
        '
        'Column WorkSummaryID
        '
        Dim AppearanceWorkSummaryID3 As New Infragistics.Win.Appearance

        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn6.Header.Caption = StringResources.aWorkSummaryWorkSummaryIDDescription
        UltraGridColumn6.Width = 119

        AppearanceWorkSummaryID3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = AppearanceWorkSummaryID3
        UltraGridColumn6.Hidden = True
        '
        'Column JobID
        '
        Dim AppearanceJobID2 As New Infragistics.Win.Appearance

        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn5.Header.Caption = StringResources.aWorkSummaryJobIDDescription
        UltraGridColumn5.Width = 99

        AppearanceJobID2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = AppearanceJobID2
        '
        'Column ChargeTypeID
        '
        Dim AppearanceChargeTypeID2 As New Infragistics.Win.Appearance

        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn9.Header.Caption = StringResources.aWorkSummaryChargeTypeIDDescription
        UltraGridColumn9.Width = 112

        AppearanceChargeTypeID2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = ""
        UltraGridColumn9.CellAppearance = AppearanceChargeTypeID2
        '
        'Column WorkSummaryCharge
        '
        Dim AppearanceWorkSummaryCharge2 As New Infragistics.Win.Appearance

        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn8.Header.Caption = StringResources.aWorkSummaryWorkSummaryChargeDescription
        UltraGridColumn8.Width = 150

        AppearanceWorkSummaryCharge2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = "F2"
        UltraGridColumn8.CellAppearance = AppearanceWorkSummaryCharge2
        '
        'Column WorkSummaryQuantity
        '
        Dim AppearanceWorkSummaryQuantity2 As New Infragistics.Win.Appearance

        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn10.Header.Caption = StringResources.aWorkSummaryWorkSummaryQuantityDescription
        UltraGridColumn10.Width = 159

        AppearanceWorkSummaryQuantity2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn10.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn10.Format = ""
        UltraGridColumn10.CellAppearance = AppearanceWorkSummaryQuantity2
        '
        'Column WorkSummaryQuotedUnit
        '
        Dim AppearanceWorkSummaryQuotedUnit3 As New Infragistics.Win.Appearance

        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn11.Header.Caption = StringResources.aWorkSummaryWorkSummaryQuotedUnitDescription
        UltraGridColumn11.Width = 180


        AppearanceWorkSummaryQuotedUnit3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn11.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn11.Format = ""
        UltraGridColumn11.CellAppearance = AppearanceWorkSummaryQuotedUnit3
        '
        'Column WorkSummaryVariance
        '
        Dim AppearanceWorkSummaryVariance3 As New Infragistics.Win.Appearance

        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn12.Header.Caption = StringResources.aWorkSummaryWorkSummaryVarianceDescription
        UltraGridColumn12.Width = 159


        AppearanceWorkSummaryVariance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = AppearanceWorkSummaryVariance3
        '
        'Column WorkSummaryTotal
        '
        Dim AppearanceWorkSummaryTotal2 As New Infragistics.Win.Appearance

        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn7.Header.Caption = StringResources.aWorkSummaryWorkSummaryTotalDescription
        UltraGridColumn7.Width = 143

        AppearanceWorkSummaryTotal2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = "F2"
        UltraGridColumn7.CellAppearance = AppearanceWorkSummaryTotal2
        '
        'Column WorkSummaryVarianceTotal
        '
        Dim AppearanceWorkSummaryVarianceTotal2 As New Infragistics.Win.Appearance

        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn13.Header.Caption = StringResources.aWorkSummaryWorkSummaryVarianceTotalDescription
        UltraGridColumn13.Width = 204

        AppearanceWorkSummaryVarianceTotal2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = "F2"
        UltraGridColumn13.CellAppearance = AppearanceWorkSummaryVarianceTotal2
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridColumn9.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        UltraGridColumn10.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn11)
        UltraGridColumn11.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridColumn12.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn13)
        UltraGridColumn13.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 8
        Me.userControlDataGridaWorkSummary.Visible = True
        Me.userControlDataGridaWorkSummary.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaWorkSummary.Name = "userControlDataGridaWorkSummary"
        Me.userControlDataGridaWorkSummary.Tag = "aWorkSummary"
        Me.userControlDataGridaWorkSummary.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaWorkSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.userControlDataGridaWorkSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaWorkSummary.FillAtStartup = False
        Me.userControlDataGridaWorkSummary.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaWorkSummary.InitializeRow, AddressOf Me.aWorkSummaryUserDataGrid_InitializeRow
        Me.userControlDataGridaWorkSummary.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'aWorkSummaryUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaWorkSummary})
        Me.Name = "aWorkSummaryUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aWorkSummaryUserDataGrid_Load
        CType(Me.userControlDataGridaWorkSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
