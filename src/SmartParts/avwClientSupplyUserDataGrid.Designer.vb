Namespace SmartParts

    Partial Class avwClientSupplyUserDataGrid
        Inherits System.Windows.Forms.UserControl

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
        Private components As System.ComponentModel.IContainer = Nothing

        'Required by the Windows Form Designer
        Private userControlDataGridavwClientSupply As NetAdvantage.Controls.avwClientSupplyDataGrid

        '------------------------------------------------------------------------------
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer. 
        'Do not modify it using the code editor.
        '------------------------------------------------------------------------------
        Private Sub InitializeComponent()
            Me.userControlDataGridavwClientSupply = New NetAdvantage.Controls.avwClientSupplyDataGrid
            CType(Me.userControlDataGridavwClientSupply, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim aClientSupplyBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aClientSupply", -1)
            Dim aClientSupplyColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyID")
            Dim aClientSupplyColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyDate")
            Dim aClientSupplyColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplySupplier")
            Dim aClientSupplyColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyDeliveryDocket")
            Dim aClientSupplyColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyInvoiceNo")
            Dim aClientSupplyColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyQuantity")
            Dim aClientSupplyColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyPartNumber")
            Dim aClientSupplyColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyPartDescription")
            Dim aClientSupplyColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyHeatNumber")
            Dim aClientSupplyColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyQuantityUsed")
            Dim aClientSupplyColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientSupplyIsReturn")
            Me.SuspendLayout()
            '
            'userControlDataGridavwClientSupply
            '
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn1.Header.Caption = StringResources.avwClientSupplyClientSupplyIDDescription
            aClientSupplyColumn1.Width = 126
            Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
            aClientSupplyColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            aClientSupplyColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aClientSupplyColumn1.Format = ""
            aClientSupplyColumn1.CellAppearance = Appearance3
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn2.Header.Caption = StringResources.avwClientSupplyClientSupplyDateDescription
            aClientSupplyColumn2.Width = 142
            aClientSupplyColumn2.MinValue = System.DateTime.MinValue
            aClientSupplyColumn2.MaxValue = System.DateTime.MaxValue
            aClientSupplyColumn2.Format = "d"
            aClientSupplyColumn2.CellAppearance = Appearance5
            Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn3.Header.Caption = StringResources.avwClientSupplyClientSupplySupplierDescription
            aClientSupplyColumn3.Width = 296
            aClientSupplyColumn3.Format = ""
            aClientSupplyColumn3.CellAppearance = Appearance6
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn4.Header.Caption = StringResources.avwClientSupplyClientSupplyDeliveryDocketDescription
            aClientSupplyColumn4.Width = 296
            aClientSupplyColumn4.Format = ""
            aClientSupplyColumn4.CellAppearance = Appearance1
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn5.Header.Caption = StringResources.avwClientSupplyClientSupplyInvoiceNoDescription
            aClientSupplyColumn5.Width = 296
            aClientSupplyColumn5.Format = ""
            aClientSupplyColumn5.CellAppearance = Appearance2
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn6.Header.Caption = StringResources.avwClientSupplyClientSupplyQuantityDescription
            aClientSupplyColumn6.Width = 166
            Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
            aClientSupplyColumn6.MaskInput = "{LOC}-nnnnn"
            aClientSupplyColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aClientSupplyColumn6.Format = ""
            aClientSupplyColumn6.CellAppearance = Appearance7
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn7.Header.Caption = StringResources.avwClientSupplyClientSupplyPartNumberDescription
            aClientSupplyColumn7.Width = 296
            aClientSupplyColumn7.Format = ""
            aClientSupplyColumn7.CellAppearance = Appearance8
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn8.Header.Caption = StringResources.avwClientSupplyClientSupplyPartDescriptionDescription
            aClientSupplyColumn8.Width = 296
            aClientSupplyColumn8.Format = ""
            aClientSupplyColumn8.CellAppearance = Appearance11
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn9.Header.Caption = StringResources.avwClientSupplyClientSupplyHeatNumberDescription
            aClientSupplyColumn9.Width = 296
            aClientSupplyColumn9.Format = ""
            aClientSupplyColumn9.CellAppearance = Appearance4
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn10.Header.Caption = StringResources.avwClientSupplyClientSupplyQuantityUsedDescription
            aClientSupplyColumn10.Width = 213
            Appearance9.TextHAlign = Infragistics.Win.HAlign.Right
            aClientSupplyColumn10.MaskInput = "{LOC}-nnnnn"
            aClientSupplyColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aClientSupplyColumn10.Format = ""
            aClientSupplyColumn10.CellAppearance = Appearance9
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            aClientSupplyColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aClientSupplyColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aClientSupplyColumn11.Header.Caption = StringResources.avwClientSupplyClientSupplyIsReturnDescription
            aClientSupplyColumn11.Width = 177
            aClientSupplyColumn11.Format = ""
            aClientSupplyColumn11.CellAppearance = Appearance10
            aClientSupplyBand.Columns.Add(aClientSupplyColumn1)
            aClientSupplyColumn1.Header.VisiblePosition = 0
            aClientSupplyBand.Columns.Add(aClientSupplyColumn2)
            aClientSupplyColumn2.Header.VisiblePosition = 1
            aClientSupplyBand.Columns.Add(aClientSupplyColumn3)
            aClientSupplyColumn3.Header.VisiblePosition = 2
            aClientSupplyBand.Columns.Add(aClientSupplyColumn4)
            aClientSupplyColumn4.Header.VisiblePosition = 3
            aClientSupplyBand.Columns.Add(aClientSupplyColumn5)
            aClientSupplyColumn5.Header.VisiblePosition = 4
            aClientSupplyBand.Columns.Add(aClientSupplyColumn6)
            aClientSupplyColumn6.Header.VisiblePosition = 5
            aClientSupplyBand.Columns.Add(aClientSupplyColumn7)
            aClientSupplyColumn7.Header.VisiblePosition = 6
            aClientSupplyBand.Columns.Add(aClientSupplyColumn8)
            aClientSupplyColumn8.Header.VisiblePosition = 7
            aClientSupplyBand.Columns.Add(aClientSupplyColumn9)
            aClientSupplyColumn9.Header.VisiblePosition = 8
            aClientSupplyBand.Columns.Add(aClientSupplyColumn10)
            aClientSupplyColumn10.Header.VisiblePosition = 9
            aClientSupplyBand.Columns.Add(aClientSupplyColumn11)
            aClientSupplyColumn11.Header.VisiblePosition = 10
            Me.userControlDataGridavwClientSupply.Visible = True
            Me.userControlDataGridavwClientSupply.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwClientSupply.Name = "userControlDataGridavwClientSupply"
            Me.userControlDataGridavwClientSupply.Tag = "aClientSupply"
            Me.userControlDataGridavwClientSupply.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwClientSupply.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwClientSupply.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwClientSupply.FillAtStartup = False
            Me.userControlDataGridavwClientSupply.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwClientSupply.InitializeRow, AddressOf Me.avwClientSupplyUserDataGrid_InitializeRow
            Me.userControlDataGridavwClientSupply.DisplayLayout.BandsSerializer.Add(aClientSupplyBand)
            '
            'avwClientSupplyUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwClientSupply})
            Me.Name = "avwClientSupplyUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.avwClientSupplyUserDataGrid_Load
            CType(Me.userControlDataGridavwClientSupply, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
