Namespace SmartParts

    Partial Class vwSaluteUserDataGrid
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
        Private components As System.ComponentModel.IContainer

        Private Sub InitializeComponent()
            Me.userControlDataGridvwSalute = New NetAdvantage.Controls.vwSaluteDataGrid
            CType(Me.userControlDataGridvwSalute, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim xSalutationBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xSalutation", -1)
            Dim inSalutationID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SalutationID")
            Me.SuspendLayout()
            Dim wCellAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            inSalutationID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            inSalutationID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            inSalutationID.Header.Caption = StringResources.vwSaluteSalutationIDDescription
            inSalutationID.Width = 105
            wCellAppearance1.TextHAlign = Infragistics.Win.HAlign.Right
            inSalutationID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            inSalutationID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            inSalutationID.Format = ""
            inSalutationID.CellAppearance = wCellAppearance1
            Dim wCellAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim inSalutationName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SalutationName")
            inSalutationName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            inSalutationName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            inSalutationName.Header.Caption = StringResources.vwSaluteSalutationNameDescription
            inSalutationName.Width = 296
            inSalutationName.Format = ""
            inSalutationName.CellAppearance = wCellAppearance2
            xSalutationBand.Columns.Add(inSalutationID)
            inSalutationID.Header.VisiblePosition = 0
            xSalutationBand.Columns.Add(inSalutationName)
            inSalutationName.Header.VisiblePosition = 1
            '
            'userControlDataGridvwSalute
            '
            Me.userControlDataGridvwSalute.Visible = True
            Me.userControlDataGridvwSalute.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridvwSalute.Name = "userControlDataGridvwSalute"
            Me.userControlDataGridvwSalute.Tag = "xSalutation"
            Me.userControlDataGridvwSalute.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridvwSalute.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridvwSalute.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridvwSalute.FillAtStartup = False
            Me.userControlDataGridvwSalute.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridvwSalute.InitializeRow, AddressOf vwSaluteUserDataGrid_InitializeRow
            Me.userControlDataGridvwSalute.DisplayLayout.BandsSerializer.Add(xSalutationBand)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwSalute})
            Me.Name = "vwSaluteUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf vwSaluteUserDataGrid_Load
            CType(Me.userControlDataGridvwSalute, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
        End Sub

#Region " Visual Controls Declaration - Leave Untouched "
        Private userControlDataGridvwSalute As NetAdvantage.Controls.vwSaluteDataGrid
#End Region

    End Class

End Namespace
