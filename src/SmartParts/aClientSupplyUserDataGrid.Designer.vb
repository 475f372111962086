Imports Deklarit.Resources

Namespace SmartParts
Partial Public Class aClientSupplyUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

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

    Private userControlDataGridaClientSupply As NetAdvantage.Controls.aClientSupplyDataGrid

    Private Sub InitializeComponent()
        Me.userControlDataGridaClientSupply = New NetAdvantage.Controls.aClientSupplyDataGrid()
        CType(Me.userControlDataGridaClientSupply, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aClientSupply", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyID")
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplySupplier")
        UltraGridColumn2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyDate")
        UltraGridColumn3 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyDeliveryDocket")
        UltraGridColumn17 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyInvoiceNo")
        UltraGridColumn14 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyPartNumber")
        UltraGridColumn16 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyPartDescription")
        UltraGridColumn4 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyHeatNumber")
        UltraGridColumn15 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyQuantity")
        UltraGridColumn13 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyQuantityUsed")
        UltraGridColumn6 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyIsReturn")
        UltraGridColumn7 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyReturnDate")
        Dim Appearance30 As Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Me.SuspendLayout()
        '
        'Appearance1
        '
        Appearance1 = New Infragistics.Win.Appearance()
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aClientSupplyClientSupplyIDDescription
        UltraGridColumn1.Width = 126
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridColumn1.Hidden = True
        '
        'Appearance30
        '
        Appearance30 = New Infragistics.Win.Appearance()
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.aClientSupplyClientSupplySupplierDescription
        UltraGridColumn5.Width = 296
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance30
        '
        'Appearance7
        '
        Appearance7 = New Infragistics.Win.Appearance()
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.aClientSupplyClientSupplyDateDescription
        UltraGridColumn2.Width = 142
        UltraGridColumn2.MinValue = CType(System.DateTime.MinValue, Object)
        UltraGridColumn2.MaxValue = CType(System.DateTime.MaxValue, Object)
        UltraGridColumn2.Format = "d"
        UltraGridColumn2.CellAppearance = Appearance7
        '
        'Appearance8
        '
        Appearance8 = New Infragistics.Win.Appearance()
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.aClientSupplyClientSupplyDeliveryDocketDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance8
        '
        'Appearance4
        '
        Appearance4 = New Infragistics.Win.Appearance()
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Caption = StringResources.aClientSupplyClientSupplyInvoiceNoDescription
        UltraGridColumn17.Width = 296
        UltraGridColumn17.Format = ""
        UltraGridColumn17.CellAppearance = Appearance4
        '
        'Appearance5
        '
        Appearance5 = New Infragistics.Win.Appearance()
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Caption = StringResources.aClientSupplyClientSupplyPartNumberDescription
        UltraGridColumn14.Width = 296
        UltraGridColumn14.Format = ""
        UltraGridColumn14.CellAppearance = Appearance5
        '
        'Appearance3
        '
        Appearance3 = New Infragistics.Win.Appearance()
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Caption = StringResources.aClientSupplyClientSupplyPartDescriptionDescription
        UltraGridColumn16.Width = 296
        UltraGridColumn16.Format = ""
        UltraGridColumn16.CellAppearance = Appearance3
        '
        'Appearance9
        '
        Appearance9 = New Infragistics.Win.Appearance()
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.aClientSupplyClientSupplyHeatNumberDescription
        UltraGridColumn4.Width = 296
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance9
        '
        'Appearance6
        '
        Appearance6 = New Infragistics.Win.Appearance()
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Caption = StringResources.aClientSupplyClientSupplyQuantityDescription
        UltraGridColumn15.Width = 166
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn15.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn15.Format = ""
        UltraGridColumn15.CellAppearance = Appearance6
        '
        'Appearance10
        '
        Appearance10 = New Infragistics.Win.Appearance()
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = StringResources.aClientSupplyClientSupplyQuantityUsedDescription
        UltraGridColumn13.Width = 213
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance10
        '
        'Appearance2
        '
        Appearance2 = New Infragistics.Win.Appearance()
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.aClientSupplyClientSupplyIsReturnDescription
        UltraGridColumn6.Width = 177
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance2
        '
        'Appearance12
        '
        Appearance12 = New Infragistics.Win.Appearance()
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.aClientSupplyClientSupplyReturnDateDescription
        UltraGridColumn7.Width = 191
        UltraGridColumn7.MinValue = CType(System.DateTime.MinValue, Object)
        UltraGridColumn7.MaxValue = CType(System.DateTime.MaxValue, Object)
        UltraGridColumn7.Format = "d"
        UltraGridColumn7.CellAppearance = Appearance12
        '
        'Appearance11
        '
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = StringResources.aClientSupplyJobIDDescription
        UltraGridColumn8.Width = 99
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = ""
        UltraGridColumn8.CellAppearance = Appearance11
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn17)
        UltraGridColumn17.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn14)
        UltraGridColumn14.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn16)
        UltraGridColumn16.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn15)
        UltraGridColumn15.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn13)
        UltraGridColumn13.Header.VisiblePosition = 8
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 9
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 10
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 11
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 12
        Me.userControlDataGridaClientSupply.Visible = True
        '
        'userControlDataGridaClientSupply
        '
        Me.userControlDataGridaClientSupply.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaClientSupply.Name = "userControlDataGridaClientSupply"
        Me.userControlDataGridaClientSupply.Tag = "aClientSupply"
        Me.userControlDataGridaClientSupply.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaClientSupply.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaClientSupply.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaClientSupply.FillAtStartup = False
        Me.userControlDataGridaClientSupply.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaClientSupply.InitializeRow, AddressOf Me.aClientSupplyUserDataGrid_InitializeRow
        Me.userControlDataGridaClientSupply.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'aClientSupplyUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaClientSupply})
        Me.Name = "aClientSupplyUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aClientSupplyUserDataGrid_Load
        CType(Me.userControlDataGridaClientSupply, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
