Namespace SmartParts

Partial Public Class xLicenseServerUserDataGrid

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private userControlDataGridxLicenseServer As NetAdvantage.Controls.xLicenseServerDataGrid

    Private Sub InitializeComponent()
        Me.userControlDataGridxLicenseServer = New NetAdvantage.Controls.xLicenseServerDataGrid()
        CType(Me.userControlDataGridxLicenseServer, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xLicenseServer", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LicenseServerKey")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LicenseServerValue")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LicenseServerDate")
        Me.SuspendLayout()
        '
        'userControlDataGridxLicenseServer
        '
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.xLicenseServerLicenseServerKeyDescription
        UltraGridColumn2.Width = 296
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance4
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.xLicenseServerLicenseServerValueDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance3
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.xLicenseServerLicenseServerDateDescription
        UltraGridColumn1.Width = 149
        UltraGridColumn1.MinValue = Date.MinValue
        UltraGridColumn1.MaxValue = Date.MaxValue
        UltraGridColumn1.Format = "d"
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 2
        Me.userControlDataGridxLicenseServer.Visible = True
        Me.userControlDataGridxLicenseServer.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridxLicenseServer.Name = "userControlDataGridxLicenseServer"
        Me.userControlDataGridxLicenseServer.Tag = "xLicenseServer"
        Me.userControlDataGridxLicenseServer.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridxLicenseServer.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridxLicenseServer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxLicenseServer.FillAtStartup = False
        Me.userControlDataGridxLicenseServer.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridxLicenseServer.InitializeRow, AddressOf Me.xLicenseServerUserDataGrid_InitializeRow
        Me.userControlDataGridxLicenseServer.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'xLicenseServerUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxLicenseServer})
        Me.Name = "xLicenseServerUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.xLicenseServerUserDataGrid_Load
        CType(Me.userControlDataGridxLicenseServer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

End Namespace
