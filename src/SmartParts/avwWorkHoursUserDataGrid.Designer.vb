Namespace SmartParts
Partial Public Class avwWorkHoursUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridavwWorkHours As NetAdvantage.Controls.avwWorkHoursDataGrid

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
    Me.userControlDataGridavwWorkHours = New NetAdvantage.Controls.avwWorkHoursDataGrid()
    CType(Me.userControlDataGridavwWorkHours, System.ComponentModel.ISupportInitialize).BeginInit()
    Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWorkHours", -1)
    Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourID")
    Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourDate")
    Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourTask")
    Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeDescription")
    Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourQuantity")
    Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourName")
    Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.SuspendLayout()
    '
    'userControlDataGridavwWorkHours
    '
    UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    UltraGridColumn1.Header.Caption = StringResources.avwWorkHoursWorkHourIDDescription
    UltraGridColumn1.Width = 99
    Appearance34.TextHAlign = Infragistics.Win.HAlign.Right
    UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
    UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    UltraGridColumn1.Format = ""
    UltraGridColumn1.CellAppearance = Appearance34
    UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    UltraGridColumn27.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    UltraGridColumn27.Header.Caption = StringResources.avwWorkHoursWorkHourDateDescription
    UltraGridColumn27.Width = 114
    UltraGridColumn27.MinValue = New Date(CType(0, Long))
    UltraGridColumn27.MaxValue = New Date(CType(3155378975999999999, Long))
    UltraGridColumn27.Format = "d"
    UltraGridColumn27.CellAppearance = Appearance35
    UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    UltraGridColumn28.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    UltraGridColumn28.Header.Caption = StringResources.avwWorkHoursWorkHourTaskDescription
    UltraGridColumn28.Width = 296
    UltraGridColumn28.Format = ""
    UltraGridColumn28.CellAppearance = Appearance36
    UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    UltraGridColumn26.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    UltraGridColumn26.Header.Caption = StringResources.avwWorkHoursChargeTypeDescriptionDescription
    UltraGridColumn26.Width = 296
    UltraGridColumn26.Format = ""
    UltraGridColumn26.CellAppearance = Appearance37
    UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    UltraGridColumn29.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    UltraGridColumn29.Header.Caption = StringResources.avwWorkHoursWorkHourQuantityDescription
    UltraGridColumn29.Width = 139
    Appearance38.TextHAlign = Infragistics.Win.HAlign.Right
    UltraGridColumn29.MaskInput = "{LOC}-nnnnn"
    UltraGridColumn29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    UltraGridColumn29.Format = ""
    UltraGridColumn29.CellAppearance = Appearance38
    UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    UltraGridColumn30.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    UltraGridColumn30.Header.Caption = StringResources.avwWorkHoursWorkHourNameDescription
    UltraGridColumn30.Width = 296
    UltraGridColumn30.Format = ""
    UltraGridColumn30.CellAppearance = Appearance39
    UltraGridBand1.Columns.Add(UltraGridColumn1)
    UltraGridColumn1.Header.VisiblePosition = 0
    UltraGridBand1.Columns.Add(UltraGridColumn27)
    UltraGridColumn27.Header.VisiblePosition = 1
    UltraGridBand1.Columns.Add(UltraGridColumn28)
    UltraGridColumn28.Header.VisiblePosition = 2
    UltraGridBand1.Columns.Add(UltraGridColumn26)
    UltraGridColumn26.Header.VisiblePosition = 3
    UltraGridBand1.Columns.Add(UltraGridColumn29)
    UltraGridColumn29.Header.VisiblePosition = 4
    UltraGridBand1.Columns.Add(UltraGridColumn30)
    UltraGridColumn30.Header.VisiblePosition = 5
    Me.userControlDataGridavwWorkHours.Visible = True
    Me.userControlDataGridavwWorkHours.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridavwWorkHours.Name = "userControlDataGridavwWorkHours"
    Me.userControlDataGridavwWorkHours.Tag = "aWorkHours"
    Me.userControlDataGridavwWorkHours.Size = New System.Drawing.Size(512, 324)
    Me.userControlDataGridavwWorkHours.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.userControlDataGridavwWorkHours.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridavwWorkHours.FillAtStartup = False
    Me.userControlDataGridavwWorkHours.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    '
    'avwWorkHoursUserDataGrid
    '
    AddHandler Me.userControlDataGridavwWorkHours.InitializeRow, AddressOf Me.avwWorkHoursUserDataGrid_InitializeRow
    Me.userControlDataGridavwWorkHours.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwWorkHours})
    Me.Name = "avwWorkHoursUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler Load, AddressOf Me.avwWorkHoursUserDataGrid_Load
    CType(Me.userControlDataGridavwWorkHours, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
End Namespace
