Namespace SmartParts
Partial Class avwQuoteMaterialCheckUserDataGrid
  Inherits System.Windows.Forms.UserControl

  'UserControl overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Dim components As System.ComponentModel.IContainer = Nothing

  Private userControlDataGridavwQuoteMaterialCheck As NetAdvantage.Controls.avwQuoteMaterialCheckDataGrid

  ' NOTE: The following procedure is required by the Windows Form Designer
  Private Sub InitializeComponent()
    Me.userControlDataGridavwQuoteMaterialCheck = New NetAdvantage.Controls.avwQuoteMaterialCheckDataGrid
    CType(Me.userControlDataGridavwQuoteMaterialCheck, System.ComponentModel.ISupportInitialize).BeginInit()
    Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuoteMaterials", -1)
    Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialID")
    Me.SuspendLayout()
    '
    'userControlDataGridavwQuoteMaterialCheck
    '
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
    UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    UltraGridColumn1.Header.Caption = StringResources.avwQuoteMaterialCheckQuoteMaterialIDDescription
    UltraGridColumn1.Width = 132
    Appearance1.TextHAlign = Infragistics.Win.HAlign.Center
    UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
    UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    UltraGridColumn1.Format = ""
    UltraGridColumn1.CellAppearance = Appearance1
    UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1})
    UltraGridColumn1.Header.VisiblePosition = 0
    Me.userControlDataGridavwQuoteMaterialCheck.Visible = True
    Me.userControlDataGridavwQuoteMaterialCheck.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridavwQuoteMaterialCheck.Name = "userControlDataGridavwQuoteMaterialCheck"
    Me.userControlDataGridavwQuoteMaterialCheck.Tag = "aQuoteMaterials"
    Me.userControlDataGridavwQuoteMaterialCheck.Size = New System.Drawing.Size(512, 324)
    Me.userControlDataGridavwQuoteMaterialCheck.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
    Me.userControlDataGridavwQuoteMaterialCheck.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridavwQuoteMaterialCheck.FillAtStartup = False
    Me.userControlDataGridavwQuoteMaterialCheck.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    '
    'avwQuoteMaterialCheckUserDataGrid
    '
    AddHandler userControlDataGridavwQuoteMaterialCheck.InitializeRow, AddressOf Me.avwQuoteMaterialCheckUserDataGrid_InitializeRow

    Me.userControlDataGridavwQuoteMaterialCheck.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwQuoteMaterialCheck})
    Me.Name = "avwQuoteMaterialCheckUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler MyBase.Load, AddressOf Me.avwQuoteMaterialCheckUserDataGrid_Load
    CType(Me.userControlDataGridavwQuoteMaterialCheck, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
End Class
End Namespace
