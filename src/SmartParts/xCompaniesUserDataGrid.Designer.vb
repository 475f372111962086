Namespace SmartParts
Partial Class xCompaniesUserDataGrid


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


    Private components As System.ComponentModel.IContainer = Nothing


    Private userControlDataGridxCompanies As NetAdvantage.Controls.xCompaniesDataGrid
    Private Sub InitializeComponent()
        Me.userControlDataGridxCompanies = New NetAdvantage.Controls.xCompaniesDataGrid
        CType(Me.userControlDataGridxCompanies, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xCompanies", -1)
        Dim CompanyID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyID")
        Dim CompanyCode As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyCode")
        Dim CompanyName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyName")
        Dim CompanyABN As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyABN")
        Dim CompanyDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyDate")
        Dim CompanyIsActive As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyIsActive")
        Dim CompanyNote As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyNote")
        Dim CompanyTypeID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyTypeID")
        Dim CompanyWebsite As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyWebsite")
        Dim CompanyEmail As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyEmail")
        Me.SuspendLayout()
        '
        'CompanyID.Header.VisiblePosition
        '
        CompanyID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyID.Header.Caption = StringResources.xCompaniesCompanyIDDescription
        CompanyID.Width = 99
        Dim Appearance2Hide1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance2Hide1.TextHAlign = Infragistics.Win.HAlign.Right
        CompanyID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        CompanyID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        CompanyID.Format = ""
        CompanyID.CellAppearance = Appearance2Hide1
        CompanyID.Hidden = True
        '
        'CompanyCode.Header.VisiblePosition
        '
        Dim Appearance2Hide2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CompanyCode.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyCode.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyCode.Header.Caption = StringResources.xCompaniesCompanyCodeDescription
        CompanyCode.Width = 296
        CompanyCode.Format = ""
        CompanyCode.CellAppearance = Appearance2Hide2
        '
        'CompanyName.Header.VisiblePosition
        '
        Dim Appearance2Hide3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CompanyName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyName.Header.Caption = StringResources.xCompaniesCompanyNameDescription
        CompanyName.Width = 296
        CompanyName.Format = ""
        CompanyName.CellAppearance = Appearance2Hide3
        '
        'CompanyABN.Header.VisiblePosition
        '
        Dim Appearance2Hide4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CompanyABN.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyABN.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyABN.Header.Caption = StringResources.xCompaniesCompanyABNDescription
        CompanyABN.Width = 296
        CompanyABN.Format = ""
        CompanyABN.CellAppearance = Appearance2Hide4
        '
        'CompanyDate.Header.VisiblePosition
        '
        Dim Appearance2Hide5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CompanyDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyDate.Header.Caption = StringResources.xCompaniesCompanyDateDescription
        CompanyDate.Width = 100
        CompanyDate.MinValue = System.DateTime.MinValue
        CompanyDate.MaxValue = System.DateTime.MaxValue
        CompanyDate.Format = "d"
        CompanyDate.CellAppearance = Appearance2Hide5
        '
        'CompanyIsActive.Header.VisiblePosition
        '
        Dim Appearance2Hide6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CompanyIsActive.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyIsActive.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyIsActive.Header.Caption = StringResources.xCompaniesCompanyIsActiveDescription
        CompanyIsActive.Width = 135
        CompanyIsActive.Format = ""
        CompanyIsActive.CellAppearance = Appearance2Hide6
        '
        'CompanyNote.Header.VisiblePosition
        '
        Dim Appearance2Hide7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CompanyNote.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyNote.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyNote.Header.Caption = StringResources.xCompaniesCompanyNoteDescription
        CompanyNote.Width = 296
        CompanyNote.Format = ""
        CompanyNote.CellAppearance = Appearance2Hide7
        '
        'CompanyTypeID.Header.VisiblePosition
        '
        Dim Appearance2Hide8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CompanyTypeID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyTypeID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyTypeID.Header.Caption = StringResources.xCompaniesCompanyTypeIDDescription
        CompanyTypeID.Width = 119
        Appearance2Hide8.TextHAlign = Infragistics.Win.HAlign.Right
        CompanyTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        CompanyTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        CompanyTypeID.Format = ""
        CompanyTypeID.CellAppearance = Appearance2Hide8
        '
        'CompanyWebsite.Header.VisiblePosition
        '
        Dim Appearance2Hide10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CompanyWebsite.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyWebsite.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyWebsite.Header.Caption = StringResources.xCompaniesCompanyWebsiteDescription
        CompanyWebsite.Width = 296
        CompanyWebsite.Format = ""
        CompanyWebsite.CellAppearance = Appearance2Hide10
        '
        'CompanyEmail.Header.VisiblePosition
        '
        Dim Appearance2Hide11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CompanyEmail.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        CompanyEmail.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyEmail.Header.Caption = StringResources.xCompaniesCompanyEmailDescription
        CompanyEmail.Width = 296
        CompanyEmail.Format = ""
        CompanyEmail.CellAppearance = Appearance2Hide11
        UltraGridBand3.Columns.Add(CompanyCode)
        CompanyCode.Header.VisiblePosition = 0
        UltraGridBand3.Columns.Add(CompanyName)
        CompanyName.Header.VisiblePosition = 1
        UltraGridBand3.Columns.Add(CompanyABN)
        CompanyABN.Header.VisiblePosition = 2
        UltraGridBand3.Columns.Add(CompanyDate)
        CompanyDate.Header.VisiblePosition = 3
        UltraGridBand3.Columns.Add(CompanyIsActive)
        CompanyIsActive.Header.VisiblePosition = 4
        UltraGridBand3.Columns.Add(CompanyNote)
        CompanyNote.Header.VisiblePosition = 5
        UltraGridBand3.Columns.Add(CompanyTypeID)
        CompanyTypeID.Header.VisiblePosition = 6
        UltraGridBand3.Columns.Add(CompanyWebsite)
        CompanyWebsite.Header.VisiblePosition = 7
        UltraGridBand3.Columns.Add(CompanyEmail)
        CompanyEmail.Header.VisiblePosition = 8
        UltraGridBand3.Columns.Add(CompanyID)
        CompanyID.Header.VisiblePosition = 9
        '
        'userControlDataGridxCompanies
        '
        Me.userControlDataGridxCompanies.Visible = True
        Me.userControlDataGridxCompanies.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridxCompanies.Name = "userControlDataGridxCompanies"
        Me.userControlDataGridxCompanies.Tag = "xCompanies"
        Me.userControlDataGridxCompanies.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridxCompanies.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridxCompanies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxCompanies.FillAtStartup = False
        Me.userControlDataGridxCompanies.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'Event AddHandler
        '
        AddHandler Me.userControlDataGridxCompanies.InitializeRow, AddressOf Me.xCompaniesUserDataGrid_InitializeRow
        '
        'Add Band
        '
        Me.userControlDataGridxCompanies.DisplayLayout.BandsSerializer.Add(UltraGridBand3)

        '
        'xCompaniesUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxCompanies})
        Me.Name = "xCompaniesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf Me.xCompaniesUserDataGrid_Load
        CType(Me.userControlDataGridxCompanies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
