Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aQuoteTemplatesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private userControlDataGridaQuoteTemplates As NetAdvantage.Controls.aQuoteTemplatesDataGrid
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.userControlDataGridaQuoteTemplates = New NetAdvantage.Controls.aQuoteTemplatesDataGrid
        CType(Me.userControlDataGridaQuoteTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuoteTemplates", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateDescription")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateOperation")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateRate")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateUnit")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateExt")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateExtValue")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateSubbie")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateERW")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateLabour")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateGroup")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateOrder")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteTemplateSectionID")
        Me.SuspendLayout()
        '
        'userControlDataGridaQuoteTemplates
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn1.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn1.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateIDDescription
        UltraGridColumn1.Width = 132
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridColumn1.Hidden = True
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn2.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn2.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateDescriptionDescription
        UltraGridColumn2.Width = 296
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance2
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn3.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn3.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn3.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateOperationDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance5
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn4.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn4.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn4.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateRateDescription
        UltraGridColumn4.Width = 150
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn4.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn4.Format = "F2"
        UltraGridColumn4.CellAppearance = Appearance7
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn5.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn5.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn5.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateUnitDescription
        UltraGridColumn5.Width = 150
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = "F2"
        UltraGridColumn5.CellAppearance = Appearance8
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn6.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn6.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn6.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateExtDescription
        UltraGridColumn6.Width = 143
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = "F2"
        UltraGridColumn6.CellAppearance = Appearance3
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn7.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn7.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn7.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateExtValueDescription
        UltraGridColumn7.Width = 183
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = "F2"
        UltraGridColumn7.CellAppearance = Appearance4
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn8.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn8.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn8.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateSubbieDescription
        UltraGridColumn8.Width = 163
        Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = "F2"
        UltraGridColumn8.CellAppearance = Appearance9
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn9.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn9.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn9.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateERWDescription
        UltraGridColumn9.Width = 143
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = "F2"
        UltraGridColumn9.CellAppearance = Appearance6
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn10.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn10.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn10.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateLabourDescription
        UltraGridColumn10.Width = 163
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn10.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn10.Format = "F2"
        UltraGridColumn10.CellAppearance = Appearance10
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn11.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn11.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn11.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateGroupDescription
        UltraGridColumn11.Width = 153
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn11.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn11.Format = ""
        UltraGridColumn11.CellAppearance = Appearance11
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn12.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn12.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn12.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateOrderDescription
        UltraGridColumn12.Width = 153
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = Appearance12
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn13.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn13.ButtonDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        UltraGridColumn13.Header.Caption = StringResources.aQuoteTemplatesQuoteTemplateSectionIDDescription
        UltraGridColumn13.Width = 186
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance13
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridColumn9.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        UltraGridColumn10.Header.VisiblePosition = 8
        UltraGridBand1.Columns.Add(UltraGridColumn11)
        UltraGridColumn11.Header.VisiblePosition = 9
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridColumn12.Header.VisiblePosition = 10
        UltraGridBand1.Columns.Add(UltraGridColumn13)
        UltraGridColumn13.Header.VisiblePosition = 11
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 12
        Me.userControlDataGridaQuoteTemplates.Visible = True
        Me.userControlDataGridaQuoteTemplates.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaQuoteTemplates.Name = "userControlDataGridaQuoteTemplates"
        Me.userControlDataGridaQuoteTemplates.Tag = "aQuoteTemplates"
        Me.userControlDataGridaQuoteTemplates.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaQuoteTemplates.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaQuoteTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaQuoteTemplates.FillAtStartup = False
        Me.userControlDataGridaQuoteTemplates.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaQuoteTemplates.InitializeRow, AddressOf Me.aQuoteTemplatesUserDataGrid_InitializeRow
        Me.userControlDataGridaQuoteTemplates.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaQuoteTemplates})
        Me.Name = "aQuoteTemplatesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aQuoteTemplatesUserDataGrid_Load
        CType(Me.userControlDataGridaQuoteTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace
