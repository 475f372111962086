Imports DeKlarit.Resources.Resources

Namespace SmartParts
Partial Class avwInventoryUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridavwInventory As NetAdvantage.Controls.avwInventoryDataGrid

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.userControlDataGridavwInventory = New NetAdvantage.Controls.avwInventoryDataGrid
        CType(Me.userControlDataGridavwInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim ColumnHeader1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim ColumnHeader2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim ColumnHeader4 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim ColumnHeader6 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim ColumnHeader8 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim ColumnHeader10 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim ColumnHeader12 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim gColumnHeader2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim gColumnHeader1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim band0 As Infragistics.Win.UltraWinGrid.UltraGridBand
        ColumnHeader2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartNumber")
        ColumnHeader4 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartCategoryID")
        ColumnHeader6 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryQuantityOnHand")
        ColumnHeader8 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryMinimumLevel")
        ColumnHeader10 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryMaximumLevel")
        ColumnHeader12 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
        gColumnHeader1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryHeatNo")
        gColumnHeader2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryBatchNo")
        band0 = New Infragistics.Win.UltraWinGrid.UltraGridBand("aInventory", -1)
        Me.SuspendLayout()
        '
        'Appearance1
        '
        Appearance1 = New Infragistics.Win.Appearance()
        '
        'ColumnHeader1
        '
        ColumnHeader1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryID")
        ColumnHeader1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ColumnHeader1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ColumnHeader1.Header.Caption = StringResources.avwInventoryInventoryIDDescription
        ColumnHeader1.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        ColumnHeader1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ColumnHeader1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ColumnHeader1.Format = ""
        ColumnHeader1.CellAppearance = Appearance1
        '
        'ColumnHeader2
        '
        Dim Appearance2New1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ColumnHeader2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ColumnHeader2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ColumnHeader2.Header.Caption = StringResources.avwInventoryPartNumberDescription
        ColumnHeader2.Width = 296
        ColumnHeader2.Format = ""
        ColumnHeader2.CellAppearance = Appearance2New1
        '
        'ColumnHeader4
        '
        Dim Appearance4New1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ColumnHeader4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ColumnHeader4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ColumnHeader4.Header.Caption = StringResources.avwInventoryPartCategoryIDDescription
        ColumnHeader4.Width = 126
        Appearance4New1.TextHAlign = Infragistics.Win.HAlign.Right
        ColumnHeader4.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ColumnHeader4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ColumnHeader4.Format = ""
        ColumnHeader4.CellAppearance = Appearance4New1
        '
        'ColumnHeader6
        '
        Dim Appearance6New1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ColumnHeader6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ColumnHeader6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ColumnHeader6.Header.Caption = StringResources.avwInventoryInventoryQuantityOnHandDescription
        ColumnHeader6.Width = 197
        Appearance6New1.TextHAlign = Infragistics.Win.HAlign.Right
        ColumnHeader6.MaskInput = "{LOC}-nnnnnnnn.nn"
        ColumnHeader6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ColumnHeader6.Format = "F2"
        ColumnHeader6.CellAppearance = Appearance6New1
        '
        'ColumnHeader8
        '
        Dim Appearance8New1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ColumnHeader8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ColumnHeader8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ColumnHeader8.Header.Caption = StringResources.avwInventoryInventoryMinimumLevelDescription
        ColumnHeader8.Width = 177
        Appearance8New1.TextHAlign = Infragistics.Win.HAlign.Right
        ColumnHeader8.MaskInput = "{LOC}-nnnnnnnn.nn"
        ColumnHeader8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ColumnHeader8.Format = "F2"
        ColumnHeader8.CellAppearance = Appearance8New1
        '
        'ColumnHeader10
        '
        Dim Appearance10New1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ColumnHeader10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ColumnHeader10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ColumnHeader10.Header.Caption = StringResources.avwInventoryInventoryMaximumLevelDescription
        ColumnHeader10.Width = 177
        Appearance10New1.TextHAlign = Infragistics.Win.HAlign.Right
        ColumnHeader10.MaskInput = "{LOC}-nnnnnnnn.nn"
        ColumnHeader10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ColumnHeader10.Format = "F2"
        ColumnHeader10.CellAppearance = Appearance10New1
        '
        'ColumnHeader12
        '
        Dim Appearance12New1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ColumnHeader12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ColumnHeader12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ColumnHeader12.Header.Caption = StringResources.avwInventoryPartIDDescription
        ColumnHeader12.Width = 99
        Appearance12New1.TextHAlign = Infragistics.Win.HAlign.Right
        ColumnHeader12.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ColumnHeader12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ColumnHeader12.Format = ""
        ColumnHeader12.CellAppearance = Appearance12New1
        '
        'gColumnHeader1
        '
        Dim gColumnHeader1New1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        gColumnHeader1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        gColumnHeader1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        gColumnHeader1.Header.Caption = StringResources.avwInventoryInventoryHeatNoDescription
        gColumnHeader1.Width = 296
        gColumnHeader1.Format = ""
        gColumnHeader1.CellAppearance = gColumnHeader1New1
        '
        'gColumnHeader2
        '
        Dim gColumnHeader2New1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        gColumnHeader2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        gColumnHeader2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        gColumnHeader2.Header.Caption = StringResources.avwInventoryInventoryBatchNoDescription
        gColumnHeader2.Width = 296
        gColumnHeader2.Format = ""
        gColumnHeader2.CellAppearance = gColumnHeader2New1
        '
        'band0
        '
        band0.Columns.Add(ColumnHeader1)
        ColumnHeader1.Header.VisiblePosition = 0
        band0.Columns.Add(ColumnHeader2)
        ColumnHeader2.Header.VisiblePosition = 1
        band0.Columns.Add(ColumnHeader4)
        ColumnHeader4.Header.VisiblePosition = 2
        band0.Columns.Add(ColumnHeader6)
        ColumnHeader6.Header.VisiblePosition = 3
        band0.Columns.Add(ColumnHeader8)
        ColumnHeader8.Header.VisiblePosition = 4
        band0.Columns.Add(ColumnHeader10)
        ColumnHeader10.Header.VisiblePosition = 5
        band0.Columns.Add(ColumnHeader12)
        ColumnHeader12.Header.VisiblePosition = 6
        band0.Columns.Add(gColumnHeader1)
        gColumnHeader1.Header.VisiblePosition = 7
        band0.Columns.Add(gColumnHeader2)
        gColumnHeader2.Header.VisiblePosition = 8
        '
        'userControlDataGridavwInventory
        '
        Me.userControlDataGridavwInventory.Visible = True
        Me.userControlDataGridavwInventory.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwInventory.Name = "userControlDataGridavwInventory"
        Me.userControlDataGridavwInventory.Tag = "aInventory"
        Me.userControlDataGridavwInventory.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwInventory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwInventory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwInventory.FillAtStartup = False
        Me.userControlDataGridavwInventory.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwInventory.InitializeRow, AddressOf Me.avwInventoryUserDataGrid_InitializeRow
        Me.userControlDataGridavwInventory.DisplayLayout.BandsSerializer.Add(band0)
        '
        'avwInventoryUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwInventory})
        Me.Name = "avwInventoryUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwInventoryUserDataGrid_Load
        CType(Me.userControlDataGridavwInventory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
