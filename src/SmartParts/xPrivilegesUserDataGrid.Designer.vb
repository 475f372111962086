Namespace SmartParts
Partial Class xPrivilegesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing

    Private userControlDataGridxPrivileges As NetAdvantage.Controls.xPrivilegesDataGrid

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.userControlDataGridxPrivileges = New NetAdvantage.Controls.xPrivilegesDataGrid()
        CType(Me.userControlDataGridxPrivileges, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim GridBand0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xPrivileges", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeID")
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeLevel")
        UltraGridColumn2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeDescription")
        Me.SuspendLayout()
        '
        'Appearance5
        '
        Appearance5 = New Infragistics.Win.Appearance
        '
        'UltraGridColumn9
        '
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = StringResources.xPrivilegesPrivilegeIDDescription
        UltraGridColumn9.Width = 99
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = ""
        UltraGridColumn9.CellAppearance = Appearance5
        UltraGridColumn9.Hidden = True
        '
        'Appearance10
        '
        Appearance10 = New Infragistics.Win.Appearance
        '
        'UltraGridColumn10
        '
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = StringResources.xPrivilegesPrivilegeLevelDescription
        UltraGridColumn10.Width = 119
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn10.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn10.Format = ""
        UltraGridColumn10.CellAppearance = Appearance10
        '
        'Appearance3
        '
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraGridColumn2
        '
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.xPrivilegesPrivilegeDescriptionDescription
        UltraGridColumn2.Width = 296
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance3
        GridBand0.Columns.AddRange(New Object() {UltraGridColumn10, UltraGridColumn2, UltraGridColumn9})
        UltraGridColumn10.Header.VisiblePosition = 0
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn9.Header.VisiblePosition = 2
        '
        'userControlDataGridxPrivileges
        '
        Me.userControlDataGridxPrivileges.Visible = True
        Me.userControlDataGridxPrivileges.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridxPrivileges.Name = "userControlDataGridxPrivileges"
        Me.userControlDataGridxPrivileges.Tag = "xPrivileges"
        Me.userControlDataGridxPrivileges.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridxPrivileges.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridxPrivileges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxPrivileges.FillAtStartup = False
        Me.userControlDataGridxPrivileges.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridxPrivileges.InitializeRow, AddressOf Me.xPrivilegesUserDataGrid_InitializeRow
        Me.userControlDataGridxPrivileges.DisplayLayout.BandsSerializer.Add(GridBand0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxPrivileges})
        Me.Name = "xPrivilegesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf Me.xPrivilegesUserDataGrid_Load
        CType(Me.userControlDataGridxPrivileges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
