Imports Deklarit.Resources
Imports Infragistics.Win.UltraWinGrid
Namespace SmartParts
    Partial Class xCountriesUserDataGrid
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

#Region " Windows Form Designer generated code "

        Private userControlDataGridxCountries As NetAdvantage.Controls.xCountriesDataGrid

        Private Sub InitializeComponent()
            Me.userControlDataGridxCountries = New NetAdvantage.Controls.xCountriesDataGrid()
            CType(Me.userControlDataGridxCountries, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim ultraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xCountries", -1)
            Dim CountryID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CountryID")
            Dim CountryCode As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CountryCode")
            Dim CountryName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CountryName")
            Me.SuspendLayout()
            '
            'Appearances
            '
            Dim CountryIDAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            CountryID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            CountryID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenRowActive
            CountryID.Header.Caption = StringResources.xCountriesCountryIDDescription
            CountryID.Width = 99
            CountryIDAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            CountryID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            CountryID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            CountryID.Format = ""
            CountryID.CellAppearance = CountryIDAppearance
            CountryID.Hidden = True

            Dim CountryCodeAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            CountryCode.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            CountryCode.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenRowActive
            CountryCode.Header.Caption = StringResources.xCountriesCountryCodeDescription
            CountryCode.Width = 296
            CountryCode.Format = ""
            CountryCode.CellAppearance = CountryCodeAppearance

            Dim CountryNameAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            CountryName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            CountryName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.WhenRowActive
            CountryName.Header.Caption = StringResources.xCountriesCountryNameDescription
            CountryName.Width = 296
            CountryName.Format = ""
            CountryName.CellAppearance = CountryNameAppearance

            ultraGridBand1.Columns.Add(CountryCode)
            CountryCode.Header.VisiblePosition = 0

            ultraGridBand1.Columns.Add(CountryName)
            CountryName.Header.VisiblePosition = 1

            ultraGridBand1.Columns.Add(CountryID)
            CountryID.Header.VisiblePosition = 2
            userControlDataGridxCountries.Visible = True
            userControlDataGridxCountries.Location = New System.Drawing.Point(0, 0)
            userControlDataGridxCountries.Name = "userControlDataGridxCountries"
            userControlDataGridxCountries.Tag = "xCountries"
            userControlDataGridxCountries.Size = New System.Drawing.Size(512, 324)
            userControlDataGridxCountries.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            userControlDataGridxCountries.Dock = System.Windows.Forms.DockStyle.Fill
            userControlDataGridxCountries.FillAtStartup = False
            userControlDataGridxCountries.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

            AddHandler userControlDataGridxCountries.InitializeRow, AddressOf Me.xCountriesUserDataGrid_InitializeRow
            userControlDataGridxCountries.DisplayLayout.BandsSerializer.Add(ultraGridBand1)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {userControlDataGridxCountries})
            Me.Name = "xCountriesUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.xCountriesUserDataGrid_Load
            CType(Me.userControlDataGridxCountries, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
