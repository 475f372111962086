Imports NetAdvantage.Controls
Imports ValtatiaGeneric
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
	Partial Class xPostcodesUserDataGrid
		Inherits System.Windows.Forms.UserControl

		Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not (Me.components Is Nothing) Then
					Me.components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

		Private components As System.ComponentModel.IContainer = Nothing

		Private userControlDataGridxPostcodes As NetAdvantage.Controls.xPostcodesDataGrid

		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer.  
		'Do not modify it using the code editor.
		Private Sub InitializeComponent()

			Me.userControlDataGridxPostcodes = New xPostcodesDataGrid

			CType(Me.userControlDataGridxPostcodes, System.ComponentModel.ISupportInitialize).BeginInit()
			Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xPostcodes", -1)
			Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostcodeID")
			Dim appearance1 As Infragistics.Win.Appearance
			Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostcodeNumber")
			SuspendLayout()
			appearance1 = New Infragistics.Win.Appearance
			UltraGridColumn1.CellActivation = Activation.NoEdit
			UltraGridColumn1.ButtonDisplayStyle = ButtonDisplayStyle.OnCellActivate
			UltraGridColumn1.Header.Caption = StringResources.xPostcodesPostcodeIDDescription
			UltraGridColumn1.Width = 99
			appearance1.TextHAlign = Infragistics.Win.HAlign.Right
			UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
			UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			UltraGridColumn1.Format = ""
			UltraGridColumn1.CellAppearance = appearance1
			UltraGridColumn1.Hidden = True
			Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			UltraGridColumn6.CellActivation = Activation.NoEdit
			UltraGridColumn6.ButtonDisplayStyle = ButtonDisplayStyle.OnCellActivate
			UltraGridColumn6.Header.Caption = StringResources.xPostcodesPostcodeNumberDescription
			UltraGridColumn6.Width = 296
			UltraGridColumn6.Format = ""
			UltraGridColumn6.CellAppearance = appearance3
			UltraGridBand1.Columns.Add(UltraGridColumn6)
			UltraGridColumn6.Header.VisiblePosition = 0
			UltraGridBand1.Columns.Add(UltraGridColumn1)
			UltraGridColumn1.Header.VisiblePosition = 1
			Me.userControlDataGridxPostcodes.Visible = True
			Me.userControlDataGridxPostcodes.Location = New System.Drawing.Point(0, 0)
			Me.userControlDataGridxPostcodes.Name = "userControlDataGridxPostcodes"
			Me.userControlDataGridxPostcodes.Tag = "xPostcodes"
			Me.userControlDataGridxPostcodes.Size = New System.Drawing.Size(512, 324)
			Me.userControlDataGridxPostcodes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			Me.userControlDataGridxPostcodes.Dock = System.Windows.Forms.DockStyle.Fill
			Me.userControlDataGridxPostcodes.FillAtStartup = False
			Me.userControlDataGridxPostcodes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

			AddHandler Me.userControlDataGridxPostcodes.InitializeRow, AddressOf xPostcodesUserDataGrid_InitializeRow
			Me.userControlDataGridxPostcodes.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
			Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxPostcodes})
			Me.Name = "xPostcodesUserDataGrid"
			Me.Size = New System.Drawing.Size(512, 324)

			AddHandler Load, AddressOf xPostcodesUserDataGrid_Load

			CType(Me.userControlDataGridxPostcodes, System.ComponentModel.ISupportInitialize).EndInit()
			ResumeLayout(False)

		End Sub

	End Class
End Namespace
