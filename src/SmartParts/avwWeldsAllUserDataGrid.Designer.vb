Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SteelManufacturingSystem.Resources
Imports Infragistics.Win

Namespace SmartParts

    Partial Class avwWeldsAllUserDataGrid
        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        Private userControlDataGridavwWeldsAll As NetAdvantage.Controls.avwWeldsAllDataGrid

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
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
            Me.userControlDataGridavwWeldsAll = New NetAdvantage.Controls.avwWeldsAllDataGrid
            CType(Me.userControlDataGridavwWeldsAll, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand_avwWeldsAll As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWelds", -1)
            Dim UltraGridColumn_strWeldID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
            Dim UltraGridColumn_strWeldNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNumber")
            Dim UltraGridColumn_lngSpoolID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolID")
            Dim UltraGridColumn_dtmWeldDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldDate")
            Dim UltraGridColumn_strWeldNote As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNote")
            Dim UltraGridColumn_strWeldStatus As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldStatus")
            Dim UltraGridColumn_strWeldHasHistory As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldHasHistory")
            Dim UltraGridColumn_strWeldIsActive As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldIsActive")
            Dim UltraGridColumn_dtmWeldCompleteDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldCompleteDate")
            Dim UltraGridColumn_strWeldIsInspected As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldIsInspected")
            Dim UltraGridColumn_dtmWeldInspectedDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldInspectedDate")
            Dim UltraGridColumn_strWeldIsNDTRequired As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldIsNDTRequired")
            Dim UltraGridColumn_strWeldNDTID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTID")
            Dim UltraGridColumn_strWeldNDTReportLocation As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTReportLocation")
            Dim UltraGridColumn_strWeldNDTReportName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTReportName")
            Dim UltraGridColumn_strWeldNDTResultPass As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTResultPass")
            Dim UltraGridColumn_strWeldNDTResultDNC As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTResultDNC")
            Dim UltraGridColumn_strWeldDrawing As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldDrawing")
            Dim UltraGridColumn_strWeldProcessID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldProcessID")
            Dim UltraGridColumn_strWeldProcedureID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldProcedureID")
            Dim UltraGridColumn_strWeldPart1HeatNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1HeatNumber")
            Dim UltraGridColumn_strWeldPart1HeatCert As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1HeatCert")
            Dim UltraGridColumn_strWeldPart1BatchNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1BatchNumber")
            Dim UltraGridColumn_strWeldPart2HeatNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2HeatNumber")
            Dim UltraGridColumn_strWeldPart2HeatCert As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2HeatCert")
            Dim UltraGridColumn_strWeldPart2BatchNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2BatchNumber")
            Dim UltraGridColumn_lngWeldPart1ID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1ID")
            Dim UltraGridColumn_lngWeldPart1Index As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1Index")
            Dim UltraGridColumn_lngWeldPart2ID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2ID")
            Dim UltraGridColumn_lngWeldPart2Index As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2Index")
            Dim UltraGridColumn_lngWeldOrder As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldOrder")
            Dim UltraGridColumn_strWeldPart1Description As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1Description")
            Dim UltraGridColumn_strWeldPart2Description As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2Description")
            Dim UltraGridColumn_strWeldTypeID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldTypeID")
            Me.SuspendLayout()
            '
            'UltraGridColumn_strWeldID
            '
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldID.Header.Caption = StringResources.avwWeldsAllWeldIDDescription
            UltraGridColumn_strWeldID.Width = 99
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_strWeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn_strWeldID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_strWeldID.Format = ""
            UltraGridColumn_strWeldID.CellAppearance = Appearance1
            '
            'UltraGridColumn_strWeldNumber
            '
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldNumber.Header.Caption = StringResources.avwWeldsAllWeldNumberDescription
            UltraGridColumn_strWeldNumber.Width = 296
            UltraGridColumn_strWeldNumber.Format = ""
            UltraGridColumn_strWeldNumber.CellAppearance = Appearance2
            '
            'UltraGridColumn_lngSpoolID
            '
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_lngSpoolID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_lngSpoolID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_lngSpoolID.Header.Caption = StringResources.avwWeldsAllSpoolIDDescription
            UltraGridColumn_lngSpoolID.Width = 99
            Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_lngSpoolID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn_lngSpoolID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_lngSpoolID.Format = ""
            UltraGridColumn_lngSpoolID.CellAppearance = Appearance3
            '
            'UltraGridColumn_dtmWeldDate
            '
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_dtmWeldDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_dtmWeldDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_dtmWeldDate.Header.Caption = StringResources.avwWeldsAllWeldDateDescription
            UltraGridColumn_dtmWeldDate.Width = 100
            UltraGridColumn_dtmWeldDate.MinValue = System.DateTime.MinValue
            UltraGridColumn_dtmWeldDate.MaxValue = System.DateTime.MaxValue
            UltraGridColumn_dtmWeldDate.Format = "d"
            UltraGridColumn_dtmWeldDate.CellAppearance = Appearance4
            '
            'UltraGridColumn_strWeldNote
            '
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldNote.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldNote.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldNote.Header.Caption = StringResources.avwWeldsAllWeldNoteDescription
            UltraGridColumn_strWeldNote.Width = 296
            UltraGridColumn_strWeldNote.Format = ""
            UltraGridColumn_strWeldNote.CellAppearance = Appearance5
            '
            'UltraGridColumn_strWeldStatus
            '
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldStatus.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldStatus.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldStatus.Header.Caption = StringResources.avwWeldsAllWeldStatusDescription
            UltraGridColumn_strWeldStatus.Width = 99
            Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_strWeldStatus.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn_strWeldStatus.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_strWeldStatus.Format = ""
            UltraGridColumn_strWeldStatus.CellAppearance = Appearance6
            '
            'UltraGridColumn_strWeldHasHistory
            '
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldHasHistory.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldHasHistory.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldHasHistory.Header.Caption = StringResources.avwWeldsAllWeldHasHistoryDescription
            UltraGridColumn_strWeldHasHistory.Width = 128
            UltraGridColumn_strWeldHasHistory.Format = ""
            UltraGridColumn_strWeldHasHistory.CellAppearance = Appearance7
            '
            'UltraGridColumn_strWeldIsActive
            '
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldIsActive.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldIsActive.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldIsActive.Header.Caption = StringResources.avwWeldsAllWeldIsActiveDescription
            UltraGridColumn_strWeldIsActive.Width = 114
            UltraGridColumn_strWeldIsActive.Format = ""
            UltraGridColumn_strWeldIsActive.CellAppearance = Appearance8
            '
            'UltraGridColumn_dtmWeldCompleteDate
            '
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_dtmWeldCompleteDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_dtmWeldCompleteDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_dtmWeldCompleteDate.Header.Caption = StringResources.avwWeldsAllWeldCompleteDateDescription
            UltraGridColumn_dtmWeldCompleteDate.Width = 142
            UltraGridColumn_dtmWeldCompleteDate.MinValue = System.DateTime.MinValue
            UltraGridColumn_dtmWeldCompleteDate.MaxValue = System.DateTime.MaxValue
            UltraGridColumn_dtmWeldCompleteDate.Format = "d"
            UltraGridColumn_dtmWeldCompleteDate.CellAppearance = Appearance9
            '
            'UltraGridColumn_strWeldIsInspected
            '
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldIsInspected.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldIsInspected.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldIsInspected.Header.Caption = StringResources.avwWeldsAllWeldIsInspectedDescription
            UltraGridColumn_strWeldIsInspected.Width = 135
            UltraGridColumn_strWeldIsInspected.Format = ""
            UltraGridColumn_strWeldIsInspected.CellAppearance = Appearance10
            '
            'UltraGridColumn_dtmWeldInspectedDate
            '
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_dtmWeldInspectedDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_dtmWeldInspectedDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_dtmWeldInspectedDate.Header.Caption = StringResources.avwWeldsAllWeldInspectedDateDescription
            UltraGridColumn_dtmWeldInspectedDate.Width = 149
            UltraGridColumn_dtmWeldInspectedDate.MinValue = System.DateTime.MinValue
            UltraGridColumn_dtmWeldInspectedDate.MaxValue = System.DateTime.MaxValue
            UltraGridColumn_dtmWeldInspectedDate.Format = "d"
            UltraGridColumn_dtmWeldInspectedDate.CellAppearance = Appearance11
            '
            'UltraGridColumn_strWeldIsNDTRequired
            '
            Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldIsNDTRequired.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldIsNDTRequired.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldIsNDTRequired.Header.Caption = StringResources.avwWeldsAllWeldIsNDTRequiredDescription
            UltraGridColumn_strWeldIsNDTRequired.Width = 156
            UltraGridColumn_strWeldIsNDTRequired.Format = ""
            UltraGridColumn_strWeldIsNDTRequired.CellAppearance = Appearance12
            '
            'UltraGridColumn_strWeldNDTID
            '
            Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldNDTID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldNDTID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldNDTID.Header.Caption = StringResources.avwWeldsAllWeldNDTIDDescription
            UltraGridColumn_strWeldNDTID.Width = 99
            Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_strWeldNDTID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn_strWeldNDTID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_strWeldNDTID.Format = ""
            UltraGridColumn_strWeldNDTID.CellAppearance = Appearance13
            '
            'UltraGridColumn_strWeldNDTReportLocation
            '
            Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldNDTReportLocation.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldNDTReportLocation.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldNDTReportLocation.Header.Caption = StringResources.avwWeldsAllWeldNDTReportLocationDescription
            UltraGridColumn_strWeldNDTReportLocation.Width = 296
            UltraGridColumn_strWeldNDTReportLocation.Format = ""
            UltraGridColumn_strWeldNDTReportLocation.CellAppearance = Appearance14
            '
            'UltraGridColumn_strWeldNDTReportName
            '
            Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldNDTReportName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldNDTReportName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldNDTReportName.Header.Caption = StringResources.avwWeldsAllWeldNDTReportNameDescription
            UltraGridColumn_strWeldNDTReportName.Width = 296
            UltraGridColumn_strWeldNDTReportName.Format = ""
            UltraGridColumn_strWeldNDTReportName.CellAppearance = Appearance15
            '
            'UltraGridColumn_strWeldNDTResultPass
            '
            Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldNDTResultPass.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldNDTResultPass.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldNDTResultPass.Header.Caption = StringResources.avwWeldsAllWeldNDTResultPassDescription
            UltraGridColumn_strWeldNDTResultPass.Width = 156
            UltraGridColumn_strWeldNDTResultPass.Format = ""
            UltraGridColumn_strWeldNDTResultPass.CellAppearance = Appearance16
            '
            'UltraGridColumn_strWeldNDTResultDNC
            '
            Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldNDTResultDNC.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldNDTResultDNC.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldNDTResultDNC.Header.Caption = StringResources.avwWeldsAllWeldNDTResultDNCDescription
            UltraGridColumn_strWeldNDTResultDNC.Width = 149
            UltraGridColumn_strWeldNDTResultDNC.Format = ""
            UltraGridColumn_strWeldNDTResultDNC.CellAppearance = Appearance17
            '
            'UltraGridColumn_strWeldDrawing
            '
            Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldDrawing.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldDrawing.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldDrawing.Header.Caption = StringResources.avwWeldsAllWeldDrawingDescription
            UltraGridColumn_strWeldDrawing.Width = 296
            UltraGridColumn_strWeldDrawing.Format = ""
            UltraGridColumn_strWeldDrawing.CellAppearance = Appearance18
            '
            'UltraGridColumn_strWeldProcessID
            '
            Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldProcessID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldProcessID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldProcessID.Header.Caption = StringResources.avwWeldsAllWeldProcessIDDescription
            UltraGridColumn_strWeldProcessID.Width = 119
            Appearance19.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_strWeldProcessID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn_strWeldProcessID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_strWeldProcessID.Format = ""
            UltraGridColumn_strWeldProcessID.CellAppearance = Appearance19
            '
            'UltraGridColumn_strWeldProcedureID
            '
            Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldProcedureID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldProcedureID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldProcedureID.Header.Caption = StringResources.avwWeldsAllWeldProcedureIDDescription
            UltraGridColumn_strWeldProcedureID.Width = 132
            Appearance20.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_strWeldProcedureID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn_strWeldProcedureID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_strWeldProcedureID.Format = ""
            UltraGridColumn_strWeldProcedureID.CellAppearance = Appearance20
            '
            'UltraGridColumn_strWeldPart1HeatNumber
            '
            Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldPart1HeatNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldPart1HeatNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldPart1HeatNumber.Header.Caption = StringResources.avwWeldsAllWeldPart1HeatNumberDescription
            UltraGridColumn_strWeldPart1HeatNumber.Width = 296
            UltraGridColumn_strWeldPart1HeatNumber.Format = ""
            UltraGridColumn_strWeldPart1HeatNumber.CellAppearance = Appearance21
            '
            'UltraGridColumn_strWeldPart1HeatCert
            '
            Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldPart1HeatCert.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldPart1HeatCert.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldPart1HeatCert.Header.Caption = StringResources.avwWeldsAllWeldPart1HeatCertDescription
            UltraGridColumn_strWeldPart1HeatCert.Width = 296
            UltraGridColumn_strWeldPart1HeatCert.Format = ""
            UltraGridColumn_strWeldPart1HeatCert.CellAppearance = Appearance22
            '
            'UltraGridColumn_strWeldPart1BatchNumber
            '
            Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldPart1BatchNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldPart1BatchNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldPart1BatchNumber.Header.Caption = StringResources.avwWeldsAllWeldPart1BatchNumberDescription
            UltraGridColumn_strWeldPart1BatchNumber.Width = 296
            UltraGridColumn_strWeldPart1BatchNumber.Format = ""
            UltraGridColumn_strWeldPart1BatchNumber.CellAppearance = Appearance23
            '
            'UltraGridColumn_strWeldPart2HeatNumber
            '
            Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldPart2HeatNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldPart2HeatNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldPart2HeatNumber.Header.Caption = StringResources.avwWeldsAllWeldPart2HeatNumberDescription
            UltraGridColumn_strWeldPart2HeatNumber.Width = 296
            UltraGridColumn_strWeldPart2HeatNumber.Format = ""
            UltraGridColumn_strWeldPart2HeatNumber.CellAppearance = Appearance24
            '
            'UltraGridColumn_strWeldPart2HeatCert
            '
            Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldPart2HeatCert.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldPart2HeatCert.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldPart2HeatCert.Header.Caption = StringResources.avwWeldsAllWeldPart2HeatCertDescription
            UltraGridColumn_strWeldPart2HeatCert.Width = 296
            UltraGridColumn_strWeldPart2HeatCert.Format = ""
            UltraGridColumn_strWeldPart2HeatCert.CellAppearance = Appearance25
            '
            'UltraGridColumn_strWeldPart2BatchNumber
            '
            Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldPart2BatchNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldPart2BatchNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldPart2BatchNumber.Header.Caption = StringResources.avwWeldsAllWeldPart2BatchNumberDescription
            UltraGridColumn_strWeldPart2BatchNumber.Width = 296
            UltraGridColumn_strWeldPart2BatchNumber.Format = ""
            UltraGridColumn_strWeldPart2BatchNumber.CellAppearance = Appearance26
            '
            'UltraGridColumn_lngWeldPart1ID
            '
            Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_lngWeldPart1ID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_lngWeldPart1ID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_lngWeldPart1ID.Header.Caption = StringResources.avwWeldsAllWeldPart1IDDescription
            UltraGridColumn_lngWeldPart1ID.Width = 105
            Appearance27.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_lngWeldPart1ID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn_lngWeldPart1ID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_lngWeldPart1ID.Format = ""
            UltraGridColumn_lngWeldPart1ID.CellAppearance = Appearance27
            '
            'UltraGridColumn_lngWeldPart1Index
            '
            Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_lngWeldPart1Index.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_lngWeldPart1Index.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_lngWeldPart1Index.Header.Caption = StringResources.avwWeldsAllWeldPart1IndexDescription
            UltraGridColumn_lngWeldPart1Index.Width = 126
            Appearance28.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_lngWeldPart1Index.MaskInput = "{LOC}-nnnnn"
            UltraGridColumn_lngWeldPart1Index.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_lngWeldPart1Index.Format = ""
            UltraGridColumn_lngWeldPart1Index.CellAppearance = Appearance28
            '
            'UltraGridColumn_lngWeldPart2ID
            '
            Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_lngWeldPart2ID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_lngWeldPart2ID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_lngWeldPart2ID.Header.Caption = StringResources.avwWeldsAllWeldPart2IDDescription
            UltraGridColumn_lngWeldPart2ID.Width = 105
            Appearance29.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_lngWeldPart2ID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn_lngWeldPart2ID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_lngWeldPart2ID.Format = ""
            UltraGridColumn_lngWeldPart2ID.CellAppearance = Appearance29
            '
            'UltraGridColumn_lngWeldPart2Index
            '
            Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_lngWeldPart2Index.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_lngWeldPart2Index.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_lngWeldPart2Index.Header.Caption = StringResources.avwWeldsAllWeldPart2IndexDescription
            UltraGridColumn_lngWeldPart2Index.Width = 126
            Appearance30.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_lngWeldPart2Index.MaskInput = "{LOC}-nnnnn"
            UltraGridColumn_lngWeldPart2Index.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_lngWeldPart2Index.Format = ""
            UltraGridColumn_lngWeldPart2Index.CellAppearance = Appearance30
            '
            'UltraGridColumn_lngWeldOrder
            '
            Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_lngWeldOrder.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_lngWeldOrder.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_lngWeldOrder.Header.Caption = StringResources.avwWeldsAllWeldOrderDescription
            UltraGridColumn_lngWeldOrder.Width = 85
            Appearance31.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_lngWeldOrder.MaskInput = "{LOC}-nnnnn"
            UltraGridColumn_lngWeldOrder.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_lngWeldOrder.Format = ""
            UltraGridColumn_lngWeldOrder.CellAppearance = Appearance31
            '
            'UltraGridColumn_strWeldPart1Description
            '
            Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldPart1Description.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldPart1Description.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldPart1Description.Header.Caption = StringResources.avwWeldsAllWeldPart1DescriptionDescription
            UltraGridColumn_strWeldPart1Description.Width = 296
            UltraGridColumn_strWeldPart1Description.Format = ""
            UltraGridColumn_strWeldPart1Description.CellAppearance = Appearance32
            '
            'UltraGridColumn_strWeldPart2Description
            '
            Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldPart2Description.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldPart2Description.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldPart2Description.Header.Caption = StringResources.avwWeldsAllWeldPart2DescriptionDescription
            UltraGridColumn_strWeldPart2Description.Width = 296
            UltraGridColumn_strWeldPart2Description.Format = ""
            UltraGridColumn_strWeldPart2Description.CellAppearance = Appearance33
            '
            'UltraGridColumn_strWeldTypeID
            '
            Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn_strWeldTypeID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn_strWeldTypeID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn_strWeldTypeID.Header.Caption = StringResources.avwWeldsAllWeldTypeIDDescription
            UltraGridColumn_strWeldTypeID.Width = 99
            Appearance34.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn_strWeldTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn_strWeldTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn_strWeldTypeID.Format = ""
            UltraGridColumn_strWeldTypeID.CellAppearance = Appearance34
            '
            'UltraGridBand_avwWeldsAll
            '
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldID)
            UltraGridColumn_strWeldID.Header.VisiblePosition = 0
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldNumber)
            UltraGridColumn_strWeldNumber.Header.VisiblePosition = 1
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_lngSpoolID)
            UltraGridColumn_lngSpoolID.Header.VisiblePosition = 2
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_dtmWeldDate)
            UltraGridColumn_dtmWeldDate.Header.VisiblePosition = 3
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldNote)
            UltraGridColumn_strWeldNote.Header.VisiblePosition = 4
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldStatus)
            UltraGridColumn_strWeldStatus.Header.VisiblePosition = 5
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldHasHistory)
            UltraGridColumn_strWeldHasHistory.Header.VisiblePosition = 6
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldIsActive)
            UltraGridColumn_strWeldIsActive.Header.VisiblePosition = 7
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_dtmWeldCompleteDate)
            UltraGridColumn_dtmWeldCompleteDate.Header.VisiblePosition = 8
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldIsInspected)
            UltraGridColumn_strWeldIsInspected.Header.VisiblePosition = 9
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_dtmWeldInspectedDate)
            UltraGridColumn_dtmWeldInspectedDate.Header.VisiblePosition = 10
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldIsNDTRequired)
            UltraGridColumn_strWeldIsNDTRequired.Header.VisiblePosition = 11
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldNDTID)
            UltraGridColumn_strWeldNDTID.Header.VisiblePosition = 12
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldNDTReportLocation)
            UltraGridColumn_strWeldNDTReportLocation.Header.VisiblePosition = 13
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldNDTReportName)
            UltraGridColumn_strWeldNDTReportName.Header.VisiblePosition = 14
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldNDTResultPass)
            UltraGridColumn_strWeldNDTResultPass.Header.VisiblePosition = 15
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldNDTResultDNC)
            UltraGridColumn_strWeldNDTResultDNC.Header.VisiblePosition = 16
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldDrawing)
            UltraGridColumn_strWeldDrawing.Header.VisiblePosition = 17
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldProcessID)
            UltraGridColumn_strWeldProcessID.Header.VisiblePosition = 18
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldProcedureID)
            UltraGridColumn_strWeldProcedureID.Header.VisiblePosition = 19
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldPart1HeatNumber)
            UltraGridColumn_strWeldPart1HeatNumber.Header.VisiblePosition = 20
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldPart1HeatCert)
            UltraGridColumn_strWeldPart1HeatCert.Header.VisiblePosition = 21
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldPart1BatchNumber)
            UltraGridColumn_strWeldPart1BatchNumber.Header.VisiblePosition = 22
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldPart2HeatNumber)
            UltraGridColumn_strWeldPart2HeatNumber.Header.VisiblePosition = 23
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldPart2HeatCert)
            UltraGridColumn_strWeldPart2HeatCert.Header.VisiblePosition = 24
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldPart2BatchNumber)
            UltraGridColumn_strWeldPart2BatchNumber.Header.VisiblePosition = 25
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_lngWeldPart1ID)
            UltraGridColumn_lngWeldPart1ID.Header.VisiblePosition = 26
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_lngWeldPart1Index)
            UltraGridColumn_lngWeldPart1Index.Header.VisiblePosition = 27
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_lngWeldPart2ID)
            UltraGridColumn_lngWeldPart2ID.Header.VisiblePosition = 28
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_lngWeldPart2Index)
            UltraGridColumn_lngWeldPart2Index.Header.VisiblePosition = 29
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_lngWeldOrder)
            UltraGridColumn_lngWeldOrder.Header.VisiblePosition = 30
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldPart1Description)
            UltraGridColumn_strWeldPart1Description.Header.VisiblePosition = 31
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldPart2Description)
            UltraGridColumn_strWeldPart2Description.Header.VisiblePosition = 32
            UltraGridBand_avwWeldsAll.Columns.Add(UltraGridColumn_strWeldTypeID)
            UltraGridColumn_strWeldTypeID.Header.VisiblePosition = 33
            '
            'userControlDataGridavwWeldsAll
            '
            Me.userControlDataGridavwWeldsAll.Visible = True
            Me.userControlDataGridavwWeldsAll.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwWeldsAll.Name = "userControlDataGridavwWeldsAll"
            Me.userControlDataGridavwWeldsAll.Tag = "aWelds"
            Me.userControlDataGridavwWeldsAll.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwWeldsAll.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwWeldsAll.Dock = DockStyle.Fill
            Me.userControlDataGridavwWeldsAll.FillAtStartup = False
            Me.userControlDataGridavwWeldsAll.DisplayLayout.Appearance.TextHAlign = HAlign.Left
            AddHandler Me.userControlDataGridavwWeldsAll.InitializeRow, AddressOf Me.avwWeldsAllUserDataGrid_InitializeRow
            Me.userControlDataGridavwWeldsAll.DisplayLayout.BandsSerializer.Add(UltraGridBand_avwWeldsAll)
            '
            'avwWeldsAllUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwWeldsAll})
            Me.Name = "avwWeldsAllUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler MyBase.Load, AddressOf Me.avwWeldsAllUserDataGrid_Load
            CType(Me.userControlDataGridavwWeldsAll, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
