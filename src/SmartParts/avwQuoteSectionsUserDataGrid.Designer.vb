Option Strict Off
Option Explicit On

Imports NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid
Namespace SmartParts
Partial Class avwQuoteSectionsUserDataGrid
	Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridavwQuoteSections As avwQuoteSectionsDataGrid

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridavwQuoteSections = New NetAdvantage.Controls.avwQuoteSectionsDataGrid()
        CType(Me.userControlDataGridavwQuoteSections, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuoteSections", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSectionID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSectionDescription")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSectionCode")
        Me.SuspendLayout()
        '
        'userControlDataGridavwQuoteSections
        '
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = Global.NetAdvantage.StringResources.avwQuoteSectionsQuoteSectionIDDescription
        UltraGridColumn1.Width = 126
        Appearance32.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance32
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = Global.NetAdvantage.StringResources.avwQuoteSectionsQuoteSectionDescriptionDescription
        UltraGridColumn2.Width = 296
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance1
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = Global.NetAdvantage.StringResources.avwQuoteSectionsQuoteSectionCodeDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance2
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 2
        Me.userControlDataGridavwQuoteSections.Visible = True
        Me.userControlDataGridavwQuoteSections.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwQuoteSections.Name = "userControlDataGridavwQuoteSections"
        Me.userControlDataGridavwQuoteSections.Tag = "aQuoteSections"
        Me.userControlDataGridavwQuoteSections.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwQuoteSections.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwQuoteSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwQuoteSections.FillAtStartup = False
        Me.userControlDataGridavwQuoteSections.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'avwQuoteSectionsUserDataGrid
        '
        AddHandler Me.userControlDataGridavwQuoteSections.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.avwQuoteSectionsUserDataGrid_InitializeRow)
        Me.userControlDataGridavwQuoteSections.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwQuoteSections})
        Me.Name = "avwQuoteSectionsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwQuoteSectionsUserDataGrid_Load)
        CType(Me.userControlDataGridavwQuoteSections, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
