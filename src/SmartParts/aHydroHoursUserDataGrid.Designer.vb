Namespace SmartParts
Partial Class aHydroHoursUserDataGrid

    'UserControl overrides dispose
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer = Nothing

    Private userControlDataGridaHydroHours As NetAdvantage.Controls.aHydroHoursDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    Private Sub InitializeComponent()
        Me.userControlDataGridaHydroHours = New NetAdvantage.Controls.aHydroHoursDataGrid()
        CType(Me.userControlDataGridaHydroHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aHydroHours", -1)
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroHourID")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroHourDate")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroHourTask")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroHourQuantity")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeID")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HydroName")
        Me.SuspendLayout()
        '
        'UltraGridColumn7
        '
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.aHydroHoursHydroHourIDDescription
        UltraGridColumn7.Width = 105
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn7.PromptChar = " "c
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = Appearance7
        UltraGridColumn7.Hidden = True
        '
        'UltraGridColumn1
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aHydroHoursHydroHourDateDescription
        UltraGridColumn1.Width = 121
        UltraGridColumn1.MinValue = System.DateTime.MinValue
        UltraGridColumn1.MaxValue = System.DateTime.MaxValue
        UltraGridColumn1.Format = "d"
        UltraGridColumn1.CellAppearance = Appearance1
        '
        'UltraGridColumn4
        '
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.aHydroHoursHydroHourTaskDescription
        UltraGridColumn4.Width = 296
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance4
        '
        'UltraGridColumn5
        '
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.aHydroHoursHydroHourQuantityDescription
        UltraGridColumn5.Width = 146
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn5.PromptChar = " "c
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance5
        '
        'UltraGridColumn2
        '
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.aHydroHoursChargeTypeIDDescription
        UltraGridColumn2.Width = 112
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn2.PromptChar = " "c
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance2
        '
        'UltraGridColumn6
        '
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.aHydroHoursJobIDDescription
        UltraGridColumn6.Width = 99
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn6.PromptChar = " "c
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance6
        '
        'UltraGridColumn3
        '
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.aHydroHoursHydroNameDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance3
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 6
        '
        'userControlDataGridaHydroHours
        '
        Me.userControlDataGridaHydroHours.Visible = True
        Me.userControlDataGridaHydroHours.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaHydroHours.Name = "userControlDataGridaHydroHours"
        Me.userControlDataGridaHydroHours.Tag = "aHydroHours"
        Me.userControlDataGridaHydroHours.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaHydroHours.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaHydroHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaHydroHours.FillAtStartup = False
        Me.userControlDataGridaHydroHours.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaHydroHours.InitializeRow, AddressOf Me.aHydroHoursUserDataGrid_InitializeRow
        '
        Me.userControlDataGridaHydroHours.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaHydroHours})
        Me.Name = "aHydroHoursUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aHydroHoursUserDataGrid_Load
        CType(Me.userControlDataGridaHydroHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
