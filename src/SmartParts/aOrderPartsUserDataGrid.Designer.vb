Option Explicit On 

Namespace SmartParts
Partial Class aOrderPartsUserDataGrid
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
    Private userControlDataGridaOrderParts As NetAdvantage.Controls.aOrderPartsDataGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridaOrderParts = New NetAdvantage.Controls.aOrderPartsDataGrid
        CType(Me.userControlDataGridaOrderParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrderParts", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderPartID")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderPartIsCommitted")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderPartQuantity")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderPartReceiveQuantity")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderPartBackOrderQuantity")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'userControlDataGridaOrderParts
        '
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aOrderPartsOrderPartIDDescription
        UltraGridColumn1.Width = 105
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridColumn1.Hidden = True
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn20.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn20.Header.Caption = StringResources.aOrderPartsPartIDDescription
        UltraGridColumn20.Width = 99
        UltraGridColumn20.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn20.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn20.Format = ""
        UltraGridColumn20.CellAppearance = Appearance3
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.aOrderPartsOrderIDDescription
        UltraGridColumn2.Width = 99
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance4
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.aOrderPartsOrderPartIsCommittedDescription
        UltraGridColumn3.Width = 170
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance5
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.aOrderPartsOrderPartQuantityDescription
        UltraGridColumn4.Width = 146
        UltraGridColumn4.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance6
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.aOrderPartsOrderPartReceiveQuantityDescription
        UltraGridColumn5.Width = 200
        UltraGridColumn5.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance2
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.aOrderPartsOrderPartBackOrderQuantityDescription
        UltraGridColumn6.Width = 220
        UltraGridColumn6.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance7
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn20, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn1})
        UltraGridColumn20.Header.VisiblePosition = 0
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn1.Header.VisiblePosition = 6
        Me.userControlDataGridaOrderParts.DisplayLayout.BandsSerializer.AddRange(New Infragistics.Win.UltraWinGrid.UltraGridBand() {UltraGridBand1})
        Me.userControlDataGridaOrderParts.Visible = True
        Me.userControlDataGridaOrderParts.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaOrderParts.Name = "userControlDataGridaOrderParts"
        Me.userControlDataGridaOrderParts.Tag = "aOrderParts"
        Me.userControlDataGridaOrderParts.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaOrderParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaOrderParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaOrderParts.FillAtStartup = False
        Me.userControlDataGridaOrderParts.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaOrderParts.InitializeRow, AddressOf aOrderPartsUserDataGrid_InitializeRow
        '
        'aOrderPartsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaOrderParts})
        Me.Name = "aOrderPartsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf aOrderPartsUserDataGrid_Load
        CType(Me.userControlDataGridaOrderParts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
