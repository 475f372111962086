Imports DeKlarit.Win.Helper
Imports Deklarit.Practices.CompositeUI.NetAdvantage

Namespace SmartParts

    Partial Class aQuoteSectionsUserDataGrid
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer = Nothing
        Private userControlDataGridaQuoteSections As NetAdvantage.Controls.aQuoteSectionsDataGrid

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If

            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.userControlDataGridaQuoteSections = New NetAdvantage.Controls.aQuoteSectionsDataGrid()
            Dim ultraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuoteSections", -1)
            Dim QuoteSectionDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSectionDescription")
            Dim QuoteSectionCode As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSectionCode")
            Dim QuoteSectionID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSectionID")
            CType(Me.userControlDataGridaQuoteSections, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            QuoteSectionID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            QuoteSectionID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            QuoteSectionID.Header.Caption = StringResources.aQuoteSectionsQuoteSectionIDDescription
            QuoteSectionID.Width = 126
            appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            QuoteSectionID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            QuoteSectionID.PromptChar = " "c
            QuoteSectionID.Format = ""
            QuoteSectionID.CellAppearance = appearance1
            QuoteSectionID.Hidden = True
            Dim appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            QuoteSectionDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            QuoteSectionDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            QuoteSectionDescription.Header.Caption = StringResources.aQuoteSectionsQuoteSectionDescriptionDescription
            QuoteSectionDescription.Width = 296
            QuoteSectionDescription.MaskInput = "{LOC}-nnnnnnnnnnnn"
            QuoteSectionDescription.Format = ""
            QuoteSectionDescription.CellAppearance = appearance
            Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            QuoteSectionCode.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            QuoteSectionCode.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            QuoteSectionCode.Header.Caption = StringResources.aQuoteSectionsQuoteSectionCodeDescription
            QuoteSectionCode.Width = 296
            QuoteSectionCode.MaskInput = "{LOC}-nnnnnnnnnnnn"
            QuoteSectionCode.Format = ""
            QuoteSectionCode.CellAppearance = appearance2
            ultraGridBand1.Columns.Add(QuoteSectionDescription)
            QuoteSectionDescription.Header.VisiblePosition = 0
            ultraGridBand1.Columns.Add(QuoteSectionCode)
            QuoteSectionCode.Header.VisiblePosition = 1
            ultraGridBand1.Columns.Add(QuoteSectionID)
            QuoteSectionID.Header.VisiblePosition = 2
            Me.userControlDataGridaQuoteSections.Visible = True
            Me.userControlDataGridaQuoteSections.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridaQuoteSections.Name = "userControlDataGridaQuoteSections"
            Me.userControlDataGridaQuoteSections.Tag = "aQuoteSections"
            Me.userControlDataGridaQuoteSections.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridaQuoteSections.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridaQuoteSections.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaQuoteSections.FillAtStartup = False
            Me.userControlDataGridaQuoteSections.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridaQuoteSections.InitializeRow, AddressOf Me.aQuoteSectionsUserDataGrid_InitializeRow

            Me.userControlDataGridaQuoteSections.DisplayLayout.BandsSerializer.Add(ultraGridBand1)

            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaQuoteSections})
            Me.Name = "aQuoteSectionsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.aQuoteSectionsUserDataGrid_Load
            CType(Me.userControlDataGridaQuoteSections, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
