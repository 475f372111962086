Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Namespace SmartParts
Partial Public Class avwVariationUserDataGrid
	Inherits System.Windows.Forms.UserControl


    Private components As System.ComponentModel.IContainer = Nothing


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private userControlDataGridavwVariation As NetAdvantage.Controls.avwVariationDataGrid

    Private Sub InitializeComponent()
        Me.userControlDataGridavwVariation = New NetAdvantage.Controls.avwVariationDataGrid
        CType(Me.userControlDataGridavwVariation, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariations", -1)
        Dim VariationIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationID")
        Dim VariationNumberColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationNumber")
        Dim VariationDateColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationDate")
        Dim VariationDescriptionColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationDescription")
        Dim VariationQuantityColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationQuantity")
        Dim VariationNameColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationName")
        Dim ChargeTypeDescriptionColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeDescription")
        Me.SuspendLayout()
        '
        'VariationIDColumn
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		VariationIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		VariationIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		VariationIDColumn.Header.Caption = StringResources.avwVariationVariationIDDescription
		VariationIDColumn.Width = 99
		Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
		VariationIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
		VariationIDColumn.PromptChar = " "
        VariationIDColumn.Format = ""
		VariationIDColumn.CellAppearance = Appearance1
		'
		'VariationNumberColumn
		'
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		VariationNumberColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		VariationNumberColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		VariationNumberColumn.Header.Caption = StringResources.avwVariationVariationNumberDescription
		VariationNumberColumn.Width = 126
		Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
		VariationNumberColumn.MaskInput = "{LOC}-nnnnn"
		VariationNumberColumn.PromptChar = " "
        VariationNumberColumn.Format = ""
		VariationNumberColumn.CellAppearance = Appearance2
        '
        'VariationDateColumn
        '
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VariationDateColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationDateColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationDateColumn.Header.Caption = StringResources.avwVariationVariationDateDescription
        VariationDateColumn.Width = 114
        VariationDateColumn.MinValue = Date.MinValue
        VariationDateColumn.MaxValue = Date.MaxValue
        VariationDateColumn.Format = "d"
        VariationDateColumn.CellAppearance = Appearance3
        '
        'VariationDescriptionColumn
        '
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VariationDescriptionColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationDescriptionColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationDescriptionColumn.Header.Caption = StringResources.avwVariationVariationDescriptionDescription
        VariationDescriptionColumn.Width = 296
        VariationDescriptionColumn.Format = ""
        VariationDescriptionColumn.CellAppearance = Appearance4
        '
        'VariationQuantityColumn
        '
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VariationQuantityColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationQuantityColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationQuantityColumn1.Header.Caption = StringResources.avwVariationVariationQuantityDescription
        VariationQuantityColumn1.Width = 139
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        VariationQuantityColumn1.MaskInput = "{LOC}-nnnnn"
        VariationQuantityColumn1.PromptChar = " "
        VariationQuantityColumn1.Format = ""
        VariationQuantityColumn1.CellAppearance = Appearance5
        '
        'VariationNameColumn
        '
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        VariationNameColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        VariationNameColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        VariationNameColumn.Header.Caption = StringResources.avwVariationVariationNameDescription
        VariationNameColumn.Width = 296
        VariationNameColumn.Format = ""
        VariationNameColumn.CellAppearance = Appearance6
        '
        'ChargeTypeDescriptionColumn
        '
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ChargeTypeDescriptionColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ChargeTypeDescriptionColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ChargeTypeDescriptionColumn.Header.Caption = StringResources.avwVariationChargeTypeDescriptionDescription
        ChargeTypeDescriptionColumn.Width = 296
        ChargeTypeDescriptionColumn.Format = ""
        ChargeTypeDescriptionColumn.CellAppearance = Appearance7
        '
        'Band1
        '
        UltraGridBand1.Columns.Add(VariationIDColumn)
        VariationIDColumn.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(VariationNumberColumn)
        VariationNumberColumn.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(VariationDateColumn)
        VariationDateColumn.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(VariationDescriptionColumn)
        VariationDescriptionColumn.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(VariationQuantityColumn1)
        VariationQuantityColumn1.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(VariationNameColumn)
        VariationNameColumn.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(ChargeTypeDescriptionColumn)
        ChargeTypeDescriptionColumn.Header.VisiblePosition = 6
        '
        'userControlDataGridavwVariation
        '
        Me.userControlDataGridavwVariation.Visible = True
        Me.userControlDataGridavwVariation.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwVariation.Name = "userControlDataGridavwVariation"
		Me.userControlDataGridavwVariation.Tag = "aVariations"
		Me.userControlDataGridavwVariation.Size = New System.Drawing.Size(512, 324)
		Me.userControlDataGridavwVariation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.userControlDataGridavwVariation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwVariation.FillAtStartup = False
		Me.userControlDataGridavwVariation.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
		AddHandler Me.userControlDataGridavwVariation.InitializeRow, AddressOf Me.avwVariationUserDataGrid_InitializeRow
        Me.userControlDataGridavwVariation.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwVariation})
		Me.Name = "avwVariationUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Me.Load, AddressOf Me.avwVariationUserDataGrid_Load
		CType(Me.userControlDataGridavwVariation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub

End Class
End Namespace
