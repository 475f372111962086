Option Strict Off
Option Explicit On

Imports DeklaritResources = DeKlarit.Resources

Namespace SmartParts
	Partial Public Class avwNDTRequestUserDataGrid

#Region " Windows Form Designer generated code "

        'UserControl overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            'CODEGEN: This procedure is required by the Windows Form Designer
            'Do not modify it using the code editor.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Private userControlDataGridavwNDTRequest As NetAdvantage.Controls.avwNDTRequestDataGrid

        '
        'avwNDTRequestUserDataGrid
        '
        Private Sub InitializeComponent()
            Me.userControlDataGridavwNDTRequest = New NetAdvantage.Controls.avwNDTRequestDataGrid()
            CType(Me.userControlDataGridavwNDTRequest, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aNDTRequest", -1)
            Dim NDTRequestID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestID")
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestWeldNo_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestWeldNo")
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestSpoolNo_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestSpoolNo")
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestDrawing_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestDrawing")
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestOD_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestOD")
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestWT_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestWT")
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestMaterial_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestMaterial")
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestWPS_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestWPS")
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestWelderCode_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestWelderCode")
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestWeldPass_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestWeldPass")
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestNDTType_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestNDTType")
            Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestComment_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestComment")
            Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestIsComplete_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestIsComplete")
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestIsCancelled_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestIsCancelled")
            Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestJobID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestJobID")
            Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim WeldID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
            Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestVisual_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestVisual")
            Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestLocation_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestLocation")
            Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestProductionTest_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestProductionTest")
            Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestCode_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestCode")
            Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Dim NDTRequestType_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NDTRequestType")
            Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            Me.SuspendLayout()
            '
            'userControlDataGridavwNDTRequest
            '
            Me.userControlDataGridavwNDTRequest.Visible = True
            Me.userControlDataGridavwNDTRequest.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwNDTRequest.Name = "userControlDataGridavwNDTRequest"
            Me.userControlDataGridavwNDTRequest.Tag = "aNDTRequest"
            Me.userControlDataGridavwNDTRequest.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwNDTRequest.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwNDTRequest.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwNDTRequest.FillAtStartup = False
            Me.userControlDataGridavwNDTRequest.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwNDTRequest.InitializeRow, AddressOf Me.avwNDTRequestUserDataGrid_InitializeRow
            '
            'NDTRequestID_Column
            '
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            NDTRequestID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestID_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestIDDescription
            NDTRequestID_Column.Width = 112
            NDTRequestID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
            NDTRequestID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            NDTRequestID_Column.Format = ""
            NDTRequestID_Column.CellAppearance = Appearance1
            '
            'NDTRequestWeldNo_Column
            '
            Appearance2.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestWeldNo_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestWeldNo_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestWeldNo_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestWeldNoDescription
            NDTRequestWeldNo_Column.Width = 296
            NDTRequestWeldNo_Column.Format = ""
            NDTRequestWeldNo_Column.CellAppearance = Appearance2
            '
            'NDTRequestSpoolNo_Column
            '
            Appearance3.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestSpoolNo_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestSpoolNo_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestSpoolNo_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestSpoolNoDescription
            NDTRequestSpoolNo_Column.Width = 296
            NDTRequestSpoolNo_Column.Format = ""
            NDTRequestSpoolNo_Column.CellAppearance = Appearance3
            '
            'NDTRequestDrawing_Column
            '
            Appearance4.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestDrawing_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestDrawing_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestDrawing_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestDrawingDescription
            NDTRequestDrawing_Column.Width = 296
            NDTRequestDrawing_Column.Format = ""
            NDTRequestDrawing_Column.CellAppearance = Appearance4
            '
            'NDTRequestOD_Column
            '
            Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
            NDTRequestOD_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestOD_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestOD_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestODDescription
            NDTRequestOD_Column.Width = 116
            NDTRequestOD_Column.MaskInput = "{LOC}-nnnnnnnn.nn"
            NDTRequestOD_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            NDTRequestOD_Column.Format = "F2"
            NDTRequestOD_Column.CellAppearance = Appearance5
            '
            'NDTRequestWT_Column
            '
            Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
            NDTRequestWT_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestWT_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestWT_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestWTDescription
            NDTRequestWT_Column.Width = 116
            NDTRequestWT_Column.MaskInput = "{LOC}-nnnnnnnn.nn"
            NDTRequestWT_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            NDTRequestWT_Column.Format = "F2"
            NDTRequestWT_Column.CellAppearance = Appearance6
            '
            'NDTRequestMaterial_Column
            '
            Appearance7.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestMaterial_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestMaterial_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestMaterial_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestMaterialDescription
            NDTRequestMaterial_Column.Width = 296
            NDTRequestMaterial_Column.Format = ""
            NDTRequestMaterial_Column.CellAppearance = Appearance7
            '
            'NDTRequestWPS_Column
            '
            Appearance8.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestWPS_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestWPS_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestWPS_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestWPSDescription
            NDTRequestWPS_Column.Width = 296
            NDTRequestWPS_Column.Format = ""
            NDTRequestWPS_Column.CellAppearance = Appearance8
            '
            'NDTRequestWelderCode_Column
            '
            Appearance9.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestWelderCode_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestWelderCode_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestWelderCode_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestWelderCodeDescription
            NDTRequestWelderCode_Column.Width = 296
            NDTRequestWelderCode_Column.Format = ""
            NDTRequestWelderCode_Column.CellAppearance = Appearance9
            '
            'NDTRequestWeldPass_Column
            '
            Appearance10.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestWeldPass_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestWeldPass_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestWeldPass_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestWeldPassDescription
            NDTRequestWeldPass_Column.Width = 296
            NDTRequestWeldPass_Column.Format = ""
            NDTRequestWeldPass_Column.CellAppearance = Appearance10
            '
            'NDTRequestNDTType_Column
            '
            Appearance14.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestNDTType_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestNDTType_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestNDTType_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestNDTTypeDescription
            NDTRequestNDTType_Column.Width = 296
            NDTRequestNDTType_Column.Format = ""
            NDTRequestNDTType_Column.CellAppearance = Appearance14
            '
            'NDTRequestComment_Column
            '
            Appearance16.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestComment_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestComment_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestComment_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestCommentDescription
            NDTRequestComment_Column.Width = 296
            NDTRequestComment_Column.Format = ""
            NDTRequestComment_Column.CellAppearance = Appearance16
            '
            'NDTRequestIsComplete_Column
            '
            Appearance11.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestIsComplete_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestIsComplete_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestIsComplete_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestIsCompleteDescription
            NDTRequestIsComplete_Column.Width = 177
            NDTRequestIsComplete_Column.Format = ""
            NDTRequestIsComplete_Column.CellAppearance = Appearance11
            '
            'NDTRequestIsCancelled_Column
            '
            Appearance12.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestIsCancelled_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestIsCancelled_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestIsCancelled_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestIsCancelledDescription
            NDTRequestIsCancelled_Column.Width = 184
            NDTRequestIsCancelled_Column.Format = ""
            NDTRequestIsCancelled_Column.CellAppearance = Appearance12
            '
            'NDTRequestJobID_Column
            '
            Appearance30.TextHAlign = Infragistics.Win.HAlign.Right
            NDTRequestJobID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestJobID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestJobID_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestJobIDDescription
            NDTRequestJobID_Column.Width = 139
            NDTRequestJobID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
            NDTRequestJobID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            NDTRequestJobID_Column.Format = ""
            NDTRequestJobID_Column.CellAppearance = Appearance30
            '
            'WeldID_Column
            '
            Appearance31.TextHAlign = Infragistics.Win.HAlign.Right
            WeldID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            WeldID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            WeldID_Column.Header.Caption = StringResources.avwNDTRequestWeldIDDescription
            WeldID_Column.Width = 99
            WeldID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
            WeldID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            WeldID_Column.Format = ""
            WeldID_Column.CellAppearance = Appearance31
            '
            'NDTRequestVisual_Column
            '
            Appearance32.TextHAlign = Infragistics.Win.HAlign.Right
            NDTRequestVisual_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestVisual_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestVisual_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestVisualDescription
            NDTRequestVisual_Column.Width = 143
            NDTRequestVisual_Column.MaskInput = "{LOC}-nnnnnnnn.nn"
            NDTRequestVisual_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            NDTRequestVisual_Column.Format = "F2"
            NDTRequestVisual_Column.CellAppearance = Appearance32
            '
            'NDTRequestLocation_Column
            '
            Appearance27.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestLocation_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestLocation_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestLocation_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestLocationDescription
            NDTRequestLocation_Column.Width = 296
            NDTRequestLocation_Column.Format = ""
            NDTRequestLocation_Column.CellAppearance = Appearance27
            '
            'NDTRequestProductionTest_Column
            '
            Appearance28.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestProductionTest_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestProductionTest_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestProductionTest_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestProductionTestDescription
            NDTRequestProductionTest_Column.Width = 296
            NDTRequestProductionTest_Column.Format = ""
            NDTRequestProductionTest_Column.CellAppearance = Appearance28
            '
            'NDTRequestCode_Column
            '
            Appearance26.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestCode_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestCode_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestCode_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestCodeDescription
            NDTRequestCode_Column.Width = 296
            NDTRequestCode_Column.Format = ""
            NDTRequestCode_Column.CellAppearance = Appearance26
            '
            'NDTRequestType_Column
            '
            Appearance13.TextHAlign = Infragistics.Win.HAlign.Left
            NDTRequestType_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            NDTRequestType_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            NDTRequestType_Column.Header.Caption = StringResources.avwNDTRequestNDTRequestTypeDescription
            NDTRequestType_Column.Width = 296
            NDTRequestType_Column.Format = ""
            NDTRequestType_Column.CellAppearance = Appearance13
            '
            'band1
            '
            band1.Columns.Add(NDTRequestID_Column)
            NDTRequestID_Column.Header.VisiblePosition = 0
            band1.Columns.Add(NDTRequestWeldNo_Column)
            NDTRequestWeldNo_Column.Header.VisiblePosition = 1
            band1.Columns.Add(NDTRequestSpoolNo_Column)
            NDTRequestSpoolNo_Column.Header.VisiblePosition = 2
            band1.Columns.Add(NDTRequestDrawing_Column)
            NDTRequestDrawing_Column.Header.VisiblePosition = 3
            band1.Columns.Add(NDTRequestOD_Column)
            NDTRequestOD_Column.Header.VisiblePosition = 4
            band1.Columns.Add(NDTRequestWT_Column)
            NDTRequestWT_Column.Header.VisiblePosition = 5
            band1.Columns.Add(NDTRequestMaterial_Column)
            NDTRequestMaterial_Column.Header.VisiblePosition = 6
            band1.Columns.Add(NDTRequestWPS_Column)
            NDTRequestWPS_Column.Header.VisiblePosition = 7
            band1.Columns.Add(NDTRequestWelderCode_Column)
            NDTRequestWelderCode_Column.Header.VisiblePosition = 8
            band1.Columns.Add(NDTRequestWeldPass_Column)
            NDTRequestWeldPass_Column.Header.VisiblePosition = 9
            band1.Columns.Add(NDTRequestNDTType_Column)
            NDTRequestNDTType_Column.Header.VisiblePosition = 10
            band1.Columns.Add(NDTRequestComment_Column)
            NDTRequestComment_Column.Header.VisiblePosition = 11
            band1.Columns.Add(NDTRequestIsComplete_Column)
            NDTRequestIsComplete_Column.Header.VisiblePosition = 12
            band1.Columns.Add(NDTRequestIsCancelled_Column)
            NDTRequestIsCancelled_Column.Header.VisiblePosition = 13
            band1.Columns.Add(NDTRequestJobID_Column)
            NDTRequestJobID_Column.Header.VisiblePosition = 14
            band1.Columns.Add(WeldID_Column)
            WeldID_Column.Header.VisiblePosition = 15
            band1.Columns.Add(NDTRequestVisual_Column)
            NDTRequestVisual_Column.Header.VisiblePosition = 16
            band1.Columns.Add(NDTRequestLocation_Column)
            NDTRequestLocation_Column.Header.VisiblePosition = 17
            band1.Columns.Add(NDTRequestProductionTest_Column)
            NDTRequestProductionTest_Column.Header.VisiblePosition = 18
            band1.Columns.Add(NDTRequestCode_Column)
            NDTRequestCode_Column.Header.VisiblePosition = 19
            band1.Columns.Add(NDTRequestType_Column)
            NDTRequestType_Column.Header.VisiblePosition = 20
            Me.userControlDataGridavwNDTRequest.DisplayLayout.BandsSerializer.Add(band1)
            '
            'avwNDTRequestUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwNDTRequest})
            Me.Name = "avwNDTRequestUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.avwNDTRequestUserDataGrid_Load
            CType(Me.userControlDataGridavwNDTRequest, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
#End Region

    End Class
End Namespace
