Namespace SmartParts
Partial Public Class aConstructionCodesUserDataGrid
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer = Nothing

	Private userControlDataGridaConstructionCodes As NetAdvantage.Controls.aConstructionCodesDataGrid

	Private Sub InitializeComponent()
		Me.userControlDataGridaConstructionCodes = New NetAdvantage.Controls.aConstructionCodesDataGrid()
		CType(Me.userControlDataGridaConstructionCodes, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aConstructionCodes", -1)
		Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ConstructionCodeID")
		Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ConstructionCodeDescription")
        Me.SuspendLayout()
        '
        'userControlDataGridaConstructionCodes
        '
        Band0.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn16})
        Me.userControlDataGridaConstructionCodes.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.userControlDataGridaConstructionCodes.DisplayLayout.BandsSerializer.AddRange(New Object() {Band0})
        Me.userControlDataGridaConstructionCodes.DisplayLayout.GroupByBox.Hidden = True
        Me.userControlDataGridaConstructionCodes.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.userControlDataGridaConstructionCodes.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.userControlDataGridaConstructionCodes.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.userControlDataGridaConstructionCodes.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.userControlDataGridaConstructionCodes.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.userControlDataGridaConstructionCodes.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.userControlDataGridaConstructionCodes.TabIndex = 5
        Me.userControlDataGridaConstructionCodes.Visible = True
        '
        'aConstructionCodesUserDataGrid
        '
        Me.Name = "aConstructionCodesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaConstructionCodes.Visible = True
        Me.userControlDataGridaConstructionCodes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaConstructionCodes.Name = "userControlDataGridaConstructionCodes"
        Me.userControlDataGridaConstructionCodes.Tag = "aConstructionCodes"
        Me.userControlDataGridaConstructionCodes.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaConstructionCodes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaConstructionCodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaConstructionCodes.FillAtStartup = False
        Me.userControlDataGridaConstructionCodes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaConstructionCodes.InitializeRow, AddressOf Me.aConstructionCodesUserDataGrid_InitializeRow
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaConstructionCodes})
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Dim aConstructionCodeIDTextAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        aConstructionCodeIDTextAppearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.CellAppearance = aConstructionCodeIDTextAppearance1
        UltraGridColumn1.Header.Caption = StringResources.aConstructionCodesConstructionCodeIDDescription
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.Width = 153
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.CellAppearance = New Infragistics.Win.Appearance()
        UltraGridColumn16.Header.Caption = StringResources.aConstructionCodesConstructionCodeDescriptionDescription
        UltraGridColumn16.Format = ""
        UltraGridColumn16.Width = 296
        UltraGridColumn16.Header.VisiblePosition = 0
        Me.Name = "aConstructionCodesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aConstructionCodesUserDataGrid_Load
        CType(Me.userControlDataGridaConstructionCodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
