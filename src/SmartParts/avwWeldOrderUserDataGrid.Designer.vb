Imports DeKlarit.Resources
Namespace SmartParts
Partial Class avwWeldOrderUserDataGrid

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer = Nothing

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
	 End Sub

#End Region

	Private userControlDataGridavwWeldOrder As NetAdvantage.Controls.avwWeldOrderDataGrid

#Region " Private Code "

	Private Sub InitializeComponent()
        Me.userControlDataGridavwWeldOrder = New NetAdvantage.Controls.avwWeldOrderDataGrid
        CType(Me.userControlDataGridavwWeldOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWelds", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldOrder")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNumber")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'userControlDataGridavwWeldOrder
        '
        Me.userControlDataGridavwWeldOrder.Visible = True
        Me.userControlDataGridavwWeldOrder.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWeldOrder.Name = "userControlDataGridavwWeldOrder"
        Me.userControlDataGridavwWeldOrder.Tag = "aWelds"
        Me.userControlDataGridavwWeldOrder.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwWeldOrder.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwWeldOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWeldOrder.FillAtStartup = False
        Me.userControlDataGridavwWeldOrder.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'Band0
        '
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.avwWeldOrderWeldIDDescription
        UltraGridColumn1.Width = 99
        UltraGridColumn1.CellAppearance = Appearance4
        UltraGridColumn1.Format = ""
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        'Column 2--WeldOrder
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.avwWeldOrderWeldOrderDescription
        UltraGridColumn2.Width = 85
        UltraGridColumn2.CellAppearance = Appearance5
        UltraGridColumn2.Format = ""
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.MaskInput = "{LOC}-nnnnn"
        'Column 3--WeldNumber
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.avwWeldOrderWeldNumberDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.CellAppearance = Appearance6
        UltraGridColumn3.Format = ""
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.Header.VisiblePosition = 2
        '
        'avwWeldOrderUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwWeldOrder})
        Me.Name = "avwWeldOrderUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwWeldOrderUserDataGrid_Load
        AddHandler Me.userControlDataGridavwWeldOrder.InitializeRow, AddressOf Me.avwWeldOrderUserDataGrid_InitializeRow
        Me.userControlDataGridavwWeldOrder.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        CType(Me.userControlDataGridavwWeldOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
