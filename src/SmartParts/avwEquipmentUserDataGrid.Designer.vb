Option Strict Off
Option Explicit On
Imports DeKlarit.Resources
Namespace SmartParts
Partial Public Class avwEquipmentUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region  "Windows Form Designer generated code "
    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private userControlDataGridavwEquipment As NetAdvantage.Controls.avwEquipmentDataGrid
	Private Sub InitializeComponent()
        Me.userControlDataGridavwEquipment = New NetAdvantage.Controls.avwEquipmentDataGrid()
        CType(Me.userControlDataGridavwEquipment, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aEquipment", -1)
        Dim EquipmentIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentID")
        Dim EquipmentCodeColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentCode")
        Dim EquipmentDescriptionColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentDescription")
        Dim EquipmentRateColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentRate")
        Dim EquipmentIsActiveColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EquipmentIsActive")
        Me.SuspendLayout()
        '
        'ultUserControlDataGridavwEquipmentEquipmentID
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        EquipmentIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        EquipmentIDColumn.Header.Caption = StringResources.avwEquipmentEquipmentIDDescription
        EquipmentIDColumn.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        EquipmentIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
        EquipmentIDColumn.PromptChar = " "c
        EquipmentIDColumn.Format = ""
        EquipmentIDColumn.CellAppearance = Appearance1
        '
        'ultUserControlDataGridavwEquipmentEquipmentCode
        '
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        EquipmentCodeColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentCodeColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        EquipmentCodeColumn.Header.Caption = StringResources.avwEquipmentEquipmentCodeDescription
        EquipmentCodeColumn.Width = 296
        EquipmentCodeColumn.Format = ""
        EquipmentCodeColumn.CellAppearance = Appearance2
        '
        'ultUserControlDataGridavwEquipmentEquipmentDescription
        '
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        EquipmentDescriptionColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentDescriptionColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        EquipmentDescriptionColumn.Header.Caption = StringResources.avwEquipmentEquipmentDescriptionDescription
        EquipmentDescriptionColumn.Width = 296
        EquipmentDescriptionColumn.Format = ""
        EquipmentDescriptionColumn.CellAppearance = Appearance3
        '
        'ultUserControlDataGridavwEquipmentEquipmentRate
        '
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        EquipmentRateColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentRateColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        EquipmentRateColumn.Header.Caption = StringResources.avwEquipmentEquipmentRateDescription
        EquipmentRateColumn.Width = 116
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        EquipmentRateColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        EquipmentRateColumn.PromptChar = " "c
        EquipmentRateColumn.Format = "F2"
        EquipmentRateColumn.CellAppearance = Appearance4
        '
        'ultUserControlDataGridavwEquipmentEquipmentIsActive
        '
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        EquipmentIsActiveColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        EquipmentIsActiveColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        EquipmentIsActiveColumn.Header.Caption = StringResources.avwEquipmentEquipmentIsActiveDescription
        EquipmentIsActiveColumn.Width = 149
        EquipmentIsActiveColumn.Format = ""
        EquipmentIsActiveColumn.CellAppearance = Appearance5
        UltraGridBand1.Columns.Add(EquipmentIDColumn)
        EquipmentIDColumn.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(EquipmentCodeColumn)
        EquipmentCodeColumn.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(EquipmentDescriptionColumn)
        EquipmentDescriptionColumn.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(EquipmentRateColumn)
        EquipmentRateColumn.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(EquipmentIsActiveColumn)
        EquipmentIsActiveColumn.Header.VisiblePosition = 4
        '
        'UserControlDataGridavwEquipment
        '
        Me.userControlDataGridavwEquipment.Visible = True
        Me.userControlDataGridavwEquipment.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwEquipment.Name = "userControlDataGridavwEquipment"
        Me.userControlDataGridavwEquipment.Tag = "aEquipment"
        Me.userControlDataGridavwEquipment.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwEquipment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwEquipment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwEquipment.FillAtStartup = False
        Me.userControlDataGridavwEquipment.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwEquipment.InitializeRow, AddressOf avwEquipmentUserDataGrid_InitializeRow
        Me.userControlDataGridavwEquipment.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'avwEquipmentUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwEquipment})
        Me.Name = "avwEquipmentUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwEquipmentUserDataGrid_Load
        CType(Me.userControlDataGridavwEquipment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
End Namespace
