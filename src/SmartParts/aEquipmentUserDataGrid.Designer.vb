Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Class aEquipmentUserDataGrid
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private userControlDataGridaEquipment As NetAdvantage.Controls.aEquipmentDataGrid
    Private Sub InitializeComponent()
        Me.userControlDataGridaEquipment = New NetAdvantage.Controls.aEquipmentDataGrid
        CType(Me.userControlDataGridaEquipment, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim aEquipment_Band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aEquipment", -1)
        Dim EquipmentID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentID")
        Dim EquipmentCode_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentCode")
        Dim EquipmentDescription_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentDescription")
        Dim EquipmentIsActive_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentIsActive")
        Dim EquipmentRate_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentRate")
        Me.SuspendLayout()

        Dim EquipmentID_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        EquipmentID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
        EquipmentID_Column.Header.Caption = NetAdvantage.StringResources.aEquipmentEquipmentIDDescription
        EquipmentID_Column.Width = 99
        EquipmentID_Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        EquipmentID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        EquipmentID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        EquipmentID_Column.Format = ""
        EquipmentID_Column.CellAppearance = EquipmentID_Appearance
        EquipmentID_Column.Hidden = True
        Dim EquipmentCode_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        EquipmentCode_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentCode_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
        EquipmentCode_Column.Header.Caption = NetAdvantage.StringResources.aEquipmentEquipmentCodeDescription
        EquipmentCode_Column.Width = 296
        EquipmentCode_Column.Format = ""
        EquipmentCode_Column.CellAppearance = EquipmentCode_Appearance
        Dim EquipmentDescription_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        EquipmentDescription_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentDescription_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
        EquipmentDescription_Column.Header.Caption = NetAdvantage.StringResources.aEquipmentEquipmentDescriptionDescription
        EquipmentDescription_Column.Width = 296
        EquipmentDescription_Column.Format = ""
        EquipmentDescription_Column.CellAppearance = EquipmentDescription_Appearance
        Dim EquipmentIsActive_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        EquipmentIsActive_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentIsActive_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
        EquipmentIsActive_Column.Header.Caption = NetAdvantage.StringResources.aEquipmentEquipmentIsActiveDescription
        EquipmentIsActive_Column.Width = 149
        EquipmentIsActive_Column.Format = ""
        EquipmentIsActive_Column.CellAppearance = EquipmentIsActive_Appearance
        Dim EquipmentRate_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        EquipmentRate_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentRate_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
        EquipmentRate_Column.Header.Caption = NetAdvantage.StringResources.aEquipmentEquipmentRateDescription
        EquipmentRate_Column.Width = 116
        EquipmentRate_Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        EquipmentRate_Column.MaskInput = "{LOC}-nnnnnnnn.nn"
        EquipmentRate_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        EquipmentRate_Column.Format = "F2"
        EquipmentRate_Column.CellAppearance = EquipmentRate_Appearance
        aEquipment_Band_0.Columns.Add(EquipmentCode_Column)
        EquipmentCode_Column.Header.VisiblePosition = 0
        aEquipment_Band_0.Columns.Add(EquipmentDescription_Column)
        EquipmentDescription_Column.Header.VisiblePosition = 1
        aEquipment_Band_0.Columns.Add(EquipmentIsActive_Column)
        EquipmentIsActive_Column.Header.VisiblePosition = 2
        aEquipment_Band_0.Columns.Add(EquipmentRate_Column)
        EquipmentRate_Column.Header.VisiblePosition = 3
        aEquipment_Band_0.Columns.Add(EquipmentID_Column)
        EquipmentID_Column.Header.VisiblePosition = 4
        Me.userControlDataGridaEquipment.Visible = True
        Me.userControlDataGridaEquipment.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaEquipment.Name = "userControlDataGridaEquipment"
        Me.userControlDataGridaEquipment.Tag = "aEquipment"
        Me.userControlDataGridaEquipment.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaEquipment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaEquipment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaEquipment.FillAtStartup = False
        Me.userControlDataGridaEquipment.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaEquipment.InitializeRow, AddressOf Me.aEquipmentUserDataGrid_InitializeRow
        Me.userControlDataGridaEquipment.DisplayLayout.BandsSerializer.Add(aEquipment_Band_0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaEquipment})
        Me.Name = "aEquipmentUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aEquipmentUserDataGrid_Load
        CType(Me.userControlDataGridaEquipment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
