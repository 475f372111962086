Namespace SmartParts
Partial Public Class avwHydroHoursUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Form.  
    'No lo modifique con el editor de código.
    Private Sub InitializeComponent()
        Me.userControlDataGridavwHydroHours = New NetAdvantage.Controls.avwHydroHoursDataGrid
        CType(Me.userControlDataGridavwHydroHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aHydroHours", -1)
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroHourID")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroHourDate")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroHourTask")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeDescription")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroHourQuantity")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroName")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'userControlDataGridavwHydroHours
        '
        Appearance32.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn29.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn29.Header.Caption = StringResources.avwHydroHoursHydroHourIDDescription
        UltraGridColumn29.Width = 105
        UltraGridColumn29.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn29.PromptChar = " "c
        UltraGridColumn29.Format = ""
        UltraGridColumn29.CellAppearance = Appearance32
        UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn30.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn30.Header.Caption = StringResources.avwHydroHoursHydroHourDateDescription
        UltraGridColumn30.Width = 121
        UltraGridColumn30.MinValue = New Date(CType(0, Long))
        UltraGridColumn30.MaxValue = Date.MaxValue
        UltraGridColumn30.Format = "d"
        UltraGridColumn30.CellAppearance = Appearance33
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn31.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn31.Header.Caption = StringResources.avwHydroHoursHydroHourTaskDescription
        UltraGridColumn31.Width = 296
        UltraGridColumn31.Format = ""
        UltraGridColumn31.CellAppearance = Appearance34
        UltraGridColumn32.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn32.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn32.Header.Caption = StringResources.avwHydroHoursChargeTypeDescriptionDescription
        UltraGridColumn32.Width = 296
        UltraGridColumn32.Format = ""
        UltraGridColumn32.CellAppearance = Appearance35
        Appearance36.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn33.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn33.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn33.Header.Caption = StringResources.avwHydroHoursHydroHourQuantityDescription
        UltraGridColumn33.Width = 146
        UltraGridColumn33.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn33.PromptChar = " "c
        UltraGridColumn33.Format = ""
        UltraGridColumn33.CellAppearance = Appearance36
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn34.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn34.Header.Caption = StringResources.avwHydroHoursHydroNameDescription
        UltraGridColumn34.Width = 296
        UltraGridColumn34.Format = ""
        UltraGridColumn34.CellAppearance = Appearance37
        UltraGridBand2.Columns.Add(UltraGridColumn29)
        UltraGridColumn29.Header.VisiblePosition = 0
        UltraGridBand2.Columns.Add(UltraGridColumn30)
        UltraGridColumn30.Header.VisiblePosition = 1
        UltraGridBand2.Columns.Add(UltraGridColumn31)
        UltraGridColumn31.Header.VisiblePosition = 2
        UltraGridBand2.Columns.Add(UltraGridColumn32)
        UltraGridColumn32.Header.VisiblePosition = 3
        UltraGridBand2.Columns.Add(UltraGridColumn33)
        UltraGridColumn33.Header.VisiblePosition = 4
        UltraGridBand2.Columns.Add(UltraGridColumn34)
        UltraGridColumn34.Header.VisiblePosition = 5
        Me.userControlDataGridavwHydroHours.Visible = True
        Me.userControlDataGridavwHydroHours.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwHydroHours.Name = "userControlDataGridavwHydroHours"
        Me.userControlDataGridavwHydroHours.Tag = "aHydroHours"
        Me.userControlDataGridavwHydroHours.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwHydroHours.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwHydroHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwHydroHours.FillAtStartup = False
        Me.userControlDataGridavwHydroHours.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwHydroHours.InitializeRow, AddressOf Me.avwHydroHoursUserDataGrid_InitializeRow
        Me.userControlDataGridavwHydroHours.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        '
        'avwHydroHoursUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwHydroHours})
        Me.Name = "avwHydroHoursUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwHydroHoursUserDataGrid_Load
        CType(Me.userControlDataGridavwHydroHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private userControlDataGridavwHydroHours As NetAdvantage.Controls.avwHydroHoursDataGrid

End Class
End Namespace
