Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Shared

Namespace SmartParts
Partial Public Class avwTraceabilityUserDataGrid
	 Inherits System.Windows.Forms.UserControl
	 Private userControlDataGridavwTraceability As NetAdvantage.Controls.avwTraceabilityDataGrid
	'UserControl overrides Dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

    Private components As System.ComponentModel.IContainer = Nothing

	'NOTE: The following procedure is required by the Windows Form Designer
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
        Me.userControlDataGridavwTraceability = New NetAdvantage.Controls.avwTraceabilityDataGrid()
        CType(Me.userControlDataGridavwTraceability, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim avwTraceability_band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aTraceability", -1)
        Dim TraceabilityWeldNumber_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityWeldNumber")
        Dim TraceabilityWeldNumber_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityWelderID1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityWelderID1")
        Dim TraceabilityWelderID1_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityWeldDate_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityWeldDate")
        Dim TraceabilityWeldDate_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityProcedure_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityProcedure")
        Dim TraceabilityProcedure_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityBatch1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityBatch1")
        Dim TraceabilityBatch1_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityHeatCert_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityHeatCert")
        Dim TraceabilityHeatCert_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityPart_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityPart")
        Dim TraceabilityPart_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityHeatNo_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityHeatNo")
        Dim TraceabilityHeatNo_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityPartUniqID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityPartUniqID")
        Dim TraceabilityPartUniqID_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityIsVisual_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityIsVisual")
        Dim TraceabilityIsVisual_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityPass1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityPass1")
        Dim TraceabilityPass1_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityRT_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityRT")
        Dim TraceabilityRT_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityMP_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityMP")
        Dim TraceabilityMP_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityUT_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityUT")
        Dim TraceabilityUT_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityNDTReportNo_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityNDTReportNo")
        Dim TraceabilityNDTReportNo_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityNDTResult_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityNDTResult")
        Dim TraceabilityNDTResult_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityDrawing_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityDrawing")
        Dim TraceabilityDrawing_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilitySpoolNumber_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilitySpoolNumber")
        Dim TraceabilitySpoolNumber_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim JobID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim JobID_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim TraceabilityID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityID")
        Dim TraceabilityID_appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SuspendLayout()
        '
        'userControlDataGridavwTraceability
        '
        TraceabilityWeldNumber_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityWeldNumber_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityWeldNumber_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityWeldNumber_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityWeldNumber_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityWeldNumberDescription
        TraceabilityWeldNumber_Column.Width = 296
        TraceabilityWeldNumber_Column.Format = ""
        TraceabilityWeldNumber_Column.CellAppearance = TraceabilityWeldNumber_appearance5
        TraceabilityWelderID1_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityWelderID1_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityWelderID1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityWelderID1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityWelderID1_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityWelderID1Description
        TraceabilityWelderID1_Column.Width = 296
        TraceabilityWelderID1_Column.Format = ""
        TraceabilityWelderID1_Column.CellAppearance = TraceabilityWelderID1_appearance5
        TraceabilityWeldDate_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityWeldDate_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityWeldDate_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityWeldDate_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityWeldDate_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityWeldDateDescription
        TraceabilityWeldDate_Column.Width = 170
        TraceabilityWeldDate_Column.MaskInput = "dd/mm/yyyy h:mm tt"
        TraceabilityWeldDate_Column.MinValue = Date.MinValue
        TraceabilityWeldDate_Column.MaxValue = Date.MaxValue
        TraceabilityWeldDate_Column.Format = "g"
        TraceabilityWeldDate_Column.CellAppearance = TraceabilityWeldDate_appearance5
        TraceabilityProcedure_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityProcedure_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityProcedure_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityProcedure_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityProcedure_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityProcedureDescription
        TraceabilityProcedure_Column.Width = 296
        TraceabilityProcedure_Column.Format = ""
        TraceabilityProcedure_Column.CellAppearance = TraceabilityProcedure_appearance5
        TraceabilityBatch1_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityBatch1_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityBatch1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityBatch1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityBatch1_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityBatch1Description
        TraceabilityBatch1_Column.Width = 296
        TraceabilityBatch1_Column.Format = ""
        TraceabilityBatch1_Column.CellAppearance = TraceabilityBatch1_appearance5
        TraceabilityHeatCert_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityHeatCert_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityHeatCert_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityHeatCert_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityHeatCert_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityHeatCertDescription
        TraceabilityHeatCert_Column.Width = 296
        TraceabilityHeatCert_Column.Format = ""
        TraceabilityHeatCert_Column.CellAppearance = TraceabilityHeatCert_appearance5
        TraceabilityPart_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityPart_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityPart_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityPart_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityPart_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityPartDescription
        TraceabilityPart_Column.Width = 296
        TraceabilityPart_Column.Format = ""
        TraceabilityPart_Column.CellAppearance = TraceabilityPart_appearance5
        TraceabilityHeatNo_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityHeatNo_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityHeatNo_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityHeatNo_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityHeatNo_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityHeatNoDescription
        TraceabilityHeatNo_Column.Width = 296
        TraceabilityHeatNo_Column.Format = ""
        TraceabilityHeatNo_Column.CellAppearance = TraceabilityHeatNo_appearance5
        TraceabilityPartUniqID_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityPartUniqID_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityPartUniqID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityPartUniqID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityPartUniqID_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityPartUniqIDDescription
        TraceabilityPartUniqID_Column.Width = 296
        TraceabilityPartUniqID_Column.Format = ""
        TraceabilityPartUniqID_Column.CellAppearance = TraceabilityPartUniqID_appearance5
        TraceabilityIsVisual_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityIsVisual_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityIsVisual_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityIsVisual_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityIsVisual_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityIsVisualDescription
        TraceabilityIsVisual_Column.Width = 296
        TraceabilityIsVisual_Column.Format = ""
        TraceabilityIsVisual_Column.CellAppearance = TraceabilityIsVisual_appearance5
        TraceabilityPass1_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityPass1_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityPass1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityPass1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityPass1_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityPass1Description
        TraceabilityPass1_Column.Width = 296
        TraceabilityPass1_Column.Format = ""
        TraceabilityPass1_Column.CellAppearance = TraceabilityPass1_appearance5
        TraceabilityRT_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityRT_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityRT_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityRT_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityRT_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityRTDescription
        TraceabilityRT_Column.Width = 296
        TraceabilityRT_Column.Format = ""
        TraceabilityRT_Column.CellAppearance = TraceabilityRT_appearance5
        TraceabilityMP_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityMP_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityMP_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityMP_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityMP_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityMPDescription
        TraceabilityMP_Column.Width = 296
        TraceabilityMP_Column.Format = ""
        TraceabilityMP_Column.CellAppearance = TraceabilityMP_appearance5
        TraceabilityUT_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityUT_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityUT_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityUT_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityUT_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityUTDescription
        TraceabilityUT_Column.Width = 296
        TraceabilityUT_Column.Format = ""
        TraceabilityUT_Column.CellAppearance = TraceabilityUT_appearance5
        TraceabilityNDTReportNo_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityNDTReportNo_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityNDTReportNo_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityNDTReportNo_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityNDTReportNo_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityNDTReportNoDescription
        TraceabilityNDTReportNo_Column.Width = 296
        TraceabilityNDTReportNo_Column.Format = ""
        TraceabilityNDTReportNo_Column.CellAppearance = TraceabilityNDTReportNo_appearance5
        TraceabilityNDTResult_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityNDTResult_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityNDTResult_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityNDTResult_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityNDTResult_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityNDTResultDescription
        TraceabilityNDTResult_Column.Width = 296
        TraceabilityNDTResult_Column.Format = ""
        TraceabilityNDTResult_Column.CellAppearance = TraceabilityNDTResult_appearance5
        TraceabilityDrawing_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityDrawing_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityDrawing_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityDrawing_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityDrawing_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityDrawingDescription
        TraceabilityDrawing_Column.Width = 296
        TraceabilityDrawing_Column.Format = ""
        TraceabilityDrawing_Column.CellAppearance = TraceabilityDrawing_appearance5
        TraceabilitySpoolNumber_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilitySpoolNumber_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilitySpoolNumber_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilitySpoolNumber_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilitySpoolNumber_Column.Header.Caption = StringResources.avwTraceabilityTraceabilitySpoolNumberDescription
        TraceabilitySpoolNumber_Column.Width = 296
        TraceabilitySpoolNumber_Column.Format = ""
        TraceabilitySpoolNumber_Column.CellAppearance = TraceabilitySpoolNumber_appearance5
        JobID_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        JobID_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        JobID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        JobID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        JobID_Column.Header.Caption = StringResources.avwTraceabilityJobIDDescription
        JobID_Column.Width = 99
        JobID_appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        JobID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        JobID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        JobID_Column.Format = ""
        JobID_Column.CellAppearance = JobID_appearance5
        TraceabilityID_appearance5.ForeColor = System.Drawing.SystemColors.WindowText
        TraceabilityID_appearance5.TextVAlign = Infragistics.Win.VAlign.Top
        TraceabilityID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        TraceabilityID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        TraceabilityID_Column.Header.Caption = StringResources.avwTraceabilityTraceabilityIDDescription
        TraceabilityID_Column.Width = 119
        TraceabilityID_appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        TraceabilityID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        TraceabilityID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        TraceabilityID_Column.Format = ""
        TraceabilityID_Column.CellAppearance = TraceabilityID_appearance5
        avwTraceability_band_0.Columns.Add(TraceabilityWeldNumber_Column)
        TraceabilityWeldNumber_Column.Header.VisiblePosition = 0
        avwTraceability_band_0.Columns.Add(TraceabilityWelderID1_Column)
        TraceabilityWelderID1_Column.Header.VisiblePosition = 1
        avwTraceability_band_0.Columns.Add(TraceabilityWeldDate_Column)
        TraceabilityWeldDate_Column.Header.VisiblePosition = 2
        avwTraceability_band_0.Columns.Add(TraceabilityProcedure_Column)
        TraceabilityProcedure_Column.Header.VisiblePosition = 3
        avwTraceability_band_0.Columns.Add(TraceabilityBatch1_Column)
        TraceabilityBatch1_Column.Header.VisiblePosition = 4
        avwTraceability_band_0.Columns.Add(TraceabilityHeatCert_Column)
        TraceabilityHeatCert_Column.Header.VisiblePosition = 5
        avwTraceability_band_0.Columns.Add(TraceabilityPart_Column)
        TraceabilityPart_Column.Header.VisiblePosition = 6
        avwTraceability_band_0.Columns.Add(TraceabilityHeatNo_Column)
        TraceabilityHeatNo_Column.Header.VisiblePosition = 7
        avwTraceability_band_0.Columns.Add(TraceabilityPartUniqID_Column)
        TraceabilityPartUniqID_Column.Header.VisiblePosition = 8
        avwTraceability_band_0.Columns.Add(TraceabilityIsVisual_Column)
        TraceabilityIsVisual_Column.Header.VisiblePosition = 9
        avwTraceability_band_0.Columns.Add(TraceabilityPass1_Column)
        TraceabilityPass1_Column.Header.VisiblePosition = 10
        avwTraceability_band_0.Columns.Add(TraceabilityRT_Column)
        TraceabilityRT_Column.Header.VisiblePosition = 11
        avwTraceability_band_0.Columns.Add(TraceabilityMP_Column)
        TraceabilityMP_Column.Header.VisiblePosition = 12
        avwTraceability_band_0.Columns.Add(TraceabilityUT_Column)
        TraceabilityUT_Column.Header.VisiblePosition = 13
        avwTraceability_band_0.Columns.Add(TraceabilityNDTReportNo_Column)
        TraceabilityNDTReportNo_Column.Header.VisiblePosition = 14
        avwTraceability_band_0.Columns.Add(TraceabilityNDTResult_Column)
        TraceabilityNDTResult_Column.Header.VisiblePosition = 15
        avwTraceability_band_0.Columns.Add(TraceabilityDrawing_Column)
        TraceabilityDrawing_Column.Header.VisiblePosition = 16
        avwTraceability_band_0.Columns.Add(TraceabilitySpoolNumber_Column)
        TraceabilitySpoolNumber_Column.Header.VisiblePosition = 17
        avwTraceability_band_0.Columns.Add(JobID_Column)
        JobID_Column.Header.VisiblePosition = 18
        avwTraceability_band_0.Columns.Add(TraceabilityID_Column)
        TraceabilityID_Column.Header.VisiblePosition = 19
        Me.userControlDataGridavwTraceability.Visible = true
        Me.userControlDataGridavwTraceability.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwTraceability.Name = "userControlDataGridavwTraceability"
        Me.userControlDataGridavwTraceability.Tag = "aTraceability"
        Me.userControlDataGridavwTraceability.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwTraceability.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwTraceability.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwTraceability.FillAtStartup = false
        Me.userControlDataGridavwTraceability.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwTraceability.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.avwTraceabilityUserDataGrid_InitializeRow)
        Me.userControlDataGridavwTraceability.DisplayLayout.BandsSerializer.Add(avwTraceability_band_0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwTraceability})
        Me.Name = "avwTraceabilityUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwTraceabilityUserDataGrid_Load)
        CType(Me.userControlDataGridavwTraceability, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)

End Sub

End Class

End Namespace
