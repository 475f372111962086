Imports DeKlarit.Controls
Imports Infragistics.Win

Namespace SmartParts
    Partial Class aVariationMaterialsUserDataGrid
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer = Nothing

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (Me.components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.userControlDataGridaVariationMaterials = New Controls.aVariationMaterialsDataGrid
            CType(Me.userControlDataGridaVariationMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariationMaterials", -1)
            Dim aVariationMaterialsVariationMaterialID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialID")
            Dim Appearance2 As Infragistics.Win.Appearance
            Dim aVariationMaterialsVariationMaterialPO As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialPO")
            Dim aVariationMaterialsVariationMaterialDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialDate")
            Dim aVariationMaterialsVariationMaterialDD As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialDD")
            Dim aVariationMaterialsVariationMaterialSupplierID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialSupplierID")
            Dim Appearance4 As Infragistics.Win.Appearance
            Dim aVariationMaterialsVariationMaterialPart As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialPart")
            Dim aVariationMaterialsVariationMaterialHeatNo As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialHeatNo")
            Dim aVariationMaterialsVariationMaterialHeatCert As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialHeatCert")
            Dim aVariationMaterialsVariationMaterialQuantity As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialQuantity")
            Dim aVariationMaterialsVaiationMaterialAmount As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VaiationMaterialAmount")
            Dim aVariationMaterialsVariationMaterialCostEx As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialCostEx")
            Dim aVariationMaterialsVariationMaterialCostInc As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationMaterialCostInc")
            Dim BasicColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
            Me.SuspendLayout()
            '
            'Appearance2
            '
            Appearance2 = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialID
            '
            aVariationMaterialsVariationMaterialID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialID.Header.Caption = StringResources.aVariationMaterialsVariationMaterialIDDescription
            aVariationMaterialsVariationMaterialID.Width = 159
            Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
            aVariationMaterialsVariationMaterialID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            aVariationMaterialsVariationMaterialID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aVariationMaterialsVariationMaterialID.Format = ""
            aVariationMaterialsVariationMaterialID.CellAppearance = Appearance2
            aVariationMaterialsVariationMaterialID.Hidden = True
            '
            'Appearance3
            '
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialPO
            '
            aVariationMaterialsVariationMaterialPO.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialPO.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialPO.Header.Caption = StringResources.aVariationMaterialsVariationMaterialPODescription
            aVariationMaterialsVariationMaterialPO.Width = 296
            aVariationMaterialsVariationMaterialPO.Format = ""
            aVariationMaterialsVariationMaterialPO.CellAppearance = Appearance3
            '
            'Appearance4
            '
            Appearance4 = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialDate
            '
            aVariationMaterialsVariationMaterialDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialDate.Header.Caption = StringResources.aVariationMaterialsVariationMaterialDateDescription
            aVariationMaterialsVariationMaterialDate.Width = 177
            aVariationMaterialsVariationMaterialDate.MinValue = System.DateTime.MinValue
            aVariationMaterialsVariationMaterialDate.MaxValue = System.DateTime.MaxValue
            aVariationMaterialsVariationMaterialDate.Format = "d"
            aVariationMaterialsVariationMaterialDate.CellAppearance = Appearance4
            '
            'Appearance5
            '
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialDD
            '
            aVariationMaterialsVariationMaterialDD.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialDD.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialDD.Header.Caption = StringResources.aVariationMaterialsVariationMaterialDDDescription
            aVariationMaterialsVariationMaterialDD.Width = 296
            aVariationMaterialsVariationMaterialDD.Format = ""
            aVariationMaterialsVariationMaterialDD.CellAppearance = Appearance5
            '
            'Appearance6
            '
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialSupplierID
            '
            aVariationMaterialsVariationMaterialSupplierID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialSupplierID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialSupplierID.Header.Caption = StringResources.aVariationMaterialsVariationMaterialSupplierIDDescription
            aVariationMaterialsVariationMaterialSupplierID.Width = 220
            Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
            aVariationMaterialsVariationMaterialSupplierID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            aVariationMaterialsVariationMaterialSupplierID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aVariationMaterialsVariationMaterialSupplierID.Format = ""
            aVariationMaterialsVariationMaterialSupplierID.CellAppearance = Appearance6
            '
            'Appearance8
            '
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialPart
            '
            aVariationMaterialsVariationMaterialPart.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialPart.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialPart.Header.Caption = StringResources.aVariationMaterialsVariationMaterialPartDescription
            aVariationMaterialsVariationMaterialPart.Width = 296
            aVariationMaterialsVariationMaterialPart.Format = ""
            aVariationMaterialsVariationMaterialPart.CellAppearance = Appearance8
            '
            'Appearance9
            '
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialHeatNo
            '
            aVariationMaterialsVariationMaterialHeatNo.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialHeatNo.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialHeatNo.Header.Caption = StringResources.aVariationMaterialsVariationMaterialHeatNoDescription
            aVariationMaterialsVariationMaterialHeatNo.Width = 296
            aVariationMaterialsVariationMaterialHeatNo.Format = ""
            aVariationMaterialsVariationMaterialHeatNo.CellAppearance = Appearance9
            '
            'Appearance10
            '
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialHeatCert
            '
            aVariationMaterialsVariationMaterialHeatCert.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialHeatCert.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialHeatCert.Header.Caption = StringResources.aVariationMaterialsVariationMaterialHeatCertDescription
            aVariationMaterialsVariationMaterialHeatCert.Width = 296
            aVariationMaterialsVariationMaterialHeatCert.Format = ""
            aVariationMaterialsVariationMaterialHeatCert.CellAppearance = Appearance10
            '
            'Appearance11
            '
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialQuantity
            '
            aVariationMaterialsVariationMaterialQuantity.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialQuantity.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialQuantity.Header.Caption = StringResources.aVariationMaterialsVariationMaterialQuantityDescription
            aVariationMaterialsVariationMaterialQuantity.Width = 200
            Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
            aVariationMaterialsVariationMaterialQuantity.MaskInput = "{LOC}-nnnnn"
            aVariationMaterialsVariationMaterialQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aVariationMaterialsVariationMaterialQuantity.Format = ""
            aVariationMaterialsVariationMaterialQuantity.CellAppearance = Appearance11
            '
            'Appearance12
            '
            Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVaiationMaterialAmount
            '
            aVariationMaterialsVaiationMaterialAmount.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVaiationMaterialAmount.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVaiationMaterialAmount.Header.Caption = StringResources.aVariationMaterialsVaiationMaterialAmountDescription
            aVariationMaterialsVaiationMaterialAmount.Width = 170
            Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
            aVariationMaterialsVaiationMaterialAmount.MaskInput = "{LOC}-nnnnnnnn.nn"
            aVariationMaterialsVaiationMaterialAmount.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aVariationMaterialsVaiationMaterialAmount.Format = "F2"
            aVariationMaterialsVaiationMaterialAmount.CellAppearance = Appearance12
            '
            'Appearance13
            '
            Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialCostEx
            '
            aVariationMaterialsVariationMaterialCostEx.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialCostEx.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialCostEx.Header.Caption = StringResources.aVariationMaterialsVariationMaterialCostExDescription
            aVariationMaterialsVariationMaterialCostEx.Width = 197
            Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
            aVariationMaterialsVariationMaterialCostEx.MaskInput = "{LOC}-nnnnnnnn.nn"
            aVariationMaterialsVariationMaterialCostEx.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aVariationMaterialsVariationMaterialCostEx.Format = "F2"
            aVariationMaterialsVariationMaterialCostEx.CellAppearance = Appearance13
            '
            'Appearance14
            '
            Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'aVariationMaterialsVariationMaterialCostInc
            '
            aVariationMaterialsVariationMaterialCostInc.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aVariationMaterialsVariationMaterialCostInc.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aVariationMaterialsVariationMaterialCostInc.Header.Caption = StringResources.aVariationMaterialsVariationMaterialCostIncDescription
            aVariationMaterialsVariationMaterialCostInc.Width = 204
            Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
            aVariationMaterialsVariationMaterialCostInc.MaskInput = "{LOC}-nnnnnnnn.nn"
            aVariationMaterialsVariationMaterialCostInc.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aVariationMaterialsVariationMaterialCostInc.Format = "F2"
            aVariationMaterialsVariationMaterialCostInc.CellAppearance = Appearance14
            '
            'Appearance1
            '
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'BasicColumn
            '
            BasicColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            BasicColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            BasicColumn.Header.Caption = StringResources.aVariationMaterialsJobIDDescription
            BasicColumn.Width = 99
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            BasicColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
            BasicColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            BasicColumn.Format = ""
            BasicColumn.CellAppearance = Appearance1
            '
            'UltraGridBand2
            '
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialPO)
            aVariationMaterialsVariationMaterialPO.Header.VisiblePosition = 0
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialDate)
            aVariationMaterialsVariationMaterialDate.Header.VisiblePosition = 1
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialDD)
            aVariationMaterialsVariationMaterialDD.Header.VisiblePosition = 2
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialSupplierID)
            aVariationMaterialsVariationMaterialSupplierID.Header.VisiblePosition = 3
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialPart)
            aVariationMaterialsVariationMaterialPart.Header.VisiblePosition = 4
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialHeatNo)
            aVariationMaterialsVariationMaterialHeatNo.Header.VisiblePosition = 5
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialHeatCert)
            aVariationMaterialsVariationMaterialHeatCert.Header.VisiblePosition = 6
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialQuantity)
            aVariationMaterialsVariationMaterialQuantity.Header.VisiblePosition = 7
            UltraGridBand2.Columns.Add(aVariationMaterialsVaiationMaterialAmount)
            aVariationMaterialsVaiationMaterialAmount.Header.VisiblePosition = 8
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialCostEx)
            aVariationMaterialsVariationMaterialCostEx.Header.VisiblePosition = 9
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialCostInc)
            aVariationMaterialsVariationMaterialCostInc.Header.VisiblePosition = 10
            UltraGridBand2.Columns.Add(BasicColumn)
            BasicColumn.Header.VisiblePosition = 11
            UltraGridBand2.Columns.Add(aVariationMaterialsVariationMaterialID)
            aVariationMaterialsVariationMaterialID.Header.VisiblePosition = 12
            '
            'userControlDataGridaVariationMaterials
            '
            Me.userControlDataGridaVariationMaterials.Visible = True
            Me.userControlDataGridaVariationMaterials.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridaVariationMaterials.Name = "userControlDataGridaVariationMaterials"
            Me.userControlDataGridaVariationMaterials.Tag = "aVariationMaterials"
            Me.userControlDataGridaVariationMaterials.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridaVariationMaterials.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridaVariationMaterials.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaVariationMaterials.FillAtStartup = False
            Me.userControlDataGridaVariationMaterials.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridaVariationMaterials.InitializeRow, AddressOf aVariationMaterialsUserDataGrid_InitializeRow
            '
            'aVariationMaterialsUserDataGrid
            '
            Me.userControlDataGridaVariationMaterials.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaVariationMaterials})
            Me.Name = "aVariationMaterialsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf aVariationMaterialsUserDataGrid_Load
            CType(Me.userControlDataGridaVariationMaterials, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        'Instance of the aVariationMaterialsDataGrid
        Private userControlDataGridaVariationMaterials As Controls.aVariationMaterialsDataGrid

    End Class
End Namespace
