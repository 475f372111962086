Namespace SmartParts
Partial Class avwProceduresUserDataGrid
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

    Private userControlDataGridavwProcedures As NetAdvantage.Controls.avwProceduresDataGrid
    Private Sub InitializeComponent()
        userControlDataGridavwProcedures = New NetAdvantage.Controls.avwProceduresDataGrid()
        CType(userControlDataGridavwProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim _ErrorTextBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aProcedures", -1)

        Dim _ErrorTextColumn97 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureID")
        Dim _ErrorTextColumn98 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureDescription")
        Me.SuspendLayout()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        _ErrorTextColumn97.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        _ErrorTextColumn97.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        _ErrorTextColumn97.Header.Caption = StringResources.avwProceduresProcedureIDDescription
        _ErrorTextColumn97.Width = 99
        Appearance80.TextHAlign = Infragistics.Win.HAlign.Right
        _ErrorTextColumn97.MaskInput = "{LOC}-nnnnnnnnnnnn"
        _ErrorTextColumn97.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        _ErrorTextColumn97.Format = ""
        _ErrorTextColumn97.CellAppearance = Appearance80
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        _ErrorTextColumn98.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        _ErrorTextColumn98.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        _ErrorTextColumn98.Header.Caption = StringResources.avwProceduresProcedureDescriptionDescription
        _ErrorTextColumn98.Width = 296
        _ErrorTextColumn98.Format = ""
        _ErrorTextColumn98.CellAppearance = Appearance81
        _ErrorTextBand2.Columns.Add(_ErrorTextColumn97)
        _ErrorTextColumn97.Header.VisiblePosition = 0
        _ErrorTextBand2.Columns.Add(_ErrorTextColumn98)
        _ErrorTextColumn98.Header.VisiblePosition = 1
        Me.userControlDataGridavwProcedures.Visible = True
        Me.userControlDataGridavwProcedures.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwProcedures.Name = "userControlDataGridavwProcedures"
        Me.userControlDataGridavwProcedures.Tag = "aProcedures"
        Me.userControlDataGridavwProcedures.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.userControlDataGridavwProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        userControlDataGridavwProcedures.FillAtStartup = False
        Me.userControlDataGridavwProcedures.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwProcedures.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.avwProceduresUserDataGrid_InitializeRow)
        Me.userControlDataGridavwProcedures.DisplayLayout.BandsSerializer.Add(_ErrorTextBand2)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwProcedures})
        Me.Name = "avwProceduresUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwProceduresUserDataGrid_Load)
        CType(userControlDataGridavwProcedures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
