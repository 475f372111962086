Namespace SmartParts

Partial Public Class aReceivedOrderUserDataGrid
    Inherits System.Windows.Forms.UserControl


#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private userControlDataGridaReceivedOrder As Controls.aReceivedOrderDataGrid

    Private Sub InitializeComponent()
        Me.userControlDataGridaReceivedOrder = New NetAdvantage.Controls.aReceivedOrderDataGrid
        CType(Me.userControlDataGridaReceivedOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aReceivedOrder", -1)
        Dim ReceivedOrderID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReceivedOrderID")
        Dim OrderID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim ReceivedOrderQuantity As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReceivedOrderQuantity")
        Dim ReceiveOrderDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReceiveOrderDate")
        Dim ReceivedOrderBackOrder As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReceivedOrderBackOrder")
        Dim ReceivedOrderETADate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ReceivedOrderETADate")

        Me.SuspendLayout()

        Dim CellApperance0 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ReceivedOrderID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ReceivedOrderID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(ReceivedOrderID.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aReceivedOrderReceivedOrderIDDescription
        ReceivedOrderID.Width = 132
        CellApperance0.TextHAlign = Infragistics.Win.HAlign.Right
        ReceivedOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ReceivedOrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ReceivedOrderID.Format = ""
        ReceivedOrderID.CellAppearance = CellApperance0
        ReceivedOrderID.Hidden = True
        Dim CellApperance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        OrderID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        OrderID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(OrderID.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aReceivedOrderOrderIDDescription
        OrderID.Width = 99
        CellApperance1.TextHAlign = Infragistics.Win.HAlign.Right
        OrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        OrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        OrderID.Format = ""
        OrderID.CellAppearance = CellApperance1
        Dim CellApperance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ReceivedOrderQuantity.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ReceivedOrderQuantity.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(ReceivedOrderQuantity.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aReceivedOrderReceivedOrderQuantityDescription
        ReceivedOrderQuantity.Width = 173
        CellApperance2.TextHAlign = Infragistics.Win.HAlign.Right
        ReceivedOrderQuantity.MaskInput = "{LOC}-nnnnn"
        ReceivedOrderQuantity.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ReceivedOrderQuantity.Format = ""
        ReceivedOrderQuantity.CellAppearance = CellApperance2
        Dim CellApperance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ReceiveOrderDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ReceiveOrderDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(ReceiveOrderDate.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aReceivedOrderReceiveOrderDateDescription
        ReceiveOrderDate.Width = 142
        ReceiveOrderDate.MinValue = Date.MinValue
        ReceiveOrderDate.MaxValue = Date.MaxValue
        ReceiveOrderDate.Format = "d"
        ReceiveOrderDate.CellAppearance = CellApperance3
        Dim CellApperance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ReceivedOrderBackOrder.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ReceivedOrderBackOrder.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(ReceivedOrderBackOrder.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aReceivedOrderReceivedOrderBackOrderDescription
        ReceivedOrderBackOrder.Width = 186
        CellApperance4.TextHAlign = Infragistics.Win.HAlign.Right
        ReceivedOrderBackOrder.MaskInput = "{LOC}-nnnnn"
        ReceivedOrderBackOrder.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ReceivedOrderBackOrder.Format = ""
        ReceivedOrderBackOrder.CellAppearance = CellApperance4
        Dim CellApperance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        ReceivedOrderETADate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ReceivedOrderETADate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(ReceivedOrderETADate.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aReceivedOrderReceivedOrderETADateDescription
        ReceivedOrderETADate.Width = 177
        ReceivedOrderETADate.MinValue = Date.MinValue
        ReceivedOrderETADate.MaxValue = Date.MaxValue
        ReceivedOrderETADate.Format = "d"
        ReceivedOrderETADate.CellAppearance = CellApperance5
        Band0.Columns.Add(OrderID)
        OrderID.Header.VisiblePosition = 0
        Band0.Columns.Add(ReceivedOrderQuantity)
        ReceivedOrderQuantity.Header.VisiblePosition = 1
        Band0.Columns.Add(ReceiveOrderDate)
        ReceiveOrderDate.Header.VisiblePosition = 2
        Band0.Columns.Add(ReceivedOrderBackOrder)
        ReceivedOrderBackOrder.Header.VisiblePosition = 3
        Band0.Columns.Add(ReceivedOrderETADate)
        ReceivedOrderETADate.Header.VisiblePosition = 4
        Band0.Columns.Add(ReceivedOrderID)
        ReceivedOrderID.Header.VisiblePosition = 5
        Me.userControlDataGridaReceivedOrder.Visible = True
        Me.userControlDataGridaReceivedOrder.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaReceivedOrder.Name = "userControlDataGridaReceivedOrder"
        Me.userControlDataGridaReceivedOrder.Tag = "aReceivedOrder"
        Me.userControlDataGridaReceivedOrder.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaReceivedOrder.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaReceivedOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaReceivedOrder.FillAtStartup = False
        Me.userControlDataGridaReceivedOrder.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaReceivedOrder.InitializeRow, AddressOf Me.aReceivedOrderUserDataGrid_InitializeRow
        Me.userControlDataGridaReceivedOrder.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaReceivedOrder})
        Me.Name = "aReceivedOrderUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aReceivedOrderUserDataGrid_Load
        CType(Me.userControlDataGridaReceivedOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

End Namespace
