Namespace SmartParts
Partial Class avwQuoteCategoriesUserDataGrid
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
    Private Sub InitializeComponent()
        Me.userControlDataGridavwQuoteCategories = New NetAdvantage.Controls.avwQuoteCategoriesDataGrid
        CType(Me.userControlDataGridavwQuoteCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuotes", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteID")
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteOrder")
        UltraGridColumn1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteDescription")
        UltraGridColumn15 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteOperation")
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteRate")
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteUnit")
        UltraGridColumn16 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteExt")
        UltraGridColumn18 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteExtValue")
        UltraGridColumn9 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSubbie")
        UltraGridColumn2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteERW")
        UltraGridColumn17 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteLabour")
        UltraGridColumn8 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSectionID")
        UltraGridColumn3 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteGroup")
        Me.SuspendLayout()
        '
        'UltraGridColumn5
        '
        Appearance6 = New Infragistics.Win.Appearance
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.avwQuoteCategoriesQuoteIDDescription
        UltraGridColumn5.Width = 99
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance6
        '
        'UltraGridColumn6
        '
        Appearance7 = New Infragistics.Win.Appearance
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.avwQuoteCategoriesQuoteOrderDescription
        UltraGridColumn6.Width = 96
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = "F2"
        UltraGridColumn6.CellAppearance = Appearance7
        '
        'UltraGridColumn1
        '
        Appearance1 = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.avwQuoteCategoriesQuoteDescriptionDescription
        UltraGridColumn1.Width = 296
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        '
        'UltraGridColumn15
        '
        Appearance15 = New Infragistics.Win.Appearance
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Caption = StringResources.avwQuoteCategoriesQuoteOperationDescription
        UltraGridColumn15.Width = 296
        UltraGridColumn15.Format = ""
        UltraGridColumn15.CellAppearance = Appearance15
        '
        'UltraGridColumn7
        '
        Appearance8 = New Infragistics.Win.Appearance
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.avwQuoteCategoriesQuoteRateDescription
        UltraGridColumn7.Width = 89
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = "F2"
        UltraGridColumn7.CellAppearance = Appearance8
        '
        'UltraGridColumn11
        '
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Caption = StringResources.avwQuoteCategoriesQuoteUnitDescription
        UltraGridColumn11.Width = 89
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn11.MaskInput = "{LOC}-nn.nnn"
        UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn11.Format = "F3"
        UltraGridColumn11.CellAppearance = Appearance9
        '
        'UltraGridColumn16
        '
        Appearance16 = New Infragistics.Win.Appearance
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Caption = StringResources.avwQuoteCategoriesQuoteExtDescription
        UltraGridColumn16.Width = 89
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn16.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn16.Format = "F2"
        UltraGridColumn16.CellAppearance = Appearance16
        '
        'UltraGridColumn18
        '
        Appearance18 = New Infragistics.Win.Appearance
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn18.Header.Caption = StringResources.avwQuoteCategoriesQuoteExtValueDescription
        UltraGridColumn18.Width = 123
        Appearance18.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn18.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn18.Format = "F2"
        UltraGridColumn18.CellAppearance = Appearance18
        '
        'UltraGridColumn9
        '
        Appearance3 = New Infragistics.Win.Appearance
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = StringResources.avwQuoteCategoriesQuoteSubbieDescription
        UltraGridColumn9.Width = 102
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = "F2"
        UltraGridColumn9.CellAppearance = Appearance3
        '
        'UltraGridColumn2
        '
        Appearance2 = New Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.avwQuoteCategoriesQuoteERWDescription
        UltraGridColumn2.Width = 89
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Format = "F2"
        UltraGridColumn2.CellAppearance = Appearance2
        '
        'UltraGridColumn17
        '
        Appearance17 = New Infragistics.Win.Appearance
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Caption = StringResources.avwQuoteCategoriesQuoteLabourDescription
        UltraGridColumn17.Width = 102
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn17.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn17.Format = "F2"
        UltraGridColumn17.CellAppearance = Appearance17
        '
        'UltraGridColumn8
        '
        Appearance4 = New Infragistics.Win.Appearance
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = StringResources.avwQuoteCategoriesQuoteSectionIDDescription
        UltraGridColumn8.Width = 126
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = ""
        UltraGridColumn8.CellAppearance = Appearance4
        '
        'UltraGridColumn3
        '
        Appearance5 = New Infragistics.Win.Appearance
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.avwQuoteCategoriesQuoteGroupDescription
        UltraGridColumn3.Width = 96
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn3.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn3.Format = "F2"
        UltraGridColumn3.CellAppearance = Appearance5
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn15)
        UltraGridColumn15.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn11)
        UltraGridColumn11.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn16)
        UltraGridColumn16.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn18)
        UltraGridColumn18.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 9
        UltraGridBand1.Columns.Add(UltraGridColumn17)
        UltraGridColumn17.Header.VisiblePosition = 10
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 11
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 12
        '
        'userControlDataGridavwQuoteCategories
        '
        Me.userControlDataGridavwQuoteCategories.Visible = True
        Me.userControlDataGridavwQuoteCategories.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwQuoteCategories.Name = "userControlDataGridavwQuoteCategories"
        Me.userControlDataGridavwQuoteCategories.Tag = "aQuotes"
        Me.userControlDataGridavwQuoteCategories.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwQuoteCategories.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwQuoteCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwQuoteCategories.FillAtStartup = False
        Me.userControlDataGridavwQuoteCategories.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwQuoteCategories.InitializeRow, AddressOf Me.avwQuoteCategoriesUserDataGrid_InitializeRow
        Me.userControlDataGridavwQuoteCategories.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'avwQuoteCategoriesUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwQuoteCategories})
        Me.Name = "avwQuoteCategoriesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwQuoteCategoriesUserDataGrid_Load
        CType(Me.userControlDataGridavwQuoteCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridavwQuoteCategories As NetAdvantage.Controls.avwQuoteCategoriesDataGrid

End Class
End Namespace
