Namespace SmartParts

	Partial Public Class avwVariationMaterialsUserDataGrid
		Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code"

		Private userControlDataGridavwVariationMaterials As NetAdvantage.Controls.avwVariationMaterialsDataGrid

        Private components As System.ComponentModel.IContainer = Nothing

		''' <summary>
		''' Clean up any resources being used.
		''' </summary>
		Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

        Private Sub InitializeComponent()
            Me.userControlDataGridavwVariationMaterials = New NetAdvantage.Controls.avwVariationMaterialsDataGrid
            CType(Me.userControlDataGridavwVariationMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariationMaterials", -1)
            Dim VariationMaterialID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialID")
            Dim VariationMaterialPO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialPO")
            Dim VariationMaterialDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialDate")
            Dim CompanyName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyName")
            Dim VariationMaterialDD As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialDD")
            Dim VariationMaterialPart As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialPart")
            Dim VariationMaterialHeatNo As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialHeatNo")
            Dim VariationMaterialHeatCert As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialHeatCert")
            Dim VariationMaterialQuantity As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialQuantity")
            Dim VaiationMaterialAmount As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VaiationMaterialAmount")
            Dim VariationMaterialCostEx As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialCostEx")
            Dim VariationMaterialCostInc As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialCostInc")
            Dim JobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
            Me.SuspendLayout()
            '
            'VariationMaterialID
            '
            Dim VariationMaterialID_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialID.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialIDDescription
            VariationMaterialID.Width = 159
            VariationMaterialID_EditorAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            VariationMaterialID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            VariationMaterialID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            VariationMaterialID.Format = ""
            VariationMaterialID.CellAppearance = VariationMaterialID_EditorAppearance
            '
            'VariationMaterialPO
            '
            Dim VariationMaterialPO_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialPO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialPO.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialPO.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialPODescription
            VariationMaterialPO.Width = 296
            VariationMaterialPO.Format = ""
            VariationMaterialPO.CellAppearance = VariationMaterialPO_EditorAppearance
            '
            'VariationMaterialDate
            '
            Dim VariationMaterialDate_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialDate.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialDateDescription
            VariationMaterialDate.Width = 177
            VariationMaterialDate.MinValue = System.DateTime.MinValue
            VariationMaterialDate.MaxValue = System.DateTime.MaxValue
            VariationMaterialDate.Format = "d"
            VariationMaterialDate.CellAppearance = VariationMaterialDate_EditorAppearance
            '
            'CompanyName
            '
            Dim CompanyName_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            CompanyName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            CompanyName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            CompanyName.Header.Caption = StringResources.avwVariationMaterialsCompanyNameDescription
            CompanyName.Width = 296
            CompanyName.Format = ""
            CompanyName.CellAppearance = CompanyName_EditorAppearance
            '
            'VariationMaterialDD
            '
            Dim VariationMaterialDD_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialDD.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialDD.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialDD.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialDDDescription
            VariationMaterialDD.Width = 296
            VariationMaterialDD.Format = ""
            VariationMaterialDD.CellAppearance = VariationMaterialDD_EditorAppearance
            '
            'VariationMaterialPart
            '
            Dim VariationMaterialPart_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialPart.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialPart.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialPart.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialPartDescription
            VariationMaterialPart.Width = 296
            VariationMaterialPart.Format = ""
            VariationMaterialPart.CellAppearance = VariationMaterialPart_EditorAppearance
            '
            'VariationMaterialHeatNo
            '
            Dim VariationMaterialHeatNo_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialHeatNo.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialHeatNo.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialHeatNo.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialHeatNoDescription
            VariationMaterialHeatNo.Width = 296
            VariationMaterialHeatNo.Format = ""
            VariationMaterialHeatNo.CellAppearance = VariationMaterialHeatNo_EditorAppearance
            '
            'VariationMaterialHeatCert
            '
            Dim VariationMaterialHeatCert_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialHeatCert.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialHeatCert.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialHeatCert.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialHeatCertDescription
            VariationMaterialHeatCert.Width = 296
            VariationMaterialHeatCert.Format = ""
            VariationMaterialHeatCert.CellAppearance = VariationMaterialHeatCert_EditorAppearance
            '
            'VariationMaterialQuantity
            '
            Dim VariationMaterialQuantity_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialQuantity.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialQuantity.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialQuantity.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialQuantityDescription
            VariationMaterialQuantity.Width = 200
            VariationMaterialQuantity_EditorAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            VariationMaterialQuantity.MaskInput = "{LOC}-nnnnn"
            VariationMaterialQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            VariationMaterialQuantity.Format = ""
            VariationMaterialQuantity.CellAppearance = VariationMaterialQuantity_EditorAppearance
            '
            'VaiationMaterialAmount
            '
            Dim VaiationMaterialAmount_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VaiationMaterialAmount.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VaiationMaterialAmount.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VaiationMaterialAmount.Header.Caption = StringResources.avwVariationMaterialsVaiationMaterialAmountDescription
            VaiationMaterialAmount.Width = 183
            VaiationMaterialAmount_EditorAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            VaiationMaterialAmount.MaskInput = "{LOC}-nnnnnnnn.nn"
            VaiationMaterialAmount.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            VaiationMaterialAmount.Format = "F2"
            VaiationMaterialAmount.CellAppearance = VaiationMaterialAmount_EditorAppearance
            '
            'VariationMaterialCostEx
            '
            Dim VariationMaterialCostEx_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialCostEx.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialCostEx.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialCostEx.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialCostExDescription
            VariationMaterialCostEx.Width = 197
            VariationMaterialCostEx_EditorAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            VariationMaterialCostEx.MaskInput = "{LOC}-nnnnnnnn.nn"
            VariationMaterialCostEx.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            VariationMaterialCostEx.Format = "F2"
            VariationMaterialCostEx.CellAppearance = VariationMaterialCostEx_EditorAppearance
            '
            'VariationMaterialCostInc
            '
            Dim VariationMaterialCostInc_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            VariationMaterialCostInc.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            VariationMaterialCostInc.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            VariationMaterialCostInc.Header.Caption = StringResources.avwVariationMaterialsVariationMaterialCostIncDescription
            VariationMaterialCostInc.Width = 204
            VariationMaterialCostInc_EditorAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            VariationMaterialCostInc.MaskInput = "{LOC}-nnnnnnnn.nn"
            VariationMaterialCostInc.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            VariationMaterialCostInc.Format = "F2"
            VariationMaterialCostInc.CellAppearance = VariationMaterialCostInc_EditorAppearance
            '
            'JobID
            '
            Dim JobID_EditorAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            JobID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            JobID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            JobID.Header.Caption = StringResources.avwVariationMaterialsJobIDDescription
            JobID.Width = 99
            JobID_EditorAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            JobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            JobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            JobID.Format = ""
            JobID.CellAppearance = JobID_EditorAppearance
            UltraGridBand1.Columns.Add(VariationMaterialID)
            VariationMaterialID.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(VariationMaterialPO)
            VariationMaterialPO.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(VariationMaterialDate)
            VariationMaterialDate.Header.VisiblePosition = 2
            UltraGridBand1.Columns.Add(CompanyName)
            CompanyName.Header.VisiblePosition = 3
            UltraGridBand1.Columns.Add(VariationMaterialDD)
            VariationMaterialDD.Header.VisiblePosition = 4
            UltraGridBand1.Columns.Add(VariationMaterialPart)
            VariationMaterialPart.Header.VisiblePosition = 5
            UltraGridBand1.Columns.Add(VariationMaterialHeatNo)
            VariationMaterialHeatNo.Header.VisiblePosition = 6
            UltraGridBand1.Columns.Add(VariationMaterialHeatCert)
            VariationMaterialHeatCert.Header.VisiblePosition = 7
            UltraGridBand1.Columns.Add(VariationMaterialQuantity)
            VariationMaterialQuantity.Header.VisiblePosition = 8
            UltraGridBand1.Columns.Add(VaiationMaterialAmount)
            VaiationMaterialAmount.Header.VisiblePosition = 9
            UltraGridBand1.Columns.Add(VariationMaterialCostEx)
            VariationMaterialCostEx.Header.VisiblePosition = 10
            UltraGridBand1.Columns.Add(VariationMaterialCostInc)
            VariationMaterialCostInc.Header.VisiblePosition = 11
            UltraGridBand1.Columns.Add(JobID)
            JobID.Header.VisiblePosition = 12
            '
            'userControlDataGridavwVariationMaterials
            '
            Me.userControlDataGridavwVariationMaterials.Visible = True
            Me.userControlDataGridavwVariationMaterials.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwVariationMaterials.Name = "userControlDataGridavwVariationMaterials"
            Me.userControlDataGridavwVariationMaterials.Tag = "aVariationMaterials"
            Me.userControlDataGridavwVariationMaterials.Size = New System.Drawing.Size(512, 324)
            userControlDataGridavwVariationMaterials.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            userControlDataGridavwVariationMaterials.Dock = DockStyle.Fill
            Me.userControlDataGridavwVariationMaterials.FillAtStartup = False
            userControlDataGridavwVariationMaterials.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwVariationMaterials.InitializeRow, AddressOf Me.avwVariationMaterialsUserDataGrid_InitializeRow
            Me.userControlDataGridavwVariationMaterials.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwVariationMaterials})
            Me.Name = "avwVariationMaterialsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.avwVariationMaterialsUserDataGrid_Load
            CType(Me.userControlDataGridavwVariationMaterials, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace
