Namespace SmartParts
	Partial Class vwAddressUserDataGrid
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
		Private userControlDataGridvwAddress As NetAdvantage.Controls.vwAddressDataGrid

		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer.  
		'Do not modify it using the code editor.
		Private Sub InitializeComponent()
			Me.userControlDataGridvwAddress = New NetAdvantage.Controls.vwAddressDataGrid
			CType(Me.userControlDataGridvwAddress, System.ComponentModel.ISupportInitialize).BeginInit()
			Dim Infragistics_Win_UltraWinGrid_UltraGridBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xAddresses", -1)
			Dim Infragistics_Win_UltraWinGrid_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressID")
			Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Dim Infragistics_Win_UltraWinGrid_UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressTypeName")
			Dim Infragistics_Win_UltraWinGrid_UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressLine1")
			Dim Infragistics_Win_UltraWinGrid_UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressLine2")
			Dim Infragistics_Win_UltraWinGrid_UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SuburbName")
			Dim Infragistics_Win_UltraWinGrid_UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostcodeNumber")
			Dim Infragistics_Win_UltraWinGrid_UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StateName")
			Dim Infragistics_Win_UltraWinGrid_UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CountryName")
			Dim Infragistics_Win_UltraWinGrid_UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressTypeID")
			Me.SuspendLayout()
			'
			'Appearance34
			'
			Appearance34.TextHAlign = Infragistics.Win.HAlign.Right
			'
			'Infragistics_Win_UltraWinGrid_UltraGridColumn
			'
			Infragistics_Win_UltraWinGrid_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Infragistics_Win_UltraWinGrid_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			Infragistics_Win_UltraWinGrid_UltraGridColumn.Header.Caption = StringResources.vwAddressAddressIDDescription
			Infragistics_Win_UltraWinGrid_UltraGridColumn.Width = 99
			Infragistics_Win_UltraWinGrid_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
			Infragistics_Win_UltraWinGrid_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			Infragistics_Win_UltraWinGrid_UltraGridColumn.Format = ""
			Infragistics_Win_UltraWinGrid_UltraGridColumn.CellAppearance = Appearance34
			'
			'Appearance36
			'
			Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'Infragistics_Win_UltraWinGrid_UltraGridColumn9
			'
			Infragistics_Win_UltraWinGrid_UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Infragistics_Win_UltraWinGrid_UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			Infragistics_Win_UltraWinGrid_UltraGridColumn9.Header.Caption = StringResources.vwAddressAddressTypeNameDescription
			Infragistics_Win_UltraWinGrid_UltraGridColumn9.Width = 296
			Infragistics_Win_UltraWinGrid_UltraGridColumn9.Format = ""
			Infragistics_Win_UltraWinGrid_UltraGridColumn9.CellAppearance = Appearance36
			'
			'Appearance38
			'
			Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'Infragistics_Win_UltraWinGrid_UltraGridColumn2
			'
			Infragistics_Win_UltraWinGrid_UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Infragistics_Win_UltraWinGrid_UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			Infragistics_Win_UltraWinGrid_UltraGridColumn2.Header.Caption = StringResources.vwAddressAddressLine1Description
			Infragistics_Win_UltraWinGrid_UltraGridColumn2.Width = 296
			Infragistics_Win_UltraWinGrid_UltraGridColumn2.Format = ""
			Infragistics_Win_UltraWinGrid_UltraGridColumn2.CellAppearance = Appearance38
			'
			'Appearance40
			'
			Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'Infragistics_Win_UltraWinGrid_UltraGridColumn3
			'
			Infragistics_Win_UltraWinGrid_UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Infragistics_Win_UltraWinGrid_UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			Infragistics_Win_UltraWinGrid_UltraGridColumn3.Header.Caption = StringResources.vwAddressAddressLine2Description
			Infragistics_Win_UltraWinGrid_UltraGridColumn3.Width = 296
			Infragistics_Win_UltraWinGrid_UltraGridColumn3.Format = ""
			Infragistics_Win_UltraWinGrid_UltraGridColumn3.CellAppearance = Appearance40
			'
			'Appearance42
			'
			Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'Infragistics_Win_UltraWinGrid_UltraGridColumn4
			'
			Infragistics_Win_UltraWinGrid_UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Infragistics_Win_UltraWinGrid_UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			Infragistics_Win_UltraWinGrid_UltraGridColumn4.Header.Caption = StringResources.vwAddressSuburbNameDescription
			Infragistics_Win_UltraWinGrid_UltraGridColumn4.Width = 296
			Infragistics_Win_UltraWinGrid_UltraGridColumn4.Format = ""
			Infragistics_Win_UltraWinGrid_UltraGridColumn4.CellAppearance = Appearance42
			'
			'Appearance44
			'
			Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'Infragistics_Win_UltraWinGrid_UltraGridColumn5
			'
			Infragistics_Win_UltraWinGrid_UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Infragistics_Win_UltraWinGrid_UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			Infragistics_Win_UltraWinGrid_UltraGridColumn5.Header.Caption = StringResources.vwAddressPostcodeNumberDescription
			Infragistics_Win_UltraWinGrid_UltraGridColumn5.Width = 296
			Infragistics_Win_UltraWinGrid_UltraGridColumn5.Format = ""
			Infragistics_Win_UltraWinGrid_UltraGridColumn5.CellAppearance = Appearance44
			'
			'Appearance46
			'
			Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'Infragistics_Win_UltraWinGrid_UltraGridColumn6
			'
			Infragistics_Win_UltraWinGrid_UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Infragistics_Win_UltraWinGrid_UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			Infragistics_Win_UltraWinGrid_UltraGridColumn6.Header.Caption = StringResources.vwAddressStateNameDescription
			Infragistics_Win_UltraWinGrid_UltraGridColumn6.Width = 296
			Infragistics_Win_UltraWinGrid_UltraGridColumn6.Format = ""
			Infragistics_Win_UltraWinGrid_UltraGridColumn6.CellAppearance = Appearance46
			'
			'Appearance48
			'
			Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'Infragistics_Win_UltraWinGrid_UltraGridColumn7
			'
			Infragistics_Win_UltraWinGrid_UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Infragistics_Win_UltraWinGrid_UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			Infragistics_Win_UltraWinGrid_UltraGridColumn7.Header.Caption = StringResources.vwAddressCountryNameDescription
			Infragistics_Win_UltraWinGrid_UltraGridColumn7.Width = 296
			Infragistics_Win_UltraWinGrid_UltraGridColumn7.Format = ""
			Infragistics_Win_UltraWinGrid_UltraGridColumn7.CellAppearance = Appearance48
			'
			'Appearance54
			'
			Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			Appearance54.TextHAlign = Infragistics.Win.HAlign.Right
			'
			'Infragistics_Win_UltraWinGrid_UltraGridColumn8
			'
			Infragistics_Win_UltraWinGrid_UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			Infragistics_Win_UltraWinGrid_UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			Infragistics_Win_UltraWinGrid_UltraGridColumn8.Header.Caption = StringResources.vwAddressAddressTypeIDDescription
			Infragistics_Win_UltraWinGrid_UltraGridColumn8.Width = 119
			Infragistics_Win_UltraWinGrid_UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnnnnnn"
			Infragistics_Win_UltraWinGrid_UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			Infragistics_Win_UltraWinGrid_UltraGridColumn8.Format = ""
			Infragistics_Win_UltraWinGrid_UltraGridColumn8.CellAppearance = Appearance54
			Infragistics_Win_UltraWinGrid_UltraGridBand.Columns.Add(Infragistics_Win_UltraWinGrid_UltraGridColumn)
			Infragistics_Win_UltraWinGrid_UltraGridColumn.Header.VisiblePosition = 0
			Infragistics_Win_UltraWinGrid_UltraGridBand.Columns.Add(Infragistics_Win_UltraWinGrid_UltraGridColumn9)
			Infragistics_Win_UltraWinGrid_UltraGridColumn9.Header.VisiblePosition = 1
			Infragistics_Win_UltraWinGrid_UltraGridBand.Columns.Add(Infragistics_Win_UltraWinGrid_UltraGridColumn2)
			Infragistics_Win_UltraWinGrid_UltraGridColumn2.Header.VisiblePosition = 2
			Infragistics_Win_UltraWinGrid_UltraGridBand.Columns.Add(Infragistics_Win_UltraWinGrid_UltraGridColumn3)
			Infragistics_Win_UltraWinGrid_UltraGridColumn3.Header.VisiblePosition = 3
			Infragistics_Win_UltraWinGrid_UltraGridBand.Columns.Add(Infragistics_Win_UltraWinGrid_UltraGridColumn4)
			Infragistics_Win_UltraWinGrid_UltraGridColumn4.Header.VisiblePosition = 4
			Infragistics_Win_UltraWinGrid_UltraGridBand.Columns.Add(Infragistics_Win_UltraWinGrid_UltraGridColumn5)
			Infragistics_Win_UltraWinGrid_UltraGridColumn5.Header.VisiblePosition = 5
			Infragistics_Win_UltraWinGrid_UltraGridBand.Columns.Add(Infragistics_Win_UltraWinGrid_UltraGridColumn6)
			Infragistics_Win_UltraWinGrid_UltraGridColumn6.Header.VisiblePosition = 6
			Infragistics_Win_UltraWinGrid_UltraGridBand.Columns.Add(Infragistics_Win_UltraWinGrid_UltraGridColumn7)
			Infragistics_Win_UltraWinGrid_UltraGridColumn7.Header.VisiblePosition = 7
			Infragistics_Win_UltraWinGrid_UltraGridBand.Columns.Add(Infragistics_Win_UltraWinGrid_UltraGridColumn8)
			Infragistics_Win_UltraWinGrid_UltraGridColumn8.Header.VisiblePosition = 8
			'
			'userControlDataGridvwAddress
			'
			Me.userControlDataGridvwAddress.Visible = True
			Me.userControlDataGridvwAddress.Location = New System.Drawing.Point(0, 0)
			Me.userControlDataGridvwAddress.Name = "userControlDataGridvwAddress"
			Me.userControlDataGridvwAddress.Tag = "xAddresses"
			Me.userControlDataGridvwAddress.Size = New System.Drawing.Size(512, 324)
			Me.userControlDataGridvwAddress.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
			Me.userControlDataGridvwAddress.Dock = System.Windows.Forms.DockStyle.Fill
			Me.userControlDataGridvwAddress.FillAtStartup = False
			Me.userControlDataGridvwAddress.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
			AddHandler Me.userControlDataGridvwAddress.InitializeRow, AddressOf Me.vwAddressUserDataGrid_InitializeRow
			Me.userControlDataGridvwAddress.DisplayLayout.BandsSerializer.Add(Infragistics_Win_UltraWinGrid_UltraGridBand)

			Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwAddress})
			Me.Name = "vwAddressUserDataGrid"
			Me.Size = New System.Drawing.Size(512, 324)
			AddHandler Load, AddressOf Me.vwAddressUserDataGrid_Load
			CType(Me.userControlDataGridvwAddress, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ResumeLayout(False)
		End Sub

	End Class
End Namespace
