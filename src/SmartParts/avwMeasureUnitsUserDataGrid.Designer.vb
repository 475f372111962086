Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.Controls
Imports NetAdvantage.Services
Imports DeKlarit.Win.Helper
Imports SteelManufacturingSystemBusinessFramework
Imports DeKlarit.Resources
Namespace SmartParts
Partial Public Class avwMeasureUnitsUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private userControlDataGridavwMeasureUnits As Global.NetAdvantage.Controls.avwMeasureUnitsDataGrid

    Private Sub InitializeComponent()
		Me.userControlDataGridavwMeasureUnits = New Global.NetAdvantage.Controls.avwMeasureUnitsDataGrid
		CType(Me.userControlDataGridavwMeasureUnits, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim aMeasureUnitsDisplayLayoutBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aMeasureUnits", -1)
		Dim avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MeasureUnitID")
		Dim avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MeasureUnitDescription")
		Me.SuspendLayout()
		'
		'avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn
		'
		Dim avwMeasureUnitsIntegerAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
		avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn.Header.Caption = StringResources.avwMeasureUnitsMeasureUnitIDDescription
		avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn.Width = 119
		avwMeasureUnitsIntegerAppearance.TextHAlign = Infragistics.Win.HAlign.Right
		avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
		avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn.Format = ""

		avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn.CellAppearance = avwMeasureUnitsIntegerAppearance
		'
		'avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn
		'
		Dim avwMeasureUnitsStringAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
		avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn.Header.Caption = StringResources.avwMeasureUnitsMeasureUnitDescriptionDescription
        avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn.Width = 296
        avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn.Format = ""

		avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn.CellAppearance = avwMeasureUnitsStringAppearance
		aMeasureUnitsDisplayLayoutBand.Columns.Add(avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn)
		avwMeasureUnitsMeasureUnitIDColDisplayLayoutBandColumn.Header.VisiblePosition = 0
		aMeasureUnitsDisplayLayoutBand.Columns.Add(avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn)
		avwMeasureUnitsMeasureUnitDescriptionColDisplayLayoutBandColumn.Header.VisiblePosition = 1
		'
		'userControlDataGridavwMeasureUnits
		'
		Me.userControlDataGridavwMeasureUnits.Visible = True
		Me.userControlDataGridavwMeasureUnits.Location = New System.Drawing.Point(0, 0)
		Me.userControlDataGridavwMeasureUnits.Name = "userControlDataGridavwMeasureUnits"
		Me.userControlDataGridavwMeasureUnits.Tag = "aMeasureUnits"
		Me.userControlDataGridavwMeasureUnits.Size = New System.Drawing.Size(512, 324)
		Me.userControlDataGridavwMeasureUnits.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
		Me.userControlDataGridavwMeasureUnits.Dock = System.Windows.Forms.DockStyle.Fill
		Me.userControlDataGridavwMeasureUnits.FillAtStartup = False
		Me.userControlDataGridavwMeasureUnits.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
		'
		'avwMeasureUnitsUserDataGrid
		'
		AddHandler Me.userControlDataGridavwMeasureUnits.InitializeRow, AddressOf avwMeasureUnitsUserDataGrid_InitializeRow
		Me.userControlDataGridavwMeasureUnits.DisplayLayout.BandsSerializer.Add(aMeasureUnitsDisplayLayoutBand)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwMeasureUnits})
		Me.Name = "avwMeasureUnitsUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Me.Load, AddressOf avwMeasureUnitsUserDataGrid_Load
		CType(Me.userControlDataGridavwMeasureUnits, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
End Namespace
