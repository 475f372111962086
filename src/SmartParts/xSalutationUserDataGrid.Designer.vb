Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xSalutationUserDataGrid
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

    Private userControlDataGridxSalutation As NetAdvantage.Controls.xSalutationDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    Private Sub InitializeComponent()
        userControlDataGridxSalutation = New NetAdvantage.Controls.xSalutationDataGrid
        CType(Me.userControlDataGridxSalutation, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xSalutation", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SalutationID")
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SalutationName")
        Me.SuspendLayout()
        Appearance8 = New Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
        UltraGridColumn2.Header.Caption = StringResources.xSalutationSalutationIDDescription
        UltraGridColumn2.Width = 105
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Center
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance8
        UltraGridColumn2.Hidden = True
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
        UltraGridColumn1.Header.Caption = StringResources.xSalutationSalutationNameDescription
        UltraGridColumn1.Width = 296
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance2
        UltraGridBand2.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridBand2.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 1
        Me.userControlDataGridxSalutation.Visible = True
        Me.userControlDataGridxSalutation.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridxSalutation.Name = "userControlDataGridxSalutation"
        Me.userControlDataGridxSalutation.Tag = "xSalutation"
        Me.userControlDataGridxSalutation.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridxSalutation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.userControlDataGridxSalutation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxSalutation.FillAtStartup = False
        Me.userControlDataGridxSalutation.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridxSalutation.InitializeRow, AddressOf Me.xSalutationUserDataGrid_InitializeRow
        Me.userControlDataGridxSalutation.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxSalutation})
        Me.Name = "xSalutationUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.xSalutationUserDataGrid_Load
        CType(Me.userControlDataGridxSalutation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
