Namespace SmartParts

    Partial Public Class aVariationsUserDataGrid

        'Overrides dispose to clean the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        ' Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        Private userControlDataGridaVariations As NetAdvantage.Controls.aVariationsDataGrid

        Private Sub InitializeComponent()
            Me.userControlDataGridaVariations = New NetAdvantage.Controls.aVariationsDataGrid()
            DirectCast(userControlDataGridaVariations, _
            System.ComponentModel.ISupportInitialize).BeginInit()
            Dim GridLayoutBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariations", -1)
            Dim GridLayoutColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationID")
            Dim Variation As Infragistics.Win.Appearance
            Dim GridLayoutColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationNumber")
            Dim Variation7 As Infragistics.Win.Appearance
            Dim GridLayoutColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationDate")
            Dim Variation8 As Infragistics.Win.Appearance
            Dim GridLayoutColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationDescription")
            Dim Variation9 As Infragistics.Win.Appearance
            Dim GridLayoutColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationQuantity")
            Dim Variation10 As Infragistics.Win.Appearance
            Dim GridLayoutColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeID")
            Dim Variation11 As Infragistics.Win.Appearance
            Dim GridLayoutColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
            Dim Variation12 As Infragistics.Win.Appearance
            Dim GridLayoutColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationName")
            Dim Variation13 As Infragistics.Win.Appearance
            Me.SuspendLayout()
            Variation = New Infragistics.Win.Appearance
            GridLayoutColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            GridLayoutColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            GridLayoutColumn6.Header.Caption = StringResources.aVariationsVariationIDDescription
            GridLayoutColumn6.Width = 99
            Variation.TextHAlign = Infragistics.Win.HAlign.Right
            GridLayoutColumn6.MaskInput = "{LOC}-nnnnnnnnnnnn"
            GridLayoutColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            GridLayoutColumn6.Format = ""
            GridLayoutColumn6.CellAppearance = Variation
            GridLayoutColumn6.Hidden = True
            Variation7 = New Infragistics.Win.Appearance
            GridLayoutColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            GridLayoutColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            GridLayoutColumn7.Header.Caption = StringResources.aVariationsVariationNumberDescription
            GridLayoutColumn7.Width = 126
            Variation7.TextHAlign = Infragistics.Win.HAlign.Right
            GridLayoutColumn7.MaskInput = "{LOC}-nnnnn"
            GridLayoutColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            GridLayoutColumn7.Format = ""
            GridLayoutColumn7.CellAppearance = Variation7
            Variation8 = New Infragistics.Win.Appearance
            GridLayoutColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            GridLayoutColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            GridLayoutColumn8.Header.Caption = StringResources.aVariationsVariationDateDescription
            GridLayoutColumn8.Width = 114
            GridLayoutColumn8.MinValue = Date.MinValue
            GridLayoutColumn8.MaxValue = Date.MaxValue
            GridLayoutColumn8.Format = "d"
            GridLayoutColumn8.CellAppearance = Variation8
            Variation9 = New Infragistics.Win.Appearance
            GridLayoutColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            GridLayoutColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            GridLayoutColumn9.Header.Caption = StringResources.aVariationsVariationDescriptionDescription
            GridLayoutColumn9.Width = 296
            GridLayoutColumn9.Format = ""
            GridLayoutColumn9.CellAppearance = Variation9
            Variation10 = New Infragistics.Win.Appearance
            GridLayoutColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            GridLayoutColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            GridLayoutColumn10.Header.Caption = StringResources.aVariationsVariationQuantityDescription
            GridLayoutColumn10.Width = 139
            Variation10.TextHAlign = Infragistics.Win.HAlign.Right
            GridLayoutColumn10.MaskInput = "{LOC}-nnnnn"
            GridLayoutColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            GridLayoutColumn10.Format = ""
            GridLayoutColumn10.CellAppearance = Variation10
            Variation11 = New Infragistics.Win.Appearance
            GridLayoutColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            GridLayoutColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            GridLayoutColumn3.Header.Caption = StringResources.aVariationsChargeTypeIDDescription
            GridLayoutColumn3.Width = 112
            Variation11.TextHAlign = Infragistics.Win.HAlign.Right
            GridLayoutColumn3.MaskInput = "{LOC}-nnnnnnnnnnnn"
            GridLayoutColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            GridLayoutColumn3.Format = ""
            GridLayoutColumn3.CellAppearance = Variation11
            Variation12 = New Infragistics.Win.Appearance
            GridLayoutColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            GridLayoutColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            GridLayoutColumn1.Header.Caption = StringResources.aVariationsJobIDDescription
            GridLayoutColumn1.Width = 99
            Variation12.TextHAlign = Infragistics.Win.HAlign.Right
            GridLayoutColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            GridLayoutColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            GridLayoutColumn1.Format = ""
            GridLayoutColumn1.CellAppearance = Variation12
            Variation13 = New Infragistics.Win.Appearance
            GridLayoutColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            GridLayoutColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            GridLayoutColumn11.Header.Caption = StringResources.aVariationsVariationNameDescription
            GridLayoutColumn11.Width = 296
            GridLayoutColumn11.Format = ""
            GridLayoutColumn11.CellAppearance = Variation13
            GridLayoutBand1.Columns.Add(GridLayoutColumn7)
            GridLayoutColumn7.Header.VisiblePosition = 0
            GridLayoutBand1.Columns.Add(GridLayoutColumn8)
            GridLayoutColumn8.Header.VisiblePosition = 1
            GridLayoutBand1.Columns.Add(GridLayoutColumn9)
            GridLayoutColumn9.Header.VisiblePosition = 2
            GridLayoutBand1.Columns.Add(GridLayoutColumn10)
            GridLayoutColumn10.Header.VisiblePosition = 3
            GridLayoutBand1.Columns.Add(GridLayoutColumn3)
            GridLayoutColumn3.Header.VisiblePosition = 4
            GridLayoutBand1.Columns.Add(GridLayoutColumn1)
            GridLayoutColumn1.Header.VisiblePosition = 5
            GridLayoutBand1.Columns.Add(GridLayoutColumn11)
            GridLayoutColumn11.Header.VisiblePosition = 6
            GridLayoutBand1.Columns.Add(GridLayoutColumn6)
            GridLayoutColumn6.Header.VisiblePosition = 7
            Me.userControlDataGridaVariations.Visible = True
            Me.userControlDataGridaVariations.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridaVariations.Name = "userControlDataGridaVariations"
            Me.userControlDataGridaVariations.Tag = "aVariations"
            Me.userControlDataGridaVariations.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridaVariations.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridaVariations.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaVariations.FillAtStartup = False
            Me.userControlDataGridaVariations.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridaVariations.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.aVariationsUserDataGrid_InitializeRow)
            Me.userControlDataGridaVariations.DisplayLayout.BandsSerializer.Add(GridLayoutBand1)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaVariations})
            Me.Name = "aVariationsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Load, New System.EventHandler(AddressOf Me.aVariationsUserDataGrid_Load)
            DirectCast(userControlDataGridaVariations, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
    End Class
End Namespace
