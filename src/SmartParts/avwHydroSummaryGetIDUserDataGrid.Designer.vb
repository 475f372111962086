Imports System.ComponentModel

Imports DeKlarit.Resources
Imports DeKlarit.Win.Resources
Imports DeKlarit.Win.Helper
Imports DeKlaritLibrary.Windows
Imports NetAdvantage.Controls

Namespace SmartParts

Partial Public Class avwHydroSummaryGetIDUserDataGrid
    Inherits System.Windows.Forms.UserControl
#Region " Component Designer generated code "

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

    Private Sub InitializeComponent()
        Me.userControlDataGridavwHydroSummaryGetID = New NetAdvantage.Controls.avwHydroSummaryGetIDDataGrid()
        CType(Me.userControlDataGridavwHydroSummaryGetID, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim avwHydroSummaryGetIDDataGridBand0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aHydroSummary", -1)
        Dim HydroSummaryID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryID")
        Dim HydroSummaryCharge As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroSummaryCharge")
        Me.SuspendLayout()
        '
        'userControlDataGridavwHydroSummaryGetID
        '
        Me.userControlDataGridavwHydroSummaryGetID.Visible = True
        Me.userControlDataGridavwHydroSummaryGetID.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwHydroSummaryGetID.Name = "userControlDataGridavwHydroSummaryGetID"
        Me.userControlDataGridavwHydroSummaryGetID.Tag = "aHydroSummary"
        Me.userControlDataGridavwHydroSummaryGetID.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwHydroSummaryGetID.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwHydroSummaryGetID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwHydroSummaryGetID.FillAtStartup = False
        Me.userControlDataGridavwHydroSummaryGetID.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwHydroSummaryGetID.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.avwHydroSummaryGetIDUserDataGrid_InitializeRow)
        '
        'avwHydroSummaryGetIDDataGridBand0
        '
        HydroSummaryID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        HydroSummaryID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        HydroSummaryID.Header.Caption = StringResources.avwHydroSummaryGetIDHydroSummaryIDDescription
        HydroSummaryID.Width = 126
        Dim avwHydroSummaryGetIDAppearance0 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        avwHydroSummaryGetIDAppearance0.TextHAlign = Infragistics.Win.HAlign.Right
        HydroSummaryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        HydroSummaryID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        HydroSummaryID.Format = ""
        HydroSummaryID.CellAppearance = avwHydroSummaryGetIDAppearance0
        HydroSummaryCharge.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        HydroSummaryCharge.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        HydroSummaryCharge.Header.Caption = StringResources.avwHydroSummaryGetIDHydroSummaryChargeDescription
        HydroSummaryCharge.Width = 156
        Dim avwHydroSummaryGetIDAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        avwHydroSummaryGetIDAppearance1.TextHAlign = Infragistics.Win.HAlign.Right
        HydroSummaryCharge.MaskInput = "{LOC}-nnnnnnnn.nn"
        HydroSummaryCharge.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        HydroSummaryCharge.Format = "F2"
        HydroSummaryCharge.CellAppearance = avwHydroSummaryGetIDAppearance1
        avwHydroSummaryGetIDDataGridBand0.Columns.Add(HydroSummaryID)
        HydroSummaryID.Header.VisiblePosition = 0
        avwHydroSummaryGetIDDataGridBand0.Columns.Add(HydroSummaryCharge)
        HydroSummaryCharge.Header.VisiblePosition = 1
        Me.userControlDataGridavwHydroSummaryGetID.DisplayLayout.BandsSerializer.Add(avwHydroSummaryGetIDDataGridBand0)
        '
        'avwHydroSummaryGetIDUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwHydroSummaryGetID})
        Me.Name = "avwHydroSummaryGetIDUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwHydroSummaryGetIDUserDataGrid_Load)
        CType(Me.userControlDataGridavwHydroSummaryGetID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridavwHydroSummaryGetID As avwHydroSummaryGetIDDataGrid

#End Region
End Class
End Namespace
