Namespace SmartParts

    Partial Class avwOrdersUserDataGrid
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

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Private userControlDataGridavwOrders As NetAdvantage.Controls.avwOrdersDataGrid

        Private Sub InitializeComponent()
            Me.userControlDataGridavwOrders = New NetAdvantage.Controls.avwOrdersDataGrid()
            CType(Me.userControlDataGridavwOrders, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim aOrders As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrders", -1)
            Dim Column4 As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim Appearance7 As Infragistics.Win.Appearance
            Dim Column3 As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim Appearance6 As Infragistics.Win.Appearance
            Dim Column2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim Appearance5 As Infragistics.Win.Appearance
            Dim OrderID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
            Dim Appearance2 As Infragistics.Win.Appearance
            Dim OrderNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderNumber")
            Column2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDescription")
            Dim Appearance3 As Infragistics.Win.Appearance
            Dim OrderSupplierID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSupplierID")
            Column3 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderDate")
            Column4 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderComplete")
            Me.SuspendLayout()
            Appearance2 = New Infragistics.Win.Appearance()
            OrderID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            OrderID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            OrderID.Header.Caption = StringResources.avwOrdersOrderIDDescription
            OrderID.Width = 99
            Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
            OrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            OrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            OrderID.Format = ""
            OrderID.CellAppearance = Appearance2
            Appearance3 = New Infragistics.Win.Appearance()
            OrderNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            OrderNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            OrderNumber.Header.Caption = StringResources.avwOrdersOrderNumberDescription
            OrderNumber.Width = 296
            OrderNumber.Format = ""
            OrderNumber.CellAppearance = Appearance3
            Appearance5 = New Infragistics.Win.Appearance()
            Column2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Column2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            Column2.Header.Caption = StringResources.avwOrdersOrderDescriptionDescription
            Column2.Width = 296
            Column2.Format = ""
            Column2.CellAppearance = Appearance5
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            OrderSupplierID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            OrderSupplierID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            OrderSupplierID.Header.Caption = StringResources.avwOrdersOrderSupplierIDDescription
            OrderSupplierID.Width = 132
            Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
            OrderSupplierID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            OrderSupplierID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            OrderSupplierID.Format = ""
            OrderSupplierID.CellAppearance = Appearance4
            Appearance6 = New Infragistics.Win.Appearance()
            Column3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Column3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            Column3.Header.Caption = StringResources.avwOrdersOrderDateDescription
            Column3.Width = 100
            Column3.MinValue = New Date(CType(0, Long))
            Column3.MaxValue = New Date(CType(3155378975999999999, Long))
            Column3.Format = "d"
            Column3.CellAppearance = Appearance6
            Appearance7 = New Infragistics.Win.Appearance()
            Column4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Column4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            Column4.Header.Caption = StringResources.avwOrdersOrderCompleteDescription
            Column4.Width = 114
            Column4.Format = ""
            Column4.CellAppearance = Appearance7
            aOrders.Columns.Add(OrderID)
            OrderID.Header.VisiblePosition = 0
            aOrders.Columns.Add(OrderNumber)
            OrderNumber.Header.VisiblePosition = 1
            aOrders.Columns.Add(Column2)
            Column2.Header.VisiblePosition = 2
            aOrders.Columns.Add(OrderSupplierID)
            OrderSupplierID.Header.VisiblePosition = 3
            aOrders.Columns.Add(Column3)
            Column3.Header.VisiblePosition = 4
            aOrders.Columns.Add(Column4)
            Column4.Header.VisiblePosition = 5
            '
            'userControlDataGridavwOrders
            '
            Me.userControlDataGridavwOrders.Visible = True
            Me.userControlDataGridavwOrders.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwOrders.Name = "userControlDataGridavwOrders"
            Me.userControlDataGridavwOrders.Tag = "aOrders"
            Me.userControlDataGridavwOrders.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwOrders.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            Me.userControlDataGridavwOrders.Dock = DockStyle.Fill
            Me.userControlDataGridavwOrders.FillAtStartup = False
            Me.userControlDataGridavwOrders.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            '
            'userControlDataGridavwOrders.DisplayLayout
            '	
            AddHandler Me.userControlDataGridavwOrders.InitializeRow, AddressOf Me.avwOrdersUserDataGrid_InitializeRow
            Me.userControlDataGridavwOrders.DisplayLayout.BandsSerializer.Add(aOrders)
            '
            'avwOrdersUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwOrders})
            Me.Name = "avwOrdersUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            '
            AddHandler Me.Load, AddressOf Me.avwOrdersUserDataGrid_Load
            CType(Me.userControlDataGridavwOrders, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
