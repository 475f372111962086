Imports DeKlarit.Win.Controls.UserControls.DataGrids
Imports DeklaritLibraryBusiness.Business
Imports DeklaritLibraryBusiness.Validator
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controls
Imports Infragistics.Win.UltraWinMaskedEdit

Namespace SmartParts
    Partial Public Class vwCompaniesUserDataGrid

#Region " Windows Form Designer generated code "

        Private userControlDataGridvwCompanies As vwCompaniesDataGrid

        'UserControl-overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Private Sub InitializeComponent()
            Me.userControlDataGridvwCompanies = New vwCompaniesDataGrid()
            CType(Me.userControlDataGridvwCompanies, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xCompanies", -1)
            Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyID")
            Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyCode")
            Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyName")
            Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyABN")
            Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyDate")
            Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyIsActive")
            Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyNote")
            Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyTypeName")
            Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyWebsite")
            Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyEmail")
            Me.SuspendLayout()
            '
            'userControlDataGridvwCompanies
            '
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn1.Header.Caption = StringResources.vwCompaniesCompanyIDDescription
            UltraGridColumn1.Width = 99
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn1.PromptChar = " "c
            UltraGridColumn1.Format = ""
            UltraGridColumn1.CellAppearance = Appearance1
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn2.Header.Caption = StringResources.vwCompaniesCompanyCodeDescription
            UltraGridColumn2.Width = 296
            UltraGridColumn2.Format = ""
            UltraGridColumn2.CellAppearance = Appearance2
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn3.Header.Caption = StringResources.vwCompaniesCompanyNameDescription
            UltraGridColumn3.Width = 296
            UltraGridColumn3.Format = ""
            UltraGridColumn3.CellAppearance = Appearance3
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn4.Header.Caption = StringResources.vwCompaniesCompanyABNDescription
            UltraGridColumn4.Width = 296
            UltraGridColumn4.Format = ""
            UltraGridColumn4.CellAppearance = Appearance4
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn5.Header.Caption = StringResources.vwCompaniesCompanyDateDescription
            UltraGridColumn5.Width = 100
            UltraGridColumn5.MinValue = Date.MinValue
            UltraGridColumn5.MaxValue = Date.MaxValue
            UltraGridColumn5.Format = "d"
            UltraGridColumn5.CellAppearance = Appearance5
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn6.Header.Caption = StringResources.vwCompaniesCompanyIsActiveDescription
            UltraGridColumn6.Width = 135
            UltraGridColumn6.Format = ""
            UltraGridColumn6.CellAppearance = Appearance6
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn7.Header.Caption = StringResources.vwCompaniesCompanyNoteDescription
            UltraGridColumn7.Width = 296
            UltraGridColumn7.Format = ""
            UltraGridColumn7.CellAppearance = Appearance7
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn8.Header.Caption = StringResources.vwCompaniesCompanyTypeNameDescription
            UltraGridColumn8.Width = 296
            UltraGridColumn8.Format = ""
            UltraGridColumn8.CellAppearance = Appearance8
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn9.Header.Caption = StringResources.vwCompaniesCompanyWebsiteDescription
            UltraGridColumn9.Width = 296
            UltraGridColumn9.Format = ""
            UltraGridColumn9.CellAppearance = Appearance9
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn10.Header.Caption = StringResources.vwCompaniesCompanyEmailDescription
            UltraGridColumn10.Width = 296
            UltraGridColumn10.Format = ""
            UltraGridColumn10.CellAppearance = Appearance10
            UltraGridBand1.Columns.Add(UltraGridColumn1)
            UltraGridColumn1.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(UltraGridColumn2)
            UltraGridColumn2.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(UltraGridColumn3)
            UltraGridColumn3.Header.VisiblePosition = 2
            UltraGridBand1.Columns.Add(UltraGridColumn4)
            UltraGridColumn4.Header.VisiblePosition = 3
            UltraGridBand1.Columns.Add(UltraGridColumn5)
            UltraGridColumn5.Header.VisiblePosition = 4
            UltraGridBand1.Columns.Add(UltraGridColumn6)
            UltraGridColumn6.Header.VisiblePosition = 5
            UltraGridBand1.Columns.Add(UltraGridColumn7)
            UltraGridColumn7.Header.VisiblePosition = 6
            UltraGridBand1.Columns.Add(UltraGridColumn8)
            UltraGridColumn8.Header.VisiblePosition = 7
            UltraGridBand1.Columns.Add(UltraGridColumn9)
            UltraGridColumn9.Header.VisiblePosition = 8
            UltraGridBand1.Columns.Add(UltraGridColumn10)
            UltraGridColumn10.Header.VisiblePosition = 9
            Me.userControlDataGridvwCompanies.Visible = True
            Me.userControlDataGridvwCompanies.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridvwCompanies.Name = "userControlDataGridvwCompanies"
            Me.userControlDataGridvwCompanies.Tag = "xCompanies"
            Me.userControlDataGridvwCompanies.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridvwCompanies.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridvwCompanies.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridvwCompanies.FillAtStartup = False
            Me.userControlDataGridvwCompanies.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridvwCompanies.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.vwCompaniesUserDataGrid_InitializeRow)
            Me.userControlDataGridvwCompanies.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            '
            'vwCompaniesUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwCompanies})
            Me.Name = "vwCompaniesUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Load, New System.EventHandler(AddressOf Me.vwCompaniesUserDataGrid_Load)
            CType(Me.userControlDataGridvwCompanies, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
