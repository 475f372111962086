Option Strict On
Option Explicit On 

Imports System
Imports NetAdvantage.StringResources

Namespace SmartParts
Partial Public Class avwMaterialsUserDataGrid
	Inherits System.Windows.Forms.UserControl
	Private components As System.ComponentModel.IContainer = Nothing
	Private userControlDataGridavwMaterials As NetAdvantage.Controls.avwMaterialsDataGrid

#Region "Windows Form Designer generated code"
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private Sub InitializeComponent()
		Me.userControlDataGridavwMaterials = New NetAdvantage.Controls.avwMaterialsDataGrid
		CType(Me.userControlDataGridavwMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim aMaterials As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aMaterials", -1)
		Dim MaterialID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaterialID")
		Dim MaterialDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaterialDescription")
		Me.SuspendLayout()
		'
		'MaterialID
		'
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		MaterialID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		MaterialID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		MaterialID.Header.Caption = avwMaterialsMaterialIDDescription
		MaterialID.Width = 99
		Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
		MaterialID.MaskInput = "{LOC}-nnnnnnnnnnnn"
		MaterialID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		MaterialID.Format = ""
		MaterialID.CellAppearance = Appearance1
		'
		'MaterialDescription
		'
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		MaterialDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		MaterialDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		MaterialDescription.Header.Caption = avwMaterialsMaterialDescriptionDescription
		MaterialDescription.Width = 296
		MaterialDescription.Format = ""
		MaterialDescription.CellAppearance = Appearance2
		aMaterials.Columns.Add(MaterialID)
		MaterialID.Header.VisiblePosition = 0
		aMaterials.Columns.Add(MaterialDescription)
		MaterialDescription.Header.VisiblePosition = 1
		Me.userControlDataGridavwMaterials.Visible = True
		Me.userControlDataGridavwMaterials.Location = New System.Drawing.Point(0, 0)
		Me.userControlDataGridavwMaterials.Name = "userControlDataGridavwMaterials"
		Me.userControlDataGridavwMaterials.Tag = "aMaterials"
		Me.userControlDataGridavwMaterials.Size = New System.Drawing.Size(512, 324)
		Me.userControlDataGridavwMaterials.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.userControlDataGridavwMaterials.Dock = System.Windows.Forms.DockStyle.Fill
		Me.userControlDataGridavwMaterials.FillAtStartup = False
		Me.userControlDataGridavwMaterials.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
		AddHandler Me.userControlDataGridavwMaterials.InitializeRow, AddressOf avwMaterialsUserDataGrid_InitializeRow
		Me.userControlDataGridavwMaterials.DisplayLayout.BandsSerializer.Add(aMaterials)
		'
		'avwMaterialsUserDataGrid
		'
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwMaterials})
		Me.Name = "avwMaterialsUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Load, AddressOf avwMaterialsUserDataGrid_Load
		CType(Me.userControlDataGridavwMaterials, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region

End Class
End Namespace
