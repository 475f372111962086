Namespace SmartParts
Partial Class aQuotesUserDataGrid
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

    Private userControlDataGridaQuotes As NetAdvantage.Controls.aQuotesDataGrid

    Private Sub InitializeComponent()
        Me.userControlDataGridaQuotes = New NetAdvantage.Controls.aQuotesDataGrid
        CType(Me.userControlDataGridaQuotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuotes", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteID")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteDescription")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteOperation")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteRate")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteUnit")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteExt")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteExtValue")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSubbie")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteERW")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteLabour")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteGroup")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteOrder")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteSectionID")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobSectionID")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'userControlDataGridaQuotes
        '
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.aQuotesQuoteIDDescription
        UltraGridColumn3.Width = 99
        UltraGridColumn3.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance4
        UltraGridColumn3.Hidden = True
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = StringResources.aQuotesQuoteDescriptionDescription
        UltraGridColumn8.Width = 296
        UltraGridColumn8.Format = ""
        UltraGridColumn8.CellAppearance = Appearance5
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Caption = StringResources.aQuotesQuoteOperationDescription
        UltraGridColumn16.Width = 296
        UltraGridColumn16.Format = ""
        UltraGridColumn16.CellAppearance = Appearance6
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Caption = StringResources.aQuotesQuoteRateDescription
        UltraGridColumn11.Width = 89
        UltraGridColumn11.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn11.Format = "F2"
        UltraGridColumn11.CellAppearance = Appearance7
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Caption = StringResources.aQuotesQuoteUnitDescription
        UltraGridColumn17.Width = 85
        UltraGridColumn17.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn17.Format = ""
        UltraGridColumn17.CellAppearance = Appearance8
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Caption = StringResources.aQuotesQuoteExtDescription
        UltraGridColumn15.Width = 89
        UltraGridColumn15.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn15.Format = "F2"
        UltraGridColumn15.CellAppearance = Appearance9
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = StringResources.aQuotesQuoteExtValueDescription
        UltraGridColumn10.Width = 123
        UltraGridColumn10.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn10.Format = "F2"
        UltraGridColumn10.CellAppearance = Appearance10
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Caption = StringResources.aQuotesQuoteSubbieDescription
        UltraGridColumn19.Width = 102
        UltraGridColumn19.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn19.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn19.Format = "F2"
        UltraGridColumn19.CellAppearance = Appearance11
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Caption = StringResources.aQuotesQuoteERWDescription
        UltraGridColumn14.Width = 89
        UltraGridColumn14.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn14.Format = "F2"
        UltraGridColumn14.CellAppearance = Appearance12
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = StringResources.aQuotesQuoteLabourDescription
        UltraGridColumn9.Width = 102
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = "F2"
        UltraGridColumn9.CellAppearance = Appearance13
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = StringResources.aQuotesQuoteGroupDescription
        UltraGridColumn12.Width = 96
        UltraGridColumn12.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = "F2"
        UltraGridColumn12.CellAppearance = Appearance14
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn18.Header.Caption = StringResources.aQuotesQuoteOrderDescription
        UltraGridColumn18.Width = 96
        UltraGridColumn18.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn18.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn18.Format = "F2"
        UltraGridColumn18.CellAppearance = Appearance15
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aQuotesQuoteSectionIDDescription
        UltraGridColumn1.Width = 126
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance16
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.aQuotesJobSectionIDDescription
        UltraGridColumn7.Width = 112
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = Appearance17
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn16)
        UltraGridColumn16.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn11)
        UltraGridColumn11.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn17)
        UltraGridColumn17.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn15)
        UltraGridColumn15.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        UltraGridColumn10.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn19)
        UltraGridColumn19.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn14)
        UltraGridColumn14.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridColumn12.Header.VisiblePosition = 9
        UltraGridBand1.Columns.Add(UltraGridColumn18)
        UltraGridColumn18.Header.VisiblePosition = 10
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 11
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 12
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 13
        Me.userControlDataGridaQuotes.Visible = True
        Me.userControlDataGridaQuotes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaQuotes.Name = "userControlDataGridaQuotes"
        Me.userControlDataGridaQuotes.Tag = "aQuotes"
        Me.userControlDataGridaQuotes.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaQuotes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaQuotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaQuotes.FillAtStartup = False
        Me.userControlDataGridaQuotes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaQuotes.InitializeRow, AddressOf Me.aQuotesUserDataGrid_InitializeRow
        Me.userControlDataGridaQuotes.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaQuotes})
        Me.Name = "aQuotesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aQuotesUserDataGrid_Load
        CType(Me.userControlDataGridaQuotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
