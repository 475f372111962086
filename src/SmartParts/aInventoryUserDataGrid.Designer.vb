Imports DeKlarit.Resources

Imports DeKlaritLibrary


Namespace SmartParts


Partial Public Class aInventoryUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private userControlDataGridaInventory As NetAdvantage.Controls.aInventoryDataGrid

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
    Private Sub InitializeComponent()
        Me.userControlDataGridaInventory = New NetAdvantage.Controls.aInventoryDataGrid()
        CType(Me.userControlDataGridaInventory, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aInventory", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryID")
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryQuantityOnHand")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryOnOrder")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryAssigned")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryMinimumLevel")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryMaximumLevel")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LocationID")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryHeatNo")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryHeatCert")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("InventoryBatchNo")
        Me.SuspendLayout()
        '
        'UltraGridColumn1
        '
        Appearance10 = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aInventoryInventoryIDDescription
        UltraGridColumn1.Width = 99
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance10
        UltraGridColumn1.Hidden = True
        '
        'UltraGridColumn2
        '
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.aInventoryPartIDDescription
        UltraGridColumn2.Width = 99
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance11
        '
        'UltraGridColumn10
        '
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = StringResources.aInventoryInventoryQuantityOnHandDescription
        UltraGridColumn10.Width = 197
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn10.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn10.Format = "F2"
        UltraGridColumn10.CellAppearance = Appearance12
        '
        'UltraGridColumn8
        '
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = StringResources.aInventoryInventoryOnOrderDescription
        UltraGridColumn8.Width = 143
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = "F2"
        UltraGridColumn8.CellAppearance = Appearance13
        '
        'UltraGridColumn3
        '
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.aInventoryInventoryAssignedDescription
        UltraGridColumn3.Width = 142
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance14
        '
        'UltraGridColumn7
        '
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.aInventoryInventoryMinimumLevelDescription
        UltraGridColumn7.Width = 177
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = "F2"
        UltraGridColumn7.CellAppearance = Appearance15
        '
        'UltraGridColumn6
        '
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.aInventoryInventoryMaximumLevelDescription
        UltraGridColumn6.Width = 177
        Appearance16.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = "F2"
        UltraGridColumn6.CellAppearance = Appearance16
        '
        'UltraGridColumn12
        '
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = StringResources.aInventoryLocationIDDescription
        UltraGridColumn12.Width = 99
        Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = Appearance17
        '
        'UltraGridColumn4
        '
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.aInventoryInventoryHeatNoDescription
        UltraGridColumn4.Width = 296
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance18
        '
        'UltraGridColumn9
        '
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = StringResources.aInventoryInventoryHeatCertDescription
        UltraGridColumn9.Width = 296
        UltraGridColumn9.Format = ""
        UltraGridColumn9.CellAppearance = Appearance19
        '
        'UltraGridColumn5
        '
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.aInventoryInventoryBatchNoDescription
        UltraGridColumn5.Width = 296
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance20
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        UltraGridColumn10.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridColumn12.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 9
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 10
        '
        'userControlDataGridaInventory
        '
        Me.userControlDataGridaInventory.Visible = True
        Me.userControlDataGridaInventory.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaInventory.Name = "userControlDataGridaInventory"
        Me.userControlDataGridaInventory.Tag = "aInventory"
        Me.userControlDataGridaInventory.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaInventory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaInventory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaInventory.FillAtStartup = False
        Me.userControlDataGridaInventory.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaInventory.InitializeRow, AddressOf aInventoryUserDataGrid_InitializeRow
        Me.userControlDataGridaInventory.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'aInventoryUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaInventory})
        Me.Name = "aInventoryUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf aInventoryUserDataGrid_Load
        CType(Me.userControlDataGridaInventory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

End Namespace
