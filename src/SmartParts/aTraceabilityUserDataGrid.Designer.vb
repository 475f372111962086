Namespace SmartParts
Partial Class aTraceabilityUserDataGrid
     Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

     Protected Overrides Sub Dispose(ByVal disposing As Boolean)
         If disposing Then
             If Not (components Is Nothing) Then
                 components.Dispose()
             End If
         End If

        MyBase.Dispose(Disposing)

   End Sub

   ' Method required for Designer support - do not modify 
   ' the contents of this method with the code editor.
   Private Sub InitializeComponent()
      Me.userControlDataGridaTraceability = New NetAdvantage.Controls.aTraceabilityDataGrid()
      CType(Me.userControlDataGridaTraceability, System.ComponentModel.ISupportInitialize).BeginInit()
      Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aTraceability", -1)
      Dim TraceabilityID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityID")
      Dim JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
      Dim TraceabilityWeldNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityWeldNumber")
      Dim TraceabilityWeldDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityWeldDate")
      Dim TraceabilityHeatCert As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityHeatCert")
      Dim TraceabilityPart As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityPart")
      Dim TraceabilityHeatNo As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityHeatNo")
      Dim TraceabilityPartUniqID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityPartUniqID")
      Dim TraceabilityHeatIndex As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityHeatIndex")
      Dim TraceabilityIsVisual As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityIsVisual")
      Dim TraceabilityRT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityRT")
      Dim TraceabilityMP As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityMP")
      Dim TraceabilityUT As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityUT")
      Dim TraceabilityNDTReportNo As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityNDTReportNo")
      Dim TraceabilityNDTResult As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityNDTResult")
      Dim TraceabilityDrawing As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityDrawing")
      Dim TraceabilitySpoolNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilitySpoolNumber")
      Dim TraceabilityWelderID1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityWelderID1")
      Dim TraceabilityWelderID2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityWelderID2")
      Dim TraceabilityWelderID3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityWelderID3")
      Dim TraceabilityWelderID4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityWelderID4")
      Dim TraceabilityPass1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityPass1")
      Dim TraceabilityPass2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityPass2")
      Dim TraceabilityPass3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityPass3")
      Dim TraceabilityPass4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityPass4")
      Dim TraceabilityProcess1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityProcess1")
      Dim TraceabilityProcess2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityProcess2")
      Dim TraceabilityProcess3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityProcess3")
      Dim TraceabilityProcess4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityProcess4")
      Dim TraceabilityBatch1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityBatch1")
      Dim TraceabilityBatch2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityBatch2")
      Dim TraceabilityBatch3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityBatch3")
      Dim TraceabilityBatch4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityBatch4")
      Dim TraceabilityProcedure As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TraceabilityProcedure")
      Me.SuspendLayout()
      '
      'TraceabilityID
      '
      Dim Appearance659 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityID.Header.Caption = StringResources.aTraceabilityTraceabilityIDDescription
      TraceabilityID.Width = 119
      Appearance659.TextHAlign = Infragistics.Win.HAlign.Right
      TraceabilityID.MaskInput = "{LOC}-nnnnnnnnnnnn"
      TraceabilityID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      TraceabilityID.Format = ""
      TraceabilityID.CellAppearance = Appearance659
      TraceabilityID.Hidden = True
      '
      'JobID
      '
      Dim Appearance660 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      JobID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      JobID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      JobID.Header.Caption = StringResources.aTraceabilityJobIDDescription
      JobID.Width = 99
      Appearance660.TextHAlign = Infragistics.Win.HAlign.Right
      JobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
      JobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      JobID.Format = ""
      JobID.CellAppearance = Appearance660
      '
      'TraceabilityWeldNumber
      '
      Dim Appearance661 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityWeldNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityWeldNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityWeldNumber.Header.Caption = StringResources.aTraceabilityTraceabilityWeldNumberDescription
      TraceabilityWeldNumber.Width = 296
      TraceabilityWeldNumber.Format = ""
      TraceabilityWeldNumber.CellAppearance = Appearance661
      '
      'TraceabilityWeldDate
      '
      Dim Appearance662 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityWeldDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityWeldDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityWeldDate.Header.Caption = StringResources.aTraceabilityTraceabilityWeldDateDescription
      TraceabilityWeldDate.Width = 170
      TraceabilityWeldDate.MaskInput = "dd/mm/yyyy h:mm tt"
      TraceabilityWeldDate.MinValue = System.DateTime.MinValue
      TraceabilityWeldDate.MaxValue = System.DateTime.MaxValue
      TraceabilityWeldDate.Format = "g"
      TraceabilityWeldDate.CellAppearance = Appearance662
      '
      'TraceabilityHeatCert
      '
      Dim Appearance663 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityHeatCert.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityHeatCert.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityHeatCert.Header.Caption = StringResources.aTraceabilityTraceabilityHeatCertDescription
      TraceabilityHeatCert.Width = 296
      TraceabilityHeatCert.Format = ""
      TraceabilityHeatCert.CellAppearance = Appearance663
      '
      'TraceabilityPart
      '
      Dim Appearance664 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityPart.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityPart.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityPart.Header.Caption = StringResources.aTraceabilityTraceabilityPartDescription
      TraceabilityPart.Width = 296
      TraceabilityPart.Format = ""
      TraceabilityPart.CellAppearance = Appearance664
      '
      'TraceabilityHeatNo
      '
      Dim Appearance665 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityHeatNo.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityHeatNo.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityHeatNo.Header.Caption = StringResources.aTraceabilityTraceabilityHeatNoDescription
      TraceabilityHeatNo.Width = 296
      TraceabilityHeatNo.Format = ""
      TraceabilityHeatNo.CellAppearance = Appearance665
      '
      'TraceabilityPartUniqID
      '
      Dim Appearance666 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityPartUniqID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityPartUniqID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityPartUniqID.Header.Caption = StringResources.aTraceabilityTraceabilityPartUniqIDDescription
      TraceabilityPartUniqID.Width = 296
      TraceabilityPartUniqID.Format = ""
      TraceabilityPartUniqID.CellAppearance = Appearance666
      '
      'TraceabilityHeatIndex
      '
      Dim Appearance667 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityHeatIndex.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityHeatIndex.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityHeatIndex.Header.Caption = StringResources.aTraceabilityTraceabilityHeatIndexDescription
      TraceabilityHeatIndex.Width = 296
      TraceabilityHeatIndex.Format = ""
      TraceabilityHeatIndex.CellAppearance = Appearance667
      '
      'TraceabilityIsVisual
      '
      Dim Appearance668 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityIsVisual.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityIsVisual.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityIsVisual.Header.Caption = StringResources.aTraceabilityTraceabilityIsVisualDescription
      TraceabilityIsVisual.Width = 296
      TraceabilityIsVisual.Format = ""
      TraceabilityIsVisual.CellAppearance = Appearance668
      '
      'TraceabilityRT
      '
      Dim Appearance669 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityRT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityRT.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityRT.Header.Caption = StringResources.aTraceabilityTraceabilityRTDescription
      TraceabilityRT.Width = 296
      TraceabilityRT.Format = ""
      TraceabilityRT.CellAppearance = Appearance669
      '
      'TraceabilityMP
      '
      Dim Appearance670 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityMP.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityMP.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityMP.Header.Caption = StringResources.aTraceabilityTraceabilityMPDescription
      TraceabilityMP.Width = 296
      TraceabilityMP.Format = ""
      TraceabilityMP.CellAppearance = Appearance670
      '
      'TraceabilityUT
      '
      Dim Appearance671 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityUT.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityUT.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityUT.Header.Caption = StringResources.aTraceabilityTraceabilityUTDescription
      TraceabilityUT.Width = 296
      TraceabilityUT.Format = ""
      TraceabilityUT.CellAppearance = Appearance671
      '
      'TraceabilityNDTReportNo
      '
      Dim Appearance672 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityNDTReportNo.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityNDTReportNo.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityNDTReportNo.Header.Caption = StringResources.aTraceabilityTraceabilityNDTReportNoDescription
      TraceabilityNDTReportNo.Width = 296
      TraceabilityNDTReportNo.Format = ""
      TraceabilityNDTReportNo.CellAppearance = Appearance672
      '
      'TraceabilityNDTResult
      '
      Dim Appearance673 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityNDTResult.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityNDTResult.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityNDTResult.Header.Caption = StringResources.aTraceabilityTraceabilityNDTResultDescription
      TraceabilityNDTResult.Width = 296
      TraceabilityNDTResult.Format = ""
      TraceabilityNDTResult.CellAppearance = Appearance673
      '
      'TraceabilityDrawing
      '
      Dim Appearance674 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityDrawing.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityDrawing.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityDrawing.Header.Caption = StringResources.aTraceabilityTraceabilityDrawingDescription
      TraceabilityDrawing.Width = 296
      TraceabilityDrawing.Format = ""
      TraceabilityDrawing.CellAppearance = Appearance674
      '
      'TraceabilitySpoolNumber
      '
      Dim Appearance675 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilitySpoolNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilitySpoolNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilitySpoolNumber.Header.Caption = StringResources.aTraceabilityTraceabilitySpoolNumberDescription
      TraceabilitySpoolNumber.Width = 296
      TraceabilitySpoolNumber.Format = ""
      TraceabilitySpoolNumber.CellAppearance = Appearance675
      '
      'TraceabilityWelderID1
      '
      Dim Appearance676 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityWelderID1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityWelderID1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityWelderID1.Header.Caption = StringResources.aTraceabilityTraceabilityWelderID1Description
      TraceabilityWelderID1.Width = 296
      TraceabilityWelderID1.Format = ""
      TraceabilityWelderID1.CellAppearance = Appearance676
      '
      'TraceabilityWelderID2
      '
      Dim Appearance677 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityWelderID2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityWelderID2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityWelderID2.Header.Caption = StringResources.aTraceabilityTraceabilityWelderID2Description
      TraceabilityWelderID2.Width = 296
      TraceabilityWelderID2.Format = ""
      TraceabilityWelderID2.CellAppearance = Appearance677
      '
      'TraceabilityWelderID3
      '
      Dim Appearance678 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityWelderID3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityWelderID3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityWelderID3.Header.Caption = StringResources.aTraceabilityTraceabilityWelderID3Description
      TraceabilityWelderID3.Width = 296
      TraceabilityWelderID3.Format = ""
      TraceabilityWelderID3.CellAppearance = Appearance678
      '
      'TraceabilityWelderID4
      '
      Dim Appearance679 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityWelderID4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityWelderID4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityWelderID4.Header.Caption = StringResources.aTraceabilityTraceabilityWelderID4Description
      TraceabilityWelderID4.Width = 296
      TraceabilityWelderID4.Format = ""
      TraceabilityWelderID4.CellAppearance = Appearance679
      '
      'TraceabilityPass1
      '
      Dim Appearance680 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityPass1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityPass1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityPass1.Header.Caption = StringResources.aTraceabilityTraceabilityPass1Description
      TraceabilityPass1.Width = 296
      TraceabilityPass1.Format = ""
      TraceabilityPass1.CellAppearance = Appearance680
      '
      'TraceabilityPass2
      '
      Dim Appearance681 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityPass2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityPass2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityPass2.Header.Caption = StringResources.aTraceabilityTraceabilityPass2Description
      TraceabilityPass2.Width = 296
      TraceabilityPass2.Format = ""
      TraceabilityPass2.CellAppearance = Appearance681
      '
      'TraceabilityPass3
      '
      Dim Appearance682 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityPass3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityPass3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityPass3.Header.Caption = StringResources.aTraceabilityTraceabilityPass3Description
      TraceabilityPass3.Width = 296
      TraceabilityPass3.Format = ""
      TraceabilityPass3.CellAppearance = Appearance682
      '
      'TraceabilityPass4
      '
      Dim Appearance683 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityPass4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityPass4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityPass4.Header.Caption = StringResources.aTraceabilityTraceabilityPass4Description
      TraceabilityPass4.Width = 296
      TraceabilityPass4.Format = ""
      TraceabilityPass4.CellAppearance = Appearance683
      '
      'TraceabilityProcess1
      '
      Dim Appearance684 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityProcess1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityProcess1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityProcess1.Header.Caption = StringResources.aTraceabilityTraceabilityProcess1Description
      TraceabilityProcess1.Width = 296
      TraceabilityProcess1.Format = ""
      TraceabilityProcess1.CellAppearance = Appearance684
      '
      'TraceabilityProcess2
      '
      Dim Appearance685 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityProcess2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityProcess2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityProcess2.Header.Caption = StringResources.aTraceabilityTraceabilityProcess2Description
      TraceabilityProcess2.Width = 296
      TraceabilityProcess2.Format = ""
      TraceabilityProcess2.CellAppearance = Appearance685
      '
      'TraceabilityProcess3
      '
      Dim Appearance686 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityProcess3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityProcess3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityProcess3.Header.Caption = StringResources.aTraceabilityTraceabilityProcess3Description
      TraceabilityProcess3.Width = 296
      TraceabilityProcess3.Format = ""
      TraceabilityProcess3.CellAppearance = Appearance686
      '
      'TraceabilityProcess4
      '
      Dim Appearance687 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityProcess4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityProcess4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityProcess4.Header.Caption = StringResources.aTraceabilityTraceabilityProcess4Description
      TraceabilityProcess4.Width = 296
      TraceabilityProcess4.Format = ""
      TraceabilityProcess4.CellAppearance = Appearance687
      '
      'TraceabilityBatch1
      '
      Dim Appearance688 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityBatch1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityBatch1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityBatch1.Header.Caption = StringResources.aTraceabilityTraceabilityBatch1Description
      TraceabilityBatch1.Width = 296
      TraceabilityBatch1.Format = ""
      TraceabilityBatch1.CellAppearance = Appearance688
      '
      'TraceabilityBatch2
      '
      Dim Appearance689 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityBatch2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityBatch2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityBatch2.Header.Caption = StringResources.aTraceabilityTraceabilityBatch2Description
      TraceabilityBatch2.Width = 296
      TraceabilityBatch2.Format = ""
      TraceabilityBatch2.CellAppearance = Appearance689
      '
      'TraceabilityBatch3
      '
      Dim Appearance690 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityBatch3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityBatch3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityBatch3.Header.Caption = StringResources.aTraceabilityTraceabilityBatch3Description
      TraceabilityBatch3.Width = 296
      TraceabilityBatch3.Format = ""
      TraceabilityBatch3.CellAppearance = Appearance690
      '
      'TraceabilityBatch4
      '
      Dim Appearance691 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityBatch4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityBatch4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityBatch4.Header.Caption = StringResources.aTraceabilityTraceabilityBatch4Description
      TraceabilityBatch4.Width = 296
      TraceabilityBatch4.Format = ""
      TraceabilityBatch4.CellAppearance = Appearance691
      '
      'TraceabilityProcedure
      '
      Dim Appearance692 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
      TraceabilityProcedure.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      TraceabilityProcedure.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
      TraceabilityProcedure.Header.Caption = StringResources.aTraceabilityTraceabilityProcedureDescription
      TraceabilityProcedure.Width = 296
      TraceabilityProcedure.Format = ""
      TraceabilityProcedure.CellAppearance = Appearance692
      '
      'UltraGridBand1
      '
      UltraGridBand1.Columns.Add(JobID)
      JobID.Header.VisiblePosition = 0
      UltraGridBand1.Columns.Add(TraceabilityWeldNumber)
      TraceabilityWeldNumber.Header.VisiblePosition = 1
      UltraGridBand1.Columns.Add(TraceabilityWeldDate)
      TraceabilityWeldDate.Header.VisiblePosition = 2
      UltraGridBand1.Columns.Add(TraceabilityHeatCert)
      TraceabilityHeatCert.Header.VisiblePosition = 3
      UltraGridBand1.Columns.Add(TraceabilityPart)
      TraceabilityPart.Header.VisiblePosition = 4
      UltraGridBand1.Columns.Add(TraceabilityHeatNo)
      TraceabilityHeatNo.Header.VisiblePosition = 5
      UltraGridBand1.Columns.Add(TraceabilityPartUniqID)
      TraceabilityPartUniqID.Header.VisiblePosition = 6
      UltraGridBand1.Columns.Add(TraceabilityHeatIndex)
      TraceabilityHeatIndex.Header.VisiblePosition = 7
      UltraGridBand1.Columns.Add(TraceabilityIsVisual)
      TraceabilityIsVisual.Header.VisiblePosition = 8
      UltraGridBand1.Columns.Add(TraceabilityRT)
      TraceabilityRT.Header.VisiblePosition = 9
      UltraGridBand1.Columns.Add(TraceabilityMP)
      TraceabilityMP.Header.VisiblePosition = 10
      UltraGridBand1.Columns.Add(TraceabilityUT)
      TraceabilityUT.Header.VisiblePosition = 11
      UltraGridBand1.Columns.Add(TraceabilityNDTReportNo)
      TraceabilityNDTReportNo.Header.VisiblePosition = 12
      UltraGridBand1.Columns.Add(TraceabilityNDTResult)
      TraceabilityNDTResult.Header.VisiblePosition = 13
      UltraGridBand1.Columns.Add(TraceabilityDrawing)
      TraceabilityDrawing.Header.VisiblePosition = 14
      UltraGridBand1.Columns.Add(TraceabilitySpoolNumber)
      TraceabilitySpoolNumber.Header.VisiblePosition = 15
      UltraGridBand1.Columns.Add(TraceabilityWelderID1)
      TraceabilityWelderID1.Header.VisiblePosition = 16
      UltraGridBand1.Columns.Add(TraceabilityWelderID2)
      TraceabilityWelderID2.Header.VisiblePosition = 17
      UltraGridBand1.Columns.Add(TraceabilityWelderID3)
      TraceabilityWelderID3.Header.VisiblePosition = 18
      UltraGridBand1.Columns.Add(TraceabilityWelderID4)
      TraceabilityWelderID4.Header.VisiblePosition = 19
      UltraGridBand1.Columns.Add(TraceabilityPass1)
      TraceabilityPass1.Header.VisiblePosition = 20
      UltraGridBand1.Columns.Add(TraceabilityPass2)
      TraceabilityPass2.Header.VisiblePosition = 21
      UltraGridBand1.Columns.Add(TraceabilityPass3)
      TraceabilityPass3.Header.VisiblePosition = 22
      UltraGridBand1.Columns.Add(TraceabilityPass4)
      TraceabilityPass4.Header.VisiblePosition = 23
      UltraGridBand1.Columns.Add(TraceabilityProcess1)
      TraceabilityProcess1.Header.VisiblePosition = 24
      UltraGridBand1.Columns.Add(TraceabilityProcess2)
      TraceabilityProcess2.Header.VisiblePosition = 25
      UltraGridBand1.Columns.Add(TraceabilityProcess3)
      TraceabilityProcess3.Header.VisiblePosition = 26
      UltraGridBand1.Columns.Add(TraceabilityProcess4)
      TraceabilityProcess4.Header.VisiblePosition = 27
      UltraGridBand1.Columns.Add(TraceabilityBatch1)
      TraceabilityBatch1.Header.VisiblePosition = 28
      UltraGridBand1.Columns.Add(TraceabilityBatch2)
      TraceabilityBatch2.Header.VisiblePosition = 29
      UltraGridBand1.Columns.Add(TraceabilityBatch3)
      TraceabilityBatch3.Header.VisiblePosition = 30
      UltraGridBand1.Columns.Add(TraceabilityBatch4)
      TraceabilityBatch4.Header.VisiblePosition = 31
      UltraGridBand1.Columns.Add(TraceabilityProcedure)
      TraceabilityProcedure.Header.VisiblePosition = 32
      UltraGridBand1.Columns.Add(TraceabilityID)
      TraceabilityID.Header.VisiblePosition = 33
      '
      'userControlDataGridaTraceability
      '
      Me.userControlDataGridaTraceability.Visible = True
      Me.userControlDataGridaTraceability.Location = New System.Drawing.Point(0, 0)
      Me.userControlDataGridaTraceability.Name = "userControlDataGridaTraceability"
      Me.userControlDataGridaTraceability.Tag = "aTraceability"
      Me.userControlDataGridaTraceability.Size = New System.Drawing.Size(512, 324)
      Me.userControlDataGridaTraceability.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
      Me.userControlDataGridaTraceability.Dock = System.Windows.Forms.DockStyle.Fill
      Me.userControlDataGridaTraceability.FillAtStartup = False
      Me.userControlDataGridaTraceability.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
      AddHandler Me.userControlDataGridaTraceability.InitializeRow, AddressOf Me.aTraceabilityUserDataGrid_InitializeRow
      Me.userControlDataGridaTraceability.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
      '
      'aTraceabilityUserDataGrid
      '
      Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaTraceability})
      Me.Name = "aTraceabilityUserDataGrid"
      Me.Size = New System.Drawing.Size(512, 324)
      AddHandler Me.Load, AddressOf Me.aTraceabilityUserDataGrid_Load
      CType(Me.userControlDataGridaTraceability, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

   Private userControlDataGridaTraceability As NetAdvantage.Controls.aTraceabilityDataGrid
End Class
End Namespace
