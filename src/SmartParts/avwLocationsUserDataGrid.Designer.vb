Namespace SmartParts
Partial Class avwLocationsUserDataGrid

	'UserControl overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    Private userControlDataGridavwLocations As Controls.avwLocationsDataGrid
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
        Me.userControlDataGridavwLocations = New Controls.avwLocationsDataGrid()
        CType(Me.userControlDataGridavwLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aLocations", -1)
        Dim LocationID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LocationID")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LocationDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LocationDescription")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'userControlDataGridavwLocations
        '
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        LocationID.CellAppearance = Appearance7
        LocationID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        LocationID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        LocationID.Header.Caption = StringResources.avwLocationsLocationIDDescription
        LocationID.Width = 99
        LocationID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        LocationID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        LocationID.Format = ""
        UltraGridBand2.Columns.Add(LocationID)
        LocationID.Header.VisiblePosition = 0
        LocationDescription.CellAppearance = Appearance11
        LocationDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        LocationDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        LocationDescription.Header.Caption = StringResources.avwLocationsLocationDescriptionDescription
        LocationDescription.Width = 296
        LocationDescription.Format = ""
        UltraGridBand2.Columns.Add(LocationDescription)
        LocationDescription.Header.VisiblePosition = 1
        Me.userControlDataGridavwLocations.Visible = True
        Me.userControlDataGridavwLocations.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwLocations.Name = "userControlDataGridavwLocations"
        Me.userControlDataGridavwLocations.Tag = "aLocations"
        Me.userControlDataGridavwLocations.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwLocations.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwLocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwLocations.FillAtStartup = False
        Me.userControlDataGridavwLocations.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwLocations.InitializeRow, AddressOf Me.avwLocationsUserDataGrid_InitializeRow
        Me.userControlDataGridavwLocations.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        '
        'avwLocationsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwLocations})
        Me.Name = "avwLocationsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwLocationsUserDataGrid_Load
        CType(Me.userControlDataGridavwLocations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
