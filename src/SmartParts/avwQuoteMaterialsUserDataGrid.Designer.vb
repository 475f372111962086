Imports DeklaritResources.StringResources

Namespace SmartParts
Partial Class avwQuoteMaterialsUserDataGrid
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
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.userControlDataGridavwQuoteMaterials = New NetAdvantage.Controls.avwQuoteMaterialsDataGrid
        CType(Me.userControlDataGridavwQuoteMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuoteMaterials", -1)
        Dim UltraGridColumn_0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialID")
        Dim Appearance_0 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartNumber")
        Dim Appearance_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialMarkup")
        Dim Appearance_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn_3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialTotalCost")
        Dim Appearance_3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn_4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialSqm")
        Dim Appearance_4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn_5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialTotalSqm")
        Dim Appearance_5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn_6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialUnit")
        Dim Appearance_6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn_7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialUnitCost")
        Dim Appearance_7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn_8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialNotes")
        Dim Appearance_8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn_9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
        Dim Appearance_9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SuspendLayout()
        '
        'UltraGridColumn_0
        '
        Appearance_0.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn_0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_0.Header.Caption = StringResources.avwQuoteMaterialsQuoteMaterialIDDescription
        UltraGridColumn_0.Width = 132
        UltraGridColumn_0.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn_0.PromptChar = " "c
        UltraGridColumn_0.Format = ""
        UltraGridColumn_0.CellAppearance = Appearance_0
        '
        'UltraGridColumn_1
        '
        UltraGridColumn_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_1.Header.Caption = StringResources.avwQuoteMaterialsPartNumberDescription
        UltraGridColumn_1.Width = 296
        UltraGridColumn_1.Format = ""
        UltraGridColumn_1.CellAppearance = Appearance_1
        '
        'UltraGridColumn_2
        '
        Appearance_2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn_2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_2.Header.Caption = StringResources.avwQuoteMaterialsQuoteMaterialMarkupDescription
        UltraGridColumn_2.Width = 163
        UltraGridColumn_2.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn_2.PromptChar = " "c
        UltraGridColumn_2.Format = "F2"
        UltraGridColumn_2.CellAppearance = Appearance_2
        '
        'UltraGridColumn_3
        '
        Appearance_3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn_3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_3.Header.Caption = StringResources.avwQuoteMaterialsQuoteMaterialTotalCostDescription
        UltraGridColumn_3.Width = 190
        UltraGridColumn_3.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn_3.PromptChar = " "c
        UltraGridColumn_3.Format = "F2"
        UltraGridColumn_3.CellAppearance = Appearance_3
        '
        'UltraGridColumn_4
        '
        Appearance_4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn_4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_4.Header.Caption = StringResources.avwQuoteMaterialsQuoteMaterialSqmDescription
        UltraGridColumn_4.Width = 143
        UltraGridColumn_4.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn_4.PromptChar = " "c
        UltraGridColumn_4.Format = "F2"
        UltraGridColumn_4.CellAppearance = Appearance_4
        '
        'UltraGridColumn_5
        '
        Appearance_5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn_5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_5.Header.Caption = StringResources.avwQuoteMaterialsQuoteMaterialTotalSqmDescription
        UltraGridColumn_5.Width = 183
        UltraGridColumn_5.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn_5.PromptChar = " "c
        UltraGridColumn_5.Format = "F2"
        UltraGridColumn_5.CellAppearance = Appearance_5
        '
        'UltraGridColumn_6
        '
        Appearance_6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn_6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_6.Header.Caption = StringResources.avwQuoteMaterialsQuoteMaterialUnitDescription
        UltraGridColumn_6.Width = 150
        UltraGridColumn_6.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn_6.PromptChar = " "c
        UltraGridColumn_6.Format = "F2"
        UltraGridColumn_6.CellAppearance = Appearance_6
        '
        'UltraGridColumn_7
        '
        Appearance_7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn_7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_7.Header.Caption = StringResources.avwQuoteMaterialsQuoteMaterialUnitCostDescription
        UltraGridColumn_7.Width = 183
        UltraGridColumn_7.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn_7.PromptChar = " "c
        UltraGridColumn_7.Format = "F2"
        UltraGridColumn_7.CellAppearance = Appearance_7
        '
        'UltraGridColumn_8
        '
        UltraGridColumn_8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_8.Header.Caption = StringResources.avwQuoteMaterialsQuoteMaterialNotesDescription
        UltraGridColumn_8.Width = 296
        UltraGridColumn_8.Format = ""
        UltraGridColumn_8.CellAppearance = Appearance_8
        '
        'UltraGridColumn_9
        '
        Appearance_9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn_9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn_9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn_9.Header.Caption = StringResources.avwQuoteMaterialsPartIDDescription
        UltraGridColumn_9.Width = 99
        UltraGridColumn_9.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn_9.PromptChar = " "c
        UltraGridColumn_9.Format = ""
        UltraGridColumn_9.CellAppearance = Appearance_9
        '
        'Band_0
        '
        Band_0.Columns.AddRange(New Object() {UltraGridColumn_0, UltraGridColumn_1, UltraGridColumn_6, UltraGridColumn_7, UltraGridColumn_2, UltraGridColumn_3, UltraGridColumn_4, UltraGridColumn_5, UltraGridColumn_8, UltraGridColumn_9})
        UltraGridColumn_0.Header.VisiblePosition = 0
        UltraGridColumn_1.Header.VisiblePosition = 1
        UltraGridColumn_6.Header.VisiblePosition = 2
        UltraGridColumn_7.Header.VisiblePosition = 3
        UltraGridColumn_2.Header.VisiblePosition = 4
        UltraGridColumn_3.Header.VisiblePosition = 5
        UltraGridColumn_4.Header.VisiblePosition = 6
        UltraGridColumn_5.Header.VisiblePosition = 7
        UltraGridColumn_8.Header.VisiblePosition = 8
        UltraGridColumn_9.Header.VisiblePosition = 9
        '
        'userControlDataGridavwQuoteMaterials
        '
        Me.userControlDataGridavwQuoteMaterials.Visible = True
        Me.userControlDataGridavwQuoteMaterials.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwQuoteMaterials.Name = "userControlDataGridavwQuoteMaterials"
        Me.userControlDataGridavwQuoteMaterials.Tag = "aQuoteMaterials"
        Me.userControlDataGridavwQuoteMaterials.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwQuoteMaterials.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwQuoteMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwQuoteMaterials.FillAtStartup = False
        Me.userControlDataGridavwQuoteMaterials.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwQuoteMaterials.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.avwQuoteMaterialsUserDataGrid_InitializeRow)
        Me.userControlDataGridavwQuoteMaterials.DisplayLayout.BandsSerializer.Add(Band_0)
        '
        'avwQuoteMaterialsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwQuoteMaterials})
        Me.Name = "avwQuoteMaterialsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, New System.EventHandler(AddressOf Me.avwQuoteMaterialsUserDataGrid_Load)
        CType(Me.userControlDataGridavwQuoteMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridavwQuoteMaterials As NetAdvantage.Controls.avwQuoteMaterialsDataGrid
End Class
End Namespace
