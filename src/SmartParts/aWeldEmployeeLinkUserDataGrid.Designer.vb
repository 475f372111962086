Imports System
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Drawing

Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Public Class aWeldEmployeeLinkUserDataGrid
	Inherits UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridaWeldEmployeeLink As NetAdvantage.Controls.aWeldEmployeeLinkDataGrid

#Region " Dispose Managed "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (components IsNot Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Initilize Component "

    Private Sub InitializeComponent()
        Me.userControlDataGridaWeldEmployeeLink = New NetAdvantage.Controls.aWeldEmployeeLinkDataGrid
        CType(Me.userControlDataGridaWeldEmployeeLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWeldEmployeeLink", -1)
		Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldEmployeeLinkID")
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldEmployeeLinkEmployeeID")
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldEmployeeLinkProcessID")
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldEmployeeLinkPassID")
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Me.SuspendLayout()
		'
		'Appearance6
		'
		UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.aWeldEmployeeLinkWeldEmployeeLinkIDDescription
        UltraGridColumn7.Width = 159
		Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn7.Format = ""
		UltraGridColumn7.CellAppearance = Appearance6
		UltraGridColumn7.Hidden = true
		'
		'Appearance5
		'
		UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = StringResources.aWeldEmployeeLinkWeldIDDescription
        UltraGridColumn8.Width = 99
		Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn8.Format = ""
		UltraGridColumn8.CellAppearance = Appearance5
		'
		'Appearance10
		'
		UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = StringResources.aWeldEmployeeLinkWeldEmployeeLinkEmployeeIDDescription
        UltraGridColumn9.Width = 220
		Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn9.Format = ""
		UltraGridColumn9.CellAppearance = Appearance10
		'
		'Appearance11
		'
		UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = StringResources.aWeldEmployeeLinkWeldEmployeeLinkProcessIDDescription
        UltraGridColumn10.Width = 213
		Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn10.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn10.Format = ""
		UltraGridColumn10.CellAppearance = Appearance11
		'
		'Appearance12
		'
		UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
		UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Caption = StringResources.aWeldEmployeeLinkWeldEmployeeLinkPassIDDescription
        UltraGridColumn11.Width = 193
		Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn11.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn11.Format = ""
		UltraGridColumn11.CellAppearance = Appearance12
		UltraGridBand1.Columns.AddRange(New Infragistics.Win.UltraWinGrid.UltraGridColumn() {UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn7})
		UltraGridColumn8.Header.VisiblePosition = 0
		UltraGridColumn9.Header.VisiblePosition = 1
		UltraGridColumn10.Header.VisiblePosition = 2
		UltraGridColumn11.Header.VisiblePosition = 3
		UltraGridColumn7.Header.VisiblePosition = 4
        Me.userControlDataGridaWeldEmployeeLink.Visible = True
        Me.userControlDataGridaWeldEmployeeLink.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaWeldEmployeeLink.Name = "userControlDataGridaWeldEmployeeLink"
        Me.userControlDataGridaWeldEmployeeLink.Tag = "aWeldEmployeeLink"
        Me.userControlDataGridaWeldEmployeeLink.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaWeldEmployeeLink.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaWeldEmployeeLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaWeldEmployeeLink.FillAtStartup = False
		Me.userControlDataGridaWeldEmployeeLink.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
		AddHandler Me.userControlDataGridaWeldEmployeeLink.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.aWeldEmployeeLinkUserDataGrid_InitializeRow)
		Me.userControlDataGridaWeldEmployeeLink.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaWeldEmployeeLink})
        Me.Name = "aWeldEmployeeLinkUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Me.Load, New System.EventHandler(AddressOf Me.aWeldEmployeeLinkUserDataGrid_Load)
        CType(Me.userControlDataGridaWeldEmployeeLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub

#End Region

End Class
End Namespace
