Namespace SmartParts
Partial Class vwStatesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing

    Private userControlDataGridvwStates As NetAdvantage.Controls.vwStatesDataGrid

    ' Clean up any resources being used.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        '
        'userControlDataGridvwStates
        '
        Me.userControlDataGridvwStates = New NetAdvantage.Controls.vwStatesDataGrid
        CType(Me.userControlDataGridvwStates, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xStates", -1)
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StateID")
        Dim UltraGridColumn11Appearance As Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StateName")
        Me.SuspendLayout()
        '
        'userControlDataGridvwStates
        '
        UltraGridColumn11Appearance = New Infragistics.Win.Appearance
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Caption = StringResources.vwStatesStateIDDescription
        UltraGridColumn11.Width = 99
        UltraGridColumn11Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn11.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn11.Format = ""
        UltraGridColumn11.CellAppearance = UltraGridColumn11Appearance
        Dim UltraGridColumn10Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = StringResources.vwStatesStateNameDescription
        UltraGridColumn10.Width = 296
        UltraGridColumn10.Format = ""
        UltraGridColumn10.CellAppearance = UltraGridColumn10Appearance
        UltraGridBand2.Columns.Add(UltraGridColumn11)
        UltraGridColumn11.Header.VisiblePosition = 0
        UltraGridBand2.Columns.Add(UltraGridColumn10)
        UltraGridColumn10.Header.VisiblePosition = 1
        Me.userControlDataGridvwStates.Visible = True
        Me.userControlDataGridvwStates.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwStates.Name = "userControlDataGridvwStates"
        Me.userControlDataGridvwStates.Tag = "xStates"
        Me.userControlDataGridvwStates.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwStates.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridvwStates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwStates.FillAtStartup = False
        Me.userControlDataGridvwStates.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridvwStates.InitializeRow, AddressOf Me.vwStatesUserDataGrid_InitializeRow
        Me.userControlDataGridvwStates.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        '
        'vwStatesUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwStates})
        Me.Name = "vwStatesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.vwStatesUserDataGrid_Load
        CType(Me.userControlDataGridvwStates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
