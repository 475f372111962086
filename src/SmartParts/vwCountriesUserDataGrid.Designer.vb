Option Strict On
Option Explicit On 

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Namespace SmartParts
Partial Public Class vwCountriesUserDataGrid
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
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridvwCountries = New NetAdvantage.Controls.vwCountriesDataGrid
        CType(Me.userControlDataGridvwCountries, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim xCountries_IG_Band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xCountries", -1)
        Dim CountryID1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CountryID")
        Dim CountryCode As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CountryCode")
        Dim CountryName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CountryName")
        Me.SuspendLayout()
        '
        'CountryID1
        '
        Dim Appearance11 As Appearance = New Appearance
        CountryID1.CellActivation = Activation.ActivateOnly
        CountryID1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CountryID1.Header.Caption = StringResources.vwCountriesCountryIDDescription
        CountryID1.Width = 99
        Appearance11.TextHAlign = HAlign.Left
        CountryID1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        CountryID1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        CountryID1.Format = ""
        CountryID1.CellAppearance = Appearance11
        '
        'CountryCode
        '
        Dim Appearance10 As Appearance = New Appearance
        CountryCode.CellActivation = Activation.ActivateOnly
        CountryCode.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CountryCode.Header.Caption = StringResources.vwCountriesCountryCodeDescription
        CountryCode.Width = 296
        CountryCode.Format = ""
        CountryCode.CellAppearance = Appearance10
        '
        'CountryName
        '
        Dim Appearance16 As Appearance = New Appearance
        CountryName.CellActivation = Activation.ActivateOnly
        CountryName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CountryName.Header.Caption = StringResources.vwCountriesCountryNameDescription
        CountryName.Width = 296
        CountryName.Format = ""
        CountryName.CellAppearance = Appearance16
        xCountries_IG_Band_0.Columns.Add(CountryID1)
        CountryID1.Header.VisiblePosition = 0
        xCountries_IG_Band_0.Columns.Add(CountryCode)
        CountryCode.Header.VisiblePosition = 1
        xCountries_IG_Band_0.Columns.Add(CountryName)
        CountryName.Header.VisiblePosition = 2
        '
        'userControlDataGridvwCountries
        '
        Me.userControlDataGridvwCountries.Visible = True
        Me.userControlDataGridvwCountries.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwCountries.Name = "userControlDataGridvwCountries"
        Me.userControlDataGridvwCountries.Tag = "xCountries"
        Me.userControlDataGridvwCountries.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwCountries.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.userControlDataGridvwCountries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwCountries.FillAtStartup = False
        Me.userControlDataGridvwCountries.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        AddHandler Me.userControlDataGridvwCountries.InitializeRow, AddressOf Me.vwCountriesUserDataGrid_InitializeRow
        Me.userControlDataGridvwCountries.DisplayLayout.BandsSerializer.Add(xCountries_IG_Band_0)
        '
        'vwCountriesUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwCountries})
        Me.Name = "vwCountriesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.vwCountriesUserDataGrid_Load
        CType(Me.userControlDataGridvwCountries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridvwCountries As NetAdvantage.Controls.vwCountriesDataGrid

End Class
End Namespace
