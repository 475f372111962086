Namespace SmartParts
Partial Class aWeldsUserDataGrid
   Inherits System.Windows.Forms.UserControl

   'Control reemplaza a Dispose para la creación de código temporal
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing Then
         If Not (components Is Nothing) Then
            components.Dispose()
         End If
      End If
      MyBase.Dispose(disposing)
   End Sub

   'Requerido por el Diseñador de Windows Forms
   Private components As System.ComponentModel.IContainer = Nothing

   'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
   'Se puede modificar usando el Diseñador de Windows Forms.  
   'No lo modifique con el editor de código.
   Private Sub InitializeComponent()
    Me.userControlDataGridaWelds = New NetAdvantage.Controls.aWeldsDataGrid
    CType(Me.userControlDataGridaWelds,System.ComponentModel.ISupportInitialize).BeginInit
    Dim aWeldsBnd_1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWelds", -1)
    Dim aWeldsWeldIDColumn_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
    Dim aWeldsWeldNumberColumn_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNumber")
    Dim aWeldsSpoolIDColumn_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolID")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldDate")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNote")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldStatus")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldHasHistory")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldIsActive")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldCompleteDate")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldIsInspected")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldInspectedDate")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldIsNDTRequired")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTID")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTReportLocation")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTReportName")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTResultPass")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNDTResultDNC")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldDrawing")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldProcessID")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldProcedureID")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1ID")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1Description")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1HeatNumber")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1HeatCert")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1Index")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart1BatchNumber")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2ID")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2Description")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2HeatNumber")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2HeatCert")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2Index")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldPart2BatchNumber")
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldOrder")
    Dim aWeldsWeldTypeIDColumn_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldTypeID")
    Me.SuspendLayout
    '
    'aWeldsWeldIDColumn_1
    '
    Dim WeldIDColumn_CellAppearence_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    aWeldsWeldIDColumn_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    aWeldsWeldIDColumn_1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    aWeldsWeldIDColumn_1.Header.Caption = StringResources.aWeldsWeldIDDescription
    aWeldsWeldIDColumn_1.Width = 99
    WeldIDColumn_CellAppearence_1.TextHAlign = Infragistics.Win.HAlign.Right
    aWeldsWeldIDColumn_1.MaskInput = "{LOC}-nnnnnnnnnnnn"
    aWeldsWeldIDColumn_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    aWeldsWeldIDColumn_1.Format = ""
    aWeldsWeldIDColumn_1.CellAppearance = WeldIDColumn_CellAppearence_1
    aWeldsWeldIDColumn_1.Hidden = true
    '
    'aWeldsWeldNumberColumn_1
    '
    Dim WeldNumberColumn_CellAppearance_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    aWeldsWeldNumberColumn_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    aWeldsWeldNumberColumn_1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    aWeldsWeldNumberColumn_1.Header.Caption = StringResources.aWeldsWeldNumberDescription
    aWeldsWeldNumberColumn_1.Width = 296
    aWeldsWeldNumberColumn_1.Format = ""
    aWeldsWeldNumberColumn_1.CellAppearance = WeldNumberColumn_CellAppearance_1
    '
    'aWeldsSpoolIDColumn_1
    '
    Dim SpoolIDColumn_CellAppearance_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    aWeldsSpoolIDColumn_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    aWeldsSpoolIDColumn_1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    aWeldsSpoolIDColumn_1.Header.Caption = StringResources.aWeldsSpoolIDDescription
    aWeldsSpoolIDColumn_1.Width = 99
    SpoolIDColumn_CellAppearance_1.TextHAlign = Infragistics.Win.HAlign.Right
    aWeldsSpoolIDColumn_1.MaskInput = "{LOC}-nnnnnnnnnnnn"
    aWeldsSpoolIDColumn_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    aWeldsSpoolIDColumn_1.Format = ""
    aWeldsSpoolIDColumn_1.CellAppearance = SpoolIDColumn_CellAppearance_1
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C.Header.Caption = StringResources.aWeldsWeldDateDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C.Width = 100
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C.MinValue = System.DateTime.MinValue
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C.MaxValue = System.DateTime.MaxValue
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C.Format = "d"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C.Header.Caption = StringResources.aWeldsWeldNoteDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C.Header.Caption = StringResources.aWeldsWeldStatusDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C.Width = 99
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C.MaskInput = "{LOC}-nnnnnnnnnnnn"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C.Header.Caption = StringResources.aWeldsWeldHasHistoryDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C.Width = 128
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C.Header.Caption = StringResources.aWeldsWeldIsActiveDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C.Width = 114
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C.Header.Caption = StringResources.aWeldsWeldCompleteDateDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C.Width = 142
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C.MinValue = System.DateTime.MinValue
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C.MaxValue = System.DateTime.MaxValue
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C.Format = "d"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C.Header.Caption = StringResources.aWeldsWeldIsInspectedDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C.Width = 135
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C.Header.Caption = StringResources.aWeldsWeldInspectedDateDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C.Width = 149
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C.MinValue = System.DateTime.MinValue
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C.MaxValue = System.DateTime.MaxValue
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C.Format = "d"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C.Header.Caption = StringResources.aWeldsWeldIsNDTRequiredDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C.Width = 156
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C.Header.Caption = StringResources.aWeldsWeldNDTIDDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C.Width = 99
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C.MaskInput = "{LOC}-nnnnnnnnnnnn"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C.Header.Caption = StringResources.aWeldsWeldNDTReportLocationDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C.Header.Caption = StringResources.aWeldsWeldNDTReportNameDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C.Header.Caption = StringResources.aWeldsWeldNDTResultPassDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C.Width = 156
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C.Header.Caption = StringResources.aWeldsWeldNDTResultDNCDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C.Width = 149
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C.Header.Caption = StringResources.aWeldsWeldDrawingDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C.Header.Caption = StringResources.aWeldsWeldProcessIDDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C.Width = 119
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C.MaskInput = "{LOC}-nnnnnnnnnnnn"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C.Header.Caption = StringResources.aWeldsWeldProcedureIDDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C.Width = 132
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C.MaskInput = "{LOC}-nnnnnnnnnnnn"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C.Header.Caption = StringResources.aWeldsWeldPart1IDDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C.Width = 105
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C.MaskInput = "{LOC}-nnnnnnnnnnnn"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C.Header.Caption = StringResources.aWeldsWeldPart1DescriptionDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C.Header.Caption = StringResources.aWeldsWeldPart1HeatNumberDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C.Header.Caption = StringResources.aWeldsWeldPart1HeatCertDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C.Header.Caption = StringResources.aWeldsWeldPart1IndexDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C.Width = 126
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C.MaskInput = "{LOC}-nnnnn"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C.Header.Caption = StringResources.aWeldsWeldPart1BatchNumberDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C.Header.Caption = StringResources.aWeldsWeldPart2IDDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C.Width = 105
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C.MaskInput = "{LOC}-nnnnnnnnnnnn"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C.Header.Caption = StringResources.aWeldsWeldPart2DescriptionDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C.Header.Caption = StringResources.aWeldsWeldPart2HeatNumberDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C.Header.Caption = StringResources.aWeldsWeldPart2HeatCertDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C.Header.Caption = StringResources.aWeldsWeldPart2IndexDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C.Width = 126
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C.MaskInput = "{LOC}-nnnnn"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C.Header.Caption = StringResources.aWeldsWeldPart2BatchNumberDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C.Width = 296
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C_CellAppearence
    '
    'Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C.Header.Caption = StringResources.aWeldsWeldOrderDescription
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C.Width = 85
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C.MaskInput = "{LOC}-nnnnn"
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C.Format = ""
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C_CellAppearence
    '
    'aWeldsWeldTypeIDColumn_1
    '
    Dim Win_UltraWinGrid_UltraGridBand_aWelds_WeldTypeID_C_CellAppearence As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    aWeldsWeldTypeIDColumn_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    aWeldsWeldTypeIDColumn_1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    aWeldsWeldTypeIDColumn_1.Header.Caption = StringResources.aWeldsWeldTypeIDDescription
    aWeldsWeldTypeIDColumn_1.Width = 99
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldTypeID_C_CellAppearence.TextHAlign = Infragistics.Win.HAlign.Right
    aWeldsWeldTypeIDColumn_1.MaskInput = "{LOC}-nnnnnnnnnnnn"
    aWeldsWeldTypeIDColumn_1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    aWeldsWeldTypeIDColumn_1.Format = ""
    aWeldsWeldTypeIDColumn_1.CellAppearance = Win_UltraWinGrid_UltraGridBand_aWelds_WeldTypeID_C_CellAppearence
    '
    'aWeldsBnd_1
    '
    aWeldsBnd_1.Columns.Add(aWeldsWeldNumberColumn_1)
    aWeldsWeldNumberColumn_1.Header.VisiblePosition = 0
    aWeldsBnd_1.Columns.Add(aWeldsSpoolIDColumn_1)
    aWeldsSpoolIDColumn_1.Header.VisiblePosition = 1
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDate_C.Header.VisiblePosition = 2
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNote_C.Header.VisiblePosition = 3
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldStatus_C.Header.VisiblePosition = 4
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldHasHistory_C.Header.VisiblePosition = 5
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsActive_C.Header.VisiblePosition = 6
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldCompleteDate_C.Header.VisiblePosition = 7
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsInspected_C.Header.VisiblePosition = 8
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldInspectedDate_C.Header.VisiblePosition = 9
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldIsNDTRequired_C.Header.VisiblePosition = 10
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTID_C.Header.VisiblePosition = 11
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportLocation_C.Header.VisiblePosition = 12
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTReportName_C.Header.VisiblePosition = 13
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultPass_C.Header.VisiblePosition = 14
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldNDTResultDNC_C.Header.VisiblePosition = 15
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldDrawing_C.Header.VisiblePosition = 16
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcessID_C.Header.VisiblePosition = 17
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldProcedureID_C.Header.VisiblePosition = 18
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1ID_C.Header.VisiblePosition = 19
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Description_C.Header.VisiblePosition = 20
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatNumber_C.Header.VisiblePosition = 21
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1HeatCert_C.Header.VisiblePosition = 22
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1Index_C.Header.VisiblePosition = 23
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart1BatchNumber_C.Header.VisiblePosition = 24
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2ID_C.Header.VisiblePosition = 25
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Description_C.Header.VisiblePosition = 26
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatNumber_C.Header.VisiblePosition = 27
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2HeatCert_C.Header.VisiblePosition = 28
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2Index_C.Header.VisiblePosition = 29
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldPart2BatchNumber_C.Header.VisiblePosition = 30
    aWeldsBnd_1.Columns.Add(Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C)
    Win_UltraWinGrid_UltraGridBand_aWelds_WeldOrder_C.Header.VisiblePosition = 31
    aWeldsBnd_1.Columns.Add(aWeldsWeldTypeIDColumn_1)
    aWeldsWeldTypeIDColumn_1.Header.VisiblePosition = 32
    aWeldsBnd_1.Columns.Add(aWeldsWeldIDColumn_1)
    aWeldsWeldIDColumn_1.Header.VisiblePosition = 33
    '
    'userControlDataGridaWelds
    '
    Me.userControlDataGridaWelds.Visible = true
    Me.userControlDataGridaWelds.Location = New System.Drawing.Point(0,0)
    Me.userControlDataGridaWelds.Name = "userControlDataGridaWelds"
    Me.userControlDataGridaWelds.Tag = "aWelds"
    Me.userControlDataGridaWelds.Size = New System.Drawing.Size(512,324)
    Me.userControlDataGridaWelds.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.userControlDataGridaWelds.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridaWelds.FillAtStartup = false
    Me.userControlDataGridaWelds.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    AddHandler Me.userControlDataGridaWelds.InitializeRow, AddressOf Me.aWeldsUserDataGrid_InitializeRow
    Me.userControlDataGridaWelds.DisplayLayout.BandsSerializer.Add(aWeldsBnd_1)
    '
    'aWeldsUserDataGrid
    '
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaWelds})
    Me.Name = "aWeldsUserDataGrid"
    Me.Size = New System.Drawing.Size(512,324)
    AddHandler Me.Load, AddressOf Me.aWeldsUserDataGrid_Load
    CType(Me.userControlDataGridaWelds,System.ComponentModel.ISupportInitialize).EndInit
    Me.ResumeLayout(false)

End Sub
    Private userControlDataGridaWelds As NetAdvantage.Controls.aWeldsDataGrid
End Class
End Namespace
