Namespace SmartParts
Partial Class avwOrdersBySupplierUserDataGrid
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

    Private userControlDataGridavwOrdersBySupplier As NetAdvantage.Controls.avwOrdersBySupplierDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridavwOrdersBySupplier = New NetAdvantage.Controls.avwOrdersBySupplierDataGrid
        CType(Me.userControlDataGridavwOrdersBySupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'userControlDataGridavwOrdersBySupplier
        '
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrders", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDescription")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderNumber")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDate")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSupplierID")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderComplete")
        Me.SuspendLayout()
        '
        'UltraGridColumn1
        '
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.avwOrdersBySupplierOrderIDDescription
        UltraGridColumn1.Width = 99
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance4
        '
        'UltraGridColumn3
        '
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.avwOrdersBySupplierOrderDescriptionDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance5
        '
        'UltraGridColumn5
        '
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.avwOrdersBySupplierOrderNumberDescription
        UltraGridColumn5.Width = 296
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance6
        '
        'UltraGridColumn6
        '
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.avwOrdersBySupplierOrderDateDescription
        UltraGridColumn6.Width = 100
        UltraGridColumn6.MinValue = System.DateTime.MinValue
        UltraGridColumn6.MaxValue = System.DateTime.MaxValue
        UltraGridColumn6.Format = "d"
        UltraGridColumn6.CellAppearance = Appearance7
        '
        'UltraGridColumn13
        '
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = StringResources.avwOrdersBySupplierOrderSupplierIDDescription
        UltraGridColumn13.Width = 132
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance8
        '
        'UltraGridColumn12
        '
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = StringResources.avwOrdersBySupplierOrderCompleteDescription
        UltraGridColumn12.Width = 114
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = Appearance9
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn13)
        UltraGridColumn13.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridColumn12.Header.VisiblePosition = 5
        Me.userControlDataGridavwOrdersBySupplier.Visible = True
        Me.userControlDataGridavwOrdersBySupplier.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwOrdersBySupplier.Name = "userControlDataGridavwOrdersBySupplier"
        Me.userControlDataGridavwOrdersBySupplier.Tag = "aOrders"
        Me.userControlDataGridavwOrdersBySupplier.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwOrdersBySupplier.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwOrdersBySupplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwOrdersBySupplier.FillAtStartup = False
        Me.userControlDataGridavwOrdersBySupplier.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwOrdersBySupplier.InitializeRow, AddressOf Me.avwOrdersBySupplierUserDataGrid_InitializeRow
        Me.userControlDataGridavwOrdersBySupplier.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'avwOrdersBySupplierUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {userControlDataGridavwOrdersBySupplier})
        Me.Name = "avwOrdersBySupplierUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwOrdersBySupplierUserDataGrid_Load
        CType(Me.userControlDataGridavwOrdersBySupplier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
