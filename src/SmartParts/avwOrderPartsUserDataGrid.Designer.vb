Namespace SmartParts

	Partial Public Class avwOrderPartsUserDataGrid
		Inherits System.Windows.Forms.UserControl

		Private components As System.ComponentModel.IContainer = Nothing

		'UserControl overrides dispose to clean up the component list.
		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

		Private userControlDataGridavwOrderParts As NetAdvantage.Controls.avwOrderPartsDataGrid

		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer. 
		'Do not modify it using the code editor.
		Private Sub InitializeComponent()
			Me.userControlDataGridavwOrderParts = New NetAdvantage.Controls.avwOrderPartsDataGrid()
			CType(Me.userControlDataGridavwOrderParts, System.ComponentModel.ISupportInitialize).BeginInit()
			Dim aOrderParts_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrderParts", -1)
			Me.SuspendLayout()
			'
			'userControlDataGridavwOrderParts
			'
			Me.userControlDataGridavwOrderParts.Visible = True
			Me.userControlDataGridavwOrderParts.Location = New System.Drawing.Point(0, 0)
			Me.userControlDataGridavwOrderParts.Name = "userControlDataGridavwOrderParts"
			Me.userControlDataGridavwOrderParts.Tag = "aOrderParts"
			Me.userControlDataGridavwOrderParts.Size = New System.Drawing.Size(512, 324)
			Me.userControlDataGridavwOrderParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
			Me.userControlDataGridavwOrderParts.Dock = System.Windows.Forms.DockStyle.Fill
			Me.userControlDataGridavwOrderParts.FillAtStartup = False
			Me.userControlDataGridavwOrderParts.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
			AddHandler Me.userControlDataGridavwOrderParts.InitializeRow, AddressOf Me.avwOrderPartsUserDataGrid_InitializeRow
			Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim aOrderParts_OrderPartID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderPartID")
			aOrderParts_OrderPartID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			aOrderParts_OrderPartID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			aOrderParts_OrderPartID.Header.Caption = StringResources.avwOrderPartsOrderPartIDDescription
			aOrderParts_OrderPartID.Width = 105
			appearance8.TextHAlign = Infragistics.Win.HAlign.Right
			aOrderParts_OrderPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
			aOrderParts_OrderPartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			aOrderParts_OrderPartID.Format = ""
			aOrderParts_OrderPartID.CellAppearance = appearance8
			Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim aOrderParts_PartNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartNumber")
			aOrderParts_PartNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			aOrderParts_PartNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			aOrderParts_PartNumber.Header.Caption = StringResources.avwOrderPartsPartNumberDescription
			aOrderParts_PartNumber.Width = 296
			aOrderParts_PartNumber.Format = ""
			aOrderParts_PartNumber.CellAppearance = appearance13
			Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim aOrderParts_OrderPartQuantity As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderPartQuantity")
			aOrderParts_OrderPartQuantity.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			aOrderParts_OrderPartQuantity.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			aOrderParts_OrderPartQuantity.Header.Caption = StringResources.avwOrderPartsOrderPartQuantityDescription
			aOrderParts_OrderPartQuantity.Width = 146
			appearance1.TextHAlign = Infragistics.Win.HAlign.Right
			aOrderParts_OrderPartQuantity.MaskInput = "{LOC}-nnnnn"
			aOrderParts_OrderPartQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			aOrderParts_OrderPartQuantity.Format = ""
			aOrderParts_OrderPartQuantity.CellAppearance = appearance1
			Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim aOrderParts_OrderID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
			aOrderParts_OrderID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			aOrderParts_OrderID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			aOrderParts_OrderID.Header.Caption = StringResources.avwOrderPartsOrderIDDescription
			aOrderParts_OrderID.Width = 99
			appearance3.TextHAlign = Infragistics.Win.HAlign.Right
			aOrderParts_OrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
			aOrderParts_OrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			aOrderParts_OrderID.Format = ""
			aOrderParts_OrderID.CellAppearance = appearance3
			Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim aOrderParts_PartID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
			aOrderParts_PartID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			aOrderParts_PartID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			aOrderParts_PartID.Header.Caption = StringResources.avwOrderPartsPartIDDescription
			aOrderParts_PartID.Width = 99
			appearance15.TextHAlign = Infragistics.Win.HAlign.Right
			aOrderParts_PartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
			aOrderParts_PartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			aOrderParts_PartID.Format = ""
			aOrderParts_PartID.CellAppearance = appearance15
			Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim aOrderParts_PartDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartDescription")
			aOrderParts_PartDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			aOrderParts_PartDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			aOrderParts_PartDescription.Header.Caption = StringResources.avwOrderPartsPartDescriptionDescription
			aOrderParts_PartDescription.Width = 296
			aOrderParts_PartDescription.Format = ""
			aOrderParts_PartDescription.CellAppearance = appearance6
			Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim aOrderParts_OrderPartReceiveQuantity As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderPartReceiveQuantity")
			aOrderParts_OrderPartReceiveQuantity.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			aOrderParts_OrderPartReceiveQuantity.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			aOrderParts_OrderPartReceiveQuantity.Header.Caption = StringResources.avwOrderPartsOrderPartReceiveQuantityDescription
			aOrderParts_OrderPartReceiveQuantity.Width = 200
			appearance10.TextHAlign = Infragistics.Win.HAlign.Right
			aOrderParts_OrderPartReceiveQuantity.MaskInput = "{LOC}-nnnnn"
			aOrderParts_OrderPartReceiveQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			aOrderParts_OrderPartReceiveQuantity.Format = ""
			aOrderParts_OrderPartReceiveQuantity.CellAppearance = appearance10
			Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim aOrderParts_OrderPartBackOrderQuantity As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderPartBackOrderQuantity")
			aOrderParts_OrderPartBackOrderQuantity.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			aOrderParts_OrderPartBackOrderQuantity.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			aOrderParts_OrderPartBackOrderQuantity.Header.Caption = StringResources.avwOrderPartsOrderPartBackOrderQuantityDescription
			aOrderParts_OrderPartBackOrderQuantity.Width = 220
			appearance5.TextHAlign = Infragistics.Win.HAlign.Right
			aOrderParts_OrderPartBackOrderQuantity.MaskInput = "{LOC}-nnnnn"
			aOrderParts_OrderPartBackOrderQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			aOrderParts_OrderPartBackOrderQuantity.Format = ""
			aOrderParts_OrderPartBackOrderQuantity.CellAppearance = appearance5
			aOrderParts_Band.Columns.Add(aOrderParts_OrderPartID)
			aOrderParts_OrderPartID.Header.VisiblePosition = 0
			aOrderParts_Band.Columns.Add(aOrderParts_PartNumber)
			aOrderParts_PartNumber.Header.VisiblePosition = 1
			aOrderParts_Band.Columns.Add(aOrderParts_OrderPartQuantity)
			aOrderParts_OrderPartQuantity.Header.VisiblePosition = 2
			aOrderParts_Band.Columns.Add(aOrderParts_OrderID)
			aOrderParts_OrderID.Header.VisiblePosition = 3
			aOrderParts_Band.Columns.Add(aOrderParts_PartID)
			aOrderParts_PartID.Header.VisiblePosition = 4
			aOrderParts_Band.Columns.Add(aOrderParts_PartDescription)
			aOrderParts_PartDescription.Header.VisiblePosition = 5
			aOrderParts_Band.Columns.Add(aOrderParts_OrderPartReceiveQuantity)
			aOrderParts_OrderPartReceiveQuantity.Header.VisiblePosition = 6
			aOrderParts_Band.Columns.Add(aOrderParts_OrderPartBackOrderQuantity)
			aOrderParts_OrderPartBackOrderQuantity.Header.VisiblePosition = 7
			Me.userControlDataGridavwOrderParts.DisplayLayout.BandsSerializer.Add(aOrderParts_Band)
			'
			'avwOrderPartsUserDataGrid
			'
			Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwOrderParts})
			Me.Name = "avwOrderPartsUserDataGrid"
			Me.Size = New System.Drawing.Size(512, 324)
			AddHandler Me.Load, AddressOf Me.avwOrderPartsUserDataGrid_Load
			CType(Me.userControlDataGridavwOrderParts, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ResumeLayout(False)

		End Sub

	End Class
End Namespace
