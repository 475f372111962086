Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaGeneric

Namespace SmartParts

    Partial Class xLicensesUserDataGrid
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "
        Private components As System.ComponentModel.IContainer = Nothing
        Private userControlDataGridxLicenses As NetAdvantage.Controls.xLicensesDataGrid

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.userControlDataGridxLicenses = New NetAdvantage.Controls.xLicensesDataGrid
            CType(Me.userControlDataGridxLicenses, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("xLicenses", -1)
            Dim ColLicenseKey As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LicenseKey")
            Dim ColLicenseValue As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LicenseValue")
            Dim ColLicenseDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LicenseDate")
            Me.SuspendLayout()
            '
            'ColLicenseKey
            '
            Dim CellAppearance1 As New Infragistics.Win.Appearance
            ColLicenseKey.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ColLicenseKey.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            ColLicenseKey.Header.Caption = StringResources.xLicensesLicenseKeyDescription
            ColLicenseKey.Width = 296
            ColLicenseKey.Format = ""
            ColLicenseKey.CellAppearance = CellAppearance1

            '
            'ColLicenseValue
            '
            Dim CellAppearance2 As New Infragistics.Win.Appearance
            ColLicenseValue.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ColLicenseValue.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            ColLicenseValue.Header.Caption = StringResources.xLicensesLicenseValueDescription
            ColLicenseValue.Width = 296
            ColLicenseValue.Format = ""
            ColLicenseValue.CellAppearance = CellAppearance2
            '
            'ColLicenseDate
            '
            Dim CellAppearance3 As New Infragistics.Win.Appearance
            ColLicenseDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ColLicenseDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            ColLicenseDate.Header.Caption = StringResources.xLicensesLicenseDateDescription
            ColLicenseDate.Width = 100
            ColLicenseDate.MinValue = Date.MinValue
            ColLicenseDate.MaxValue = Date.MaxValue
            ColLicenseDate.Format = "d"
            ColLicenseDate.CellAppearance = CellAppearance3

            band1.Columns.Add(ColLicenseKey)
            ColLicenseKey.Header.VisiblePosition = 0
            band1.Columns.Add(ColLicenseValue)
            ColLicenseValue.Header.VisiblePosition = 1
            band1.Columns.Add(ColLicenseDate)
            ColLicenseDate.Header.VisiblePosition = 2

            '
            'userControlDataGridxLicenses
            '
            Me.userControlDataGridxLicenses.Visible = True
            Me.userControlDataGridxLicenses.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridxLicenses.Name = "userControlDataGridxLicenses"
            Me.userControlDataGridxLicenses.Tag = "xLicenses"
            Me.userControlDataGridxLicenses.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridxLicenses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridxLicenses.Dock = System.Windows.Forms.DockStyle.Fill
            userControlDataGridxLicenses.FillAtStartup = False
            userControlDataGridxLicenses.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridxLicenses.InitializeRow, AddressOf Me.xLicensesUserDataGrid_InitializeRow

            ' Add the xLicenses band to the band serializer.
            '
            Me.userControlDataGridxLicenses.DisplayLayout.BandsSerializer.Add(band1)

            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxLicenses})
            Me.Name = "xLicensesUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)

            AddHandler Me.Load, AddressOf Me.xLicensesUserDataGrid_Load
            CType(Me.userControlDataGridxLicenses, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
