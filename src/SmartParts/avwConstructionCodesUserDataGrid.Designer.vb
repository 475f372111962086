Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
    Partial Public Class avwConstructionCodesUserDataGrid

#Region " Windows Form Designer generated code "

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
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.
        'Do not modify it using the code editor.
        Private userControlDataGridavwConstructionCodes As NetAdvantage.Controls.avwConstructionCodesDataGrid
        Private Sub InitializeComponent()
            Me.userControlDataGridavwConstructionCodes = New NetAdvantage.Controls.avwConstructionCodesDataGrid
            CType(Me.userControlDataGridavwConstructionCodes, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim avwConstructionCodes_Band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aConstructionCodes", -1)
            Dim avwConstructionCodes_Band_0_Column_0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ConstructionCodeID")
            Dim avwConstructionCodes_Band_0_Column_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ConstructionCodeDescription")
            Me.SuspendLayout()
            '
            'avwConstructionCodes_Band_0_Column_0
            '
            Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            avwConstructionCodes_Band_0_Column_0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            avwConstructionCodes_Band_0_Column_0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            avwConstructionCodes_Band_0_Column_0.Header.Caption = "Construction&Code ID"
            avwConstructionCodes_Band_0_Column_0.Width = 153
            appearance3.TextHAlign = Infragistics.Win.HAlign.Center
            avwConstructionCodes_Band_0_Column_0.MaskInput = "{LOC}-nnnnnnnnnnnn"
            avwConstructionCodes_Band_0_Column_0.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            avwConstructionCodes_Band_0_Column_0.Format = ""
            avwConstructionCodes_Band_0_Column_0.CellAppearance = appearance3
            '
            'avwConstructionCodes_Band_0_Column_1
            '
            Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            avwConstructionCodes_Band_0_Column_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            avwConstructionCodes_Band_0_Column_1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            avwConstructionCodes_Band_0_Column_1.Header.Caption = "Construction Code&Description"
            avwConstructionCodes_Band_0_Column_1.Width = 296
            avwConstructionCodes_Band_0_Column_1.Format = ""
            avwConstructionCodes_Band_0_Column_1.CellAppearance = appearance4
            avwConstructionCodes_Band_0.Columns.AddRange(New Object() {avwConstructionCodes_Band_0_Column_0, avwConstructionCodes_Band_0_Column_1})
            avwConstructionCodes_Band_0_Column_0.Header.VisiblePosition = 0
            avwConstructionCodes_Band_0_Column_1.Header.VisiblePosition = 1
            'userControlDataGridavwConstructionCodes
            '
            Me.userControlDataGridavwConstructionCodes.Visible = True
            Me.userControlDataGridavwConstructionCodes.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwConstructionCodes.Name = "userControlDataGridavwConstructionCodes"
            Me.userControlDataGridavwConstructionCodes.Tag = "aConstructionCodes"
            Me.userControlDataGridavwConstructionCodes.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwConstructionCodes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded2
            Me.userControlDataGridavwConstructionCodes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwConstructionCodes.FillAtStartup = False
            Me.userControlDataGridavwConstructionCodes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.userControlDataGridavwConstructionCodes.DisplayLayout.BandsSerializer.Add(avwConstructionCodes_Band_0)

            AddHandler userControlDataGridavwConstructionCodes.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf avwConstructionCodesUserDataGrid_InitializeRow)
            '
            'avwConstructionCodesUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwConstructionCodes})
            Me.Name = "avwConstructionCodesUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)

            AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwConstructionCodesUserDataGrid_Load)

            CType(Me.userControlDataGridavwConstructionCodes, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
