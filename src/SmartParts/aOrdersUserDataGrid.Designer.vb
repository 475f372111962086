Namespace SmartParts

Partial Class aOrdersUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'Required by the Windows Form Designer
    Private Sub InitializeComponent()
        Me.userControlDataGridaOrders = New NetAdvantage.Controls.aOrdersDataGrid
        CType(Me.userControlDataGridaOrders, System.ComponentModel.ISupportInitialize).BeginInit()

        Dim dataGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrders", -1)
        Dim aOrdersOrderIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim TOrderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance() 'apply at cell level for this column
        Dim aOrdersOrderDescriptionColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDescription")
        Dim TitleAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance() 'apply at cell level for this column
        Dim aOrdersOrderNumberColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderNumber")
        Dim TitleAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance() 'apply at cell level for this column
        Dim aOrdersOrderDateColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDate")
        Dim TimeAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance() 'apply at cell level for this column
        Dim aOrdersOrderSupplierIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSupplierID")
        Dim TOrderAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance() 'apply at cell level for this column
        Dim aOrdersOrderCompleteColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderComplete")
        Dim DefaultAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance() 'apply at cell level for this column
        Me.SuspendLayout()
        '
        'TOrderAppearance
        '
        'Column: OrderID
        'OrderID_Column settings
        aOrdersOrderIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        aOrdersOrderIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        aOrdersOrderIDColumn.Header.Caption = StringResources.aOrdersOrderIDDescription
        aOrdersOrderIDColumn.Width = 99
        '
        'TOrderAppearance
        '
        TOrderAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        aOrdersOrderIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
        aOrdersOrderIDColumn.PromptChar = CType(" ", Char)
        aOrdersOrderIDColumn.Format = ""
        aOrdersOrderIDColumn.CellAppearance = TOrderAppearance
        aOrdersOrderIDColumn.Hidden = True
        '
        'TitleAppearance
        '
        'Column: OrderDescription
        'OrderDescription_Column settings
        aOrdersOrderDescriptionColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        aOrdersOrderDescriptionColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        aOrdersOrderDescriptionColumn.Header.Caption = StringResources.aOrdersOrderDescriptionDescription
        aOrdersOrderDescriptionColumn.Width = 296
        aOrdersOrderDescriptionColumn.Format = ""
        aOrdersOrderDescriptionColumn.CellAppearance = TitleAppearance
        '
        'TitleAppearance2
        '
        'Column: OrderNumber
        'OrderNumber_Column settings
        aOrdersOrderNumberColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        aOrdersOrderNumberColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        aOrdersOrderNumberColumn.Header.Caption = StringResources.aOrdersOrderNumberDescription
        aOrdersOrderNumberColumn.Width = 296
        aOrdersOrderNumberColumn.Format = ""
        aOrdersOrderNumberColumn.CellAppearance = TitleAppearance2
        '
        'TimeAppearance
        '
        'Column: OrderDate
        'OrderDate_Column settings
        aOrdersOrderDateColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        aOrdersOrderDateColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        aOrdersOrderDateColumn.Header.Caption = StringResources.aOrdersOrderDateDescription
        aOrdersOrderDateColumn.Width = 100
        aOrdersOrderDateColumn.MinValue = System.DateTime.MinValue
        aOrdersOrderDateColumn.MaxValue = System.DateTime.MaxValue
        aOrdersOrderDateColumn.Format = "d"
        aOrdersOrderDateColumn.CellAppearance = TimeAppearance
        '
        'TOrderAppearance2
        '
        'Column: OrderSupplierID
        'OrderSupplierID_Column settings
        aOrdersOrderSupplierIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        aOrdersOrderSupplierIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        aOrdersOrderSupplierIDColumn.Header.Caption = StringResources.aOrdersOrderSupplierIDDescription
        aOrdersOrderSupplierIDColumn.Width = 132
        '
        'TOrderAppearance2
        '
        TOrderAppearance2.TextHAlign = Infragistics.Win.HAlign.Right
        aOrdersOrderSupplierIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
        aOrdersOrderSupplierIDColumn.PromptChar = CType(" ", Char)
        aOrdersOrderSupplierIDColumn.Format = ""
        aOrdersOrderSupplierIDColumn.CellAppearance = TOrderAppearance2
        '
        'DefaultAppearance
        '
        'Column: OrderComplete
        'OrderComplete_Column settings
        aOrdersOrderCompleteColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        aOrdersOrderCompleteColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        aOrdersOrderCompleteColumn.Header.Caption = StringResources.aOrdersOrderCompleteDescription
        aOrdersOrderCompleteColumn.Width = 114
        aOrdersOrderCompleteColumn.Format = ""
        aOrdersOrderCompleteColumn.CellAppearance = DefaultAppearance
        '
        'dataGridBand1
        '
        dataGridBand1.Columns.Add(aOrdersOrderDescriptionColumn)
        aOrdersOrderDescriptionColumn.Header.VisiblePosition = 0
        dataGridBand1.Columns.Add(aOrdersOrderNumberColumn)
        aOrdersOrderNumberColumn.Header.VisiblePosition = 1
        dataGridBand1.Columns.Add(aOrdersOrderDateColumn)
        aOrdersOrderDateColumn.Header.VisiblePosition = 2
        dataGridBand1.Columns.Add(aOrdersOrderSupplierIDColumn)
        aOrdersOrderSupplierIDColumn.Header.VisiblePosition = 3
        dataGridBand1.Columns.Add(aOrdersOrderCompleteColumn)
        aOrdersOrderCompleteColumn.Header.VisiblePosition = 4
        dataGridBand1.Columns.Add(aOrdersOrderIDColumn)
        aOrdersOrderIDColumn.Header.VisiblePosition = 5
        '
        'userControlDataGridaOrders
        '
        Me.userControlDataGridaOrders.Visible = True
        Me.userControlDataGridaOrders.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaOrders.Name = "userControlDataGridaOrders"
        Me.userControlDataGridaOrders.Tag = "aOrders"
        Me.userControlDataGridaOrders.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaOrders.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaOrders.FillAtStartup = False
        Me.userControlDataGridaOrders.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaOrders.InitializeRow, AddressOf Me.aOrdersUserDataGrid_InitializeRow
        Me.userControlDataGridaOrders.DisplayLayout.BandsSerializer.Add(dataGridBand1)
        '
        'aOrdersUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaOrders})
        Me.Name = "aOrdersUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aOrdersUserDataGrid_Load
        CType(Me.userControlDataGridaOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridaOrders As NetAdvantage.Controls.aOrdersDataGrid

End Class

End Namespace
