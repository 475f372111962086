Namespace SmartParts
Partial Class xCompanyTypesUserDataGrid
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

    Private userControlDataGridxCompanyTypes As Global.NetAdvantage.Controls.xCompanyTypesDataGrid
    Private Sub InitializeComponent()
        Me.userControlDataGridxCompanyTypes = New NetAdvantage.Controls.xCompanyTypesDataGrid()
        CType(Me.userControlDataGridxCompanyTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xCompanyTypes", -1)
        Dim CompanyTypeID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyTypeID")
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim CompanyTypeName_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyTypeName")
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim CompanyTypeShow_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyTypeShow")
        Me.SuspendLayout()
        '
        'Appearance1
        '
        Appearance1 = New Infragistics.Win.Appearance
        '
        'CompanyTypeID_Column
        '
        CompanyTypeID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        CompanyTypeID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyTypeID_Column.Header.Caption = StringResources.xCompanyTypesCompanyTypeIDDescription
        CompanyTypeID_Column.Width = 119
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Center
        CompanyTypeID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        CompanyTypeID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        CompanyTypeID_Column.Format = ""
        CompanyTypeID_Column.CellAppearance = Appearance1
        CompanyTypeID_Column.Hidden = True
        '
        'Appearance8
        '
        Appearance8 = New Infragistics.Win.Appearance
        '
        'CompanyTypeName_Column
        '
        CompanyTypeName_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        CompanyTypeName_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyTypeName_Column.Header.Caption = StringResources.xCompanyTypesCompanyTypeNameDescription
        CompanyTypeName_Column.Width = 296
        CompanyTypeName_Column.Format = ""
        CompanyTypeName_Column.CellAppearance = Appearance8
        '
        'Appearance9
        '
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'CompanyTypeShow_Column
        '
        CompanyTypeShow_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        CompanyTypeShow_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CompanyTypeShow_Column.Header.Caption = StringResources.xCompanyTypesCompanyTypeShowDescription
        CompanyTypeShow_Column.Width = 135
        CompanyTypeShow_Column.Format = ""
        CompanyTypeShow_Column.CellAppearance = Appearance9
        UltraGridBand1.Columns.Add(CompanyTypeName_Column)
        CompanyTypeName_Column.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(CompanyTypeShow_Column)
        CompanyTypeShow_Column.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(CompanyTypeID_Column)
        CompanyTypeID_Column.Header.VisiblePosition = 2
        '
        'userControlDataGridxCompanyTypes
        '
        Me.userControlDataGridxCompanyTypes.Visible = True
        Me.userControlDataGridxCompanyTypes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridxCompanyTypes.Name = "userControlDataGridxCompanyTypes"
        Me.userControlDataGridxCompanyTypes.Tag = "xCompanyTypes"
        Me.userControlDataGridxCompanyTypes.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridxCompanyTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.userControlDataGridxCompanyTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxCompanyTypes.FillAtStartup = False
        Me.userControlDataGridxCompanyTypes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Center

        AddHandler Me.userControlDataGridxCompanyTypes.InitializeRow, AddressOf Me.xCompanyTypesUserDataGrid_InitializeRow
        Me.userControlDataGridxCompanyTypes.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'xCompanyTypesUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxCompanyTypes})
        Me.Name = "xCompanyTypesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.xCompanyTypesUserDataGrid_Load
        CType(Me.userControlDataGridxCompanyTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
