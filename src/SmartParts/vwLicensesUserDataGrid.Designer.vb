Imports System.ComponentModel

Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
    Partial Public Class vwLicensesUserDataGrid
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' Required designer variable.
        ''' </summary>
        Private components As System.ComponentModel.IContainer = Nothing

        Private userControlDataGridvwLicenses As NetAdvantage.Controls.vwLicensesDataGrid

        ''' <summary>
        ''' Clean up any resources being used.
        ''' </summary>
        Overrides Protected Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.userControlDataGridvwLicenses = New NetAdvantage.Controls.vwLicensesDataGrid
            CType(Me.userControlDataGridvwLicenses, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim xLicenses As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xLicenses", -1)
            Dim LicenseKey As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LicenseKey")
            Dim CellAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim LicenseValue As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LicenseValue")
            Dim CellAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Me.SuspendLayout()
            '
            'vwLicensesUserDataGrid
            '
            LicenseKey.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            LicenseKey.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            LicenseKey.Header.Caption = StringResources.vwLicensesLicenseKeyDescription
            LicenseKey.Width = 296
            LicenseKey.Format = ""
            LicenseKey.CellAppearance = CellAppearance1
            LicenseValue.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            LicenseValue.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            LicenseValue.Header.Caption = StringResources.vwLicensesLicenseValueDescription
            LicenseValue.Width = 296
            LicenseValue.Format = ""
            LicenseValue.CellAppearance = CellAppearance2
            xLicenses.Columns.Add(LicenseKey)
            LicenseKey.Header.VisiblePosition = 0
            xLicenses.Columns.Add(LicenseValue)
            LicenseValue.Header.VisiblePosition = 1

            Me.userControlDataGridvwLicenses.Visible = True
            Me.userControlDataGridvwLicenses.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridvwLicenses.Name = "userControlDataGridvwLicenses"
            Me.userControlDataGridvwLicenses.Tag = "xLicenses"
            Me.userControlDataGridvwLicenses.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridvwLicenses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            Me.userControlDataGridvwLicenses.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridvwLicenses.FillAtStartup = False
            userControlDataGridvwLicenses.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridvwLicenses.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.vwLicensesUserDataGrid_InitializeRow)
            Me.userControlDataGridvwLicenses.DisplayLayout.BandsSerializer.Add(xLicenses)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwLicenses})
            Me.Name = "vwLicensesUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, New EventHandler(AddressOf Me.vwLicensesUserDataGrid_Load)
            CType(Me.userControlDataGridvwLicenses, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
