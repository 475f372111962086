Imports NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Namespace SmartParts
Partial Class aPartsUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

	'UserControl overrides dispose to clean up the component list.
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

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    Private userControlDataGridaParts As aPartsDataGrid
    Private Sub InitializeComponent()
        Me.userControlDataGridaParts = New aPartsDataGrid()
        CType(Me.userControlDataGridaParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aParts", -1)
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartNumber")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartName")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartDescription")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartIsActive")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartLastPurchasePrice")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartLastPurchaseDate")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartMYOBNumber")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartQuantityOnHand")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartMainCategory")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartSubCategory1")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartSubCategory2")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartSubCategory3")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartSubCategory4")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartSubCategory5")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartBatchNumberRequired")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartHeatCertRequired")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartSupplierCardRecordID")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartCategoryID")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MeasureUnitID")
        Me.SuspendLayout()
        '
        'Appearance1
        '
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn34.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn34.Header.Caption = StringResources.aPartsPartIDDescription
        UltraGridColumn34.Width = 99
        appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn34.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn34.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn34.Format = ""
        UltraGridColumn34.CellAppearance = appearance2
        UltraGridColumn34.Hidden = True
        '
        'Appearance2
        '
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn24.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn24.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn24.Header.Caption = StringResources.aPartsPartNumberDescription
        UltraGridColumn24.Width = 296
        UltraGridColumn24.Format = ""
        UltraGridColumn24.CellAppearance = appearance3
        '
        'Appearance3
        '
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn25.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn25.Header.Caption = StringResources.aPartsPartNameDescription
        UltraGridColumn25.Width = 296
        UltraGridColumn25.Format = ""
        UltraGridColumn25.CellAppearance = appearance4
        '
        'Appearance4
        '
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn14.Header.Caption = StringResources.aPartsPartDescriptionDescription
        UltraGridColumn14.Width = 296
        UltraGridColumn14.Format = ""
        UltraGridColumn14.CellAppearance = appearance1
        '
        'Appearance5
        '
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn7.Header.Caption = StringResources.aPartsPartIsActiveDescription
        UltraGridColumn7.Width = 114
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = appearance6
        '
        'Appearance6
        '
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn12.Header.Caption = StringResources.aPartsPartLastPurchasePriceDescription
        UltraGridColumn12.Width = 183
        appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = "F2"
        UltraGridColumn12.CellAppearance = appearance7
        '
        'Appearance7
        '
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn10.Header.Caption = StringResources.aPartsPartLastPurchaseDateDescription
        UltraGridColumn10.Width = 177
        UltraGridColumn10.MinValue = Date.MinValue
        UltraGridColumn10.MaxValue = Date.MaxValue
        UltraGridColumn10.Format = "d"
        UltraGridColumn10.CellAppearance = appearance8
        '
        'Appearance8
        '
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn20.Header.Caption = StringResources.aPartsPartMYOBNumberDescription
        UltraGridColumn20.Width = 296
        UltraGridColumn20.Format = ""
        UltraGridColumn20.CellAppearance = appearance9
        '
        'Appearance9
        '
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn26.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn26.Header.Caption = StringResources.aPartsPartQuantityOnHandDescription
        UltraGridColumn26.Width = 159
        appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn26.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn26.Format = ""
        UltraGridColumn26.CellAppearance = appearance10
        '
        'Appearance10
        '
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn16.Header.Caption = StringResources.aPartsPartMainCategoryDescription
        UltraGridColumn16.Width = 296
        UltraGridColumn16.Format = ""
        UltraGridColumn16.CellAppearance = appearance11
        '
        'Appearance11
        '
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn17.Header.Caption = StringResources.aPartsPartSubCategory1Description
        UltraGridColumn17.Width = 296
        UltraGridColumn17.Format = ""
        UltraGridColumn17.CellAppearance = appearance12
        '
        'Appearance12
        '
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn18.Header.Caption = StringResources.aPartsPartSubCategory2Description
        UltraGridColumn18.Width = 296
        UltraGridColumn18.Format = ""
        UltraGridColumn18.CellAppearance = appearance13
        '
        'Appearance13
        '
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn19.Header.Caption = StringResources.aPartsPartSubCategory3Description
        UltraGridColumn19.Width = 296
        UltraGridColumn19.Format = ""
        UltraGridColumn19.CellAppearance = appearance14
        '
        'Appearance14
        '
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn21.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn21.Header.Caption = StringResources.aPartsPartSubCategory4Description
        UltraGridColumn21.Width = 296
        UltraGridColumn21.Format = ""
        UltraGridColumn21.CellAppearance = appearance15
        '
        'Appearance15
        '
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn27.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn27.Header.Caption = StringResources.aPartsPartSubCategory5Description
        UltraGridColumn27.Width = 296
        UltraGridColumn27.Format = ""
        UltraGridColumn27.CellAppearance = appearance16
        '
        'Appearance16
        '
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn1.Header.Caption = StringResources.aPartsPartBatchNumberRequiredDescription
        UltraGridColumn1.Width = 198
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = appearance17
        '
        'Appearance17
        '
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn8.Header.Caption = StringResources.aPartsPartHeatCertRequiredDescription
        UltraGridColumn8.Width = 177
        UltraGridColumn8.Format = ""
        UltraGridColumn8.CellAppearance = appearance18
        '
        'Appearance18
        '
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn28.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn28.Header.Caption = StringResources.aPartsPartSupplierCardRecordIDDescription
        UltraGridColumn28.Width = 207
        appearance19.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn28.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn28.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn28.Format = ""
        UltraGridColumn28.CellAppearance = appearance19
        '
        'Appearance19
        '
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn5.Header.Caption = StringResources.aPartsPartCategoryIDDescription
        UltraGridColumn5.Width = 126
        appearance20.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = appearance20
        '
        'Appearance20
        '
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn15.Header.Caption = StringResources.aPartsMeasureUnitIDDescription
        UltraGridColumn15.Width = 119
        appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn15.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn15.Format = ""
        UltraGridColumn15.CellAppearance = appearance5
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.Add(UltraGridColumn24)
        UltraGridColumn24.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn25)
        UltraGridColumn25.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn14)
        UltraGridColumn14.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridColumn12.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        UltraGridColumn10.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn20)
        UltraGridColumn20.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn26)
        UltraGridColumn26.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn16)
        UltraGridColumn16.Header.VisiblePosition = 8
        UltraGridBand1.Columns.Add(UltraGridColumn17)
        UltraGridColumn17.Header.VisiblePosition = 9
        UltraGridBand1.Columns.Add(UltraGridColumn18)
        UltraGridColumn18.Header.VisiblePosition = 10
        UltraGridBand1.Columns.Add(UltraGridColumn19)
        UltraGridColumn19.Header.VisiblePosition = 11
        UltraGridBand1.Columns.Add(UltraGridColumn21)
        UltraGridColumn21.Header.VisiblePosition = 12
        UltraGridBand1.Columns.Add(UltraGridColumn27)
        UltraGridColumn27.Header.VisiblePosition = 13
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 14
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 15
        UltraGridBand1.Columns.Add(UltraGridColumn28)
        UltraGridColumn28.Header.VisiblePosition = 16
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 17
        UltraGridBand1.Columns.Add(UltraGridColumn15)
        UltraGridColumn15.Header.VisiblePosition = 18
        UltraGridBand1.Columns.Add(UltraGridColumn34)
        UltraGridColumn34.Header.VisiblePosition = 19
        '
        'userControlDataGridaParts
        '
        Me.userControlDataGridaParts.Visible = True
        Me.userControlDataGridaParts.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaParts.Name = "userControlDataGridaParts"
        Me.userControlDataGridaParts.Tag = "aParts"
        Me.userControlDataGridaParts.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.userControlDataGridaParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaParts.FillAtStartup = False
        Me.userControlDataGridaParts.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaParts.InitializeRow, AddressOf Me.aPartsUserDataGrid_InitializeRow
        Me.userControlDataGridaParts.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'aPartsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaParts})
        Me.Name = "aPartsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aPartsUserDataGrid_Load
        CType(Me.userControlDataGridaParts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
