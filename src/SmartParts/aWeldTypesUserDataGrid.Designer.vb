Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class aWeldTypesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer = Nothing

  Private userControlDataGridaWeldTypes As NetAdvantage.Controls.aWeldTypesDataGrid

  'Required by the Control Designer
  'Do not modify it using the code editor.
  Private Sub InitializeComponent()
    Me.userControlDataGridaWeldTypes = New NetAdvantage.Controls.aWeldTypesDataGrid()
    CType(Me.userControlDataGridaWeldTypes, System.ComponentModel.ISupportInitialize).BeginInit()
    Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWeldTypes", -1)
    Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldTypeID")
    Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldTypeDescription")
    Me.SuspendLayout()
    '
    'userControlDataGridaWeldTypes
    '
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.userControlDataGridaWeldTypes.Visible = True
    Me.userControlDataGridaWeldTypes.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridaWeldTypes.Name = "userControlDataGridaWeldTypes"
    Me.userControlDataGridaWeldTypes.Tag = "aWeldTypes"
    Me.userControlDataGridaWeldTypes.Size = New System.Drawing.Size(512, 324)
    Me.userControlDataGridaWeldTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.userControlDataGridaWeldTypes.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridaWeldTypes.FillAtStartup = False
    Me.userControlDataGridaWeldTypes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    Me.userControlDataGridaWeldTypes.UseTextBoxControlAsEditor = False
    AddHandler Me.userControlDataGridaWeldTypes.InitializeRow, AddressOf Me.aWeldTypesUserDataGrid_InitializeRow
    UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
    UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
    UltraGridColumn1.Header.Caption = StringResources.aWeldTypesWeldTypeIDDescription
    UltraGridColumn1.Width = 99
    Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
    UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
    UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    UltraGridColumn1.Format = ""
    UltraGridColumn1.CellAppearance = Appearance1
    UltraGridColumn1.Hidden = True
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
    UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
    UltraGridColumn2.Header.Caption = StringResources.aWeldTypesWeldTypeDescriptionDescription
    UltraGridColumn2.Width = 296
    UltraGridColumn2.Format = ""
    UltraGridColumn2.CellAppearance = Appearance2
    Band0.Columns.Add(UltraGridColumn2)
    UltraGridColumn2.Header.VisiblePosition = 0
    Band0.Columns.Add(UltraGridColumn1)
    UltraGridColumn1.Header.VisiblePosition = 1
    Me.userControlDataGridaWeldTypes.DisplayLayout.BandsSerializer.Add(Band0)
    '
    'aWeldTypesUserDataGrid
    '
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaWeldTypes})
    Me.Name = "aWeldTypesUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    CType(Me.userControlDataGridaWeldTypes, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
End Namespace
