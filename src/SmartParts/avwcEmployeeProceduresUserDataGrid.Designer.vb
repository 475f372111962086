Imports DeKlarit.Win.Helper
Namespace SmartParts
	Partial Public Class avwcEmployeeProceduresUserDataGrid
		Inherits System.Windows.Forms.UserControl

		'UserControl overrides dispose to clean up the component list.
		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

		'Required by the Windows Form Designer
		Private components As System.ComponentModel.IContainer = Nothing

		Private userControlDataGridavwcEmployeeProcedures As NetAdvantage.Controls.avwcEmployeeProceduresDataGrid

		Private Sub InitializeComponent()
			Me.userControlDataGridavwcEmployeeProcedures = New NetAdvantage.Controls.avwcEmployeeProceduresDataGrid()
			CType(Me.userControlDataGridavwcEmployeeProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
			Dim Band_avwcEmployeeProcedures As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aEmployeeProcedures", -1)
			Dim Column_EmployeeProcedureID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureID")
			Dim CellAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Dim Column_ProcedureDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureDescription")
			Dim Column_EmployeeProcedureExpireDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureExpireDate")
			Me.SuspendLayout()
			'Column_EmployeeProcedureID
			CellAppearance2.TextHAlign = Infragistics.Win.HAlign.Right
			Column_EmployeeProcedureID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
			Column_EmployeeProcedureID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			Column_EmployeeProcedureID.Header.Caption = StringResources.avwcEmployeeProceduresEmployeeProcedureIDDescription
			Column_EmployeeProcedureID.Width = 159
			Column_EmployeeProcedureID.MaskInput = "{LOC}-nnnnnnnnnnnn"
			Column_EmployeeProcedureID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			Column_EmployeeProcedureID.Format = ""
			Column_EmployeeProcedureID.CellAppearance = CellAppearance2
			'Column_ProcedureDescription
			Dim CellAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Column_ProcedureDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
			Column_ProcedureDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			Column_ProcedureDescription.Header.Caption = StringResources.avwcEmployeeProceduresProcedureDescriptionDescription
			Column_ProcedureDescription.Width = 296
			Column_ProcedureDescription.Format = ""
			Column_ProcedureDescription.CellAppearance = CellAppearance3
			'Column_EmployeeProcedureExpireDate
			Dim CellAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
			Column_EmployeeProcedureExpireDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
			Column_EmployeeProcedureExpireDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			Column_EmployeeProcedureExpireDate.Header.Caption = StringResources.avwcEmployeeProceduresEmployeeProcedureExpireDateDescription
			Column_EmployeeProcedureExpireDate.Width = 226
			Column_EmployeeProcedureExpireDate.MinValue = CType(DateTime.MinValue, Object)
			Column_EmployeeProcedureExpireDate.MaxValue = CType(DateTime.MaxValue, Object)
			Column_EmployeeProcedureExpireDate.Format = "d"
			Column_EmployeeProcedureExpireDate.CellAppearance = CellAppearance1
			Band_avwcEmployeeProcedures.Columns.Add(Column_EmployeeProcedureID)
			Column_EmployeeProcedureID.Header.VisiblePosition = 0
			Band_avwcEmployeeProcedures.Columns.Add(Column_ProcedureDescription)
			Column_ProcedureDescription.Header.VisiblePosition = 1
			Band_avwcEmployeeProcedures.Columns.Add(Column_EmployeeProcedureExpireDate)
			Column_EmployeeProcedureExpireDate.Header.VisiblePosition = 2
			'userControlDataGridavwcEmployeeProcedures
			Me.userControlDataGridavwcEmployeeProcedures.Visible = True
			Me.userControlDataGridavwcEmployeeProcedures.Location = New System.Drawing.Point(0, 0)
			Me.userControlDataGridavwcEmployeeProcedures.Name = "userControlDataGridavwcEmployeeProcedures"
			Me.userControlDataGridavwcEmployeeProcedures.Tag = "aEmployeeProcedures"
			Me.userControlDataGridavwcEmployeeProcedures.Size = New System.Drawing.Size(512, 324)
			Me.userControlDataGridavwcEmployeeProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
			Me.userControlDataGridavwcEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
			Me.userControlDataGridavwcEmployeeProcedures.FillAtStartup = False
			Me.userControlDataGridavwcEmployeeProcedures.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
			AddHandler Me.userControlDataGridavwcEmployeeProcedures.InitializeRow, AddressOf Me.avwcEmployeeProceduresUserDataGrid_InitializeRow
			Me.userControlDataGridavwcEmployeeProcedures.DisplayLayout.BandsSerializer.Add(Band_avwcEmployeeProcedures)
			Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwcEmployeeProcedures})
			Me.Name = "avwcEmployeeProceduresUserDataGrid"
			Me.Size = New System.Drawing.Size(512, 324)
			AddHandler Me.Load, AddressOf Me.avwcEmployeeProceduresUserDataGrid_Load
			CType(Me.userControlDataGridavwcEmployeeProcedures, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ResumeLayout(False)
		End Sub

	End Class
End Namespace
