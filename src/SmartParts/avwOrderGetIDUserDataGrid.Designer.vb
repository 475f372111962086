Imports DeKlarit.Win.Helper
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controls

Namespace SmartParts
	Partial Public Class avwOrderGetIDUserDataGrid

#Region " Windows Form Designer generated code "

		Private components As System.ComponentModel.IContainer = Nothing

		Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not (components) Is Nothing Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

		Private userControlDataGridavwOrderGetID As NetAdvantage.Controls.avwOrderGetIDDataGrid
		Private Sub InitializeComponent()
			Me.userControlDataGridavwOrderGetID = New NetAdvantage.Controls.avwOrderGetIDDataGrid
			CType(Me.userControlDataGridavwOrderGetID, System.ComponentModel.ISupportInitialize).BeginInit()
			Dim aOrders As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrders", -1)
			Dim OrderID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
			Me.SuspendLayout
			'
			'userControlDataGridavwOrderGetID
			'
			Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			OrderID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
			OrderID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			OrderID.Header.Caption = StringResources.avwOrderGetIDOrderIDDescription
			OrderID.Width = 99
			Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
			OrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
			OrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			OrderID.Format = ""
			OrderID.CellAppearance = Appearance1
			aOrders.Columns.Add(OrderID)
			OrderID.Header.VisiblePosition = 0
			Me.userControlDataGridavwOrderGetID.Visible = true
			Me.userControlDataGridavwOrderGetID.Location = New System.Drawing.Point(0, 0)
			Me.userControlDataGridavwOrderGetID.Name = "userControlDataGridavwOrderGetID"
			Me.userControlDataGridavwOrderGetID.Tag = "aOrders"
			Me.userControlDataGridavwOrderGetID.Size = New System.Drawing.Size(512, 324)
			Me.userControlDataGridavwOrderGetID.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
			Me.userControlDataGridavwOrderGetID.Dock = System.Windows.Forms.DockStyle.Fill
			Me.userControlDataGridavwOrderGetID.FillAtStartup = false
			Me.userControlDataGridavwOrderGetID.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
			AddHandler Me.userControlDataGridavwOrderGetID.InitializeRow, AddressOf Me.avwOrderGetIDUserDataGrid_InitializeRow
			Me.userControlDataGridavwOrderGetID.DisplayLayout.BandsSerializer.Add(aOrders)
			Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwOrderGetID})
			Me.Name = "avwOrderGetIDUserDataGrid"
			Me.Size = New System.Drawing.Size(512, 324)
			AddHandler Me.Load, AddressOf Me.avwOrderGetIDUserDataGrid_Load
			CType(Me.userControlDataGridavwOrderGetID, System.ComponentModel.ISupportInitialize).EndInit
			Me.ResumeLayout(false)
		End Sub

#End Region

    End Class
End Namespace
