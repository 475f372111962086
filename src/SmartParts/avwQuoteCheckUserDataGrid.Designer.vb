Namespace SmartParts
Partial Class avwQuoteCheckUserDataGrid


'Control overrides dispose to clean up the component list.
Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
        If Not components Is Nothing Then
            components.Dispose()
        End If
    End If
    MyBase.Dispose(disposing)
End Sub

'Required by the Windows Form Designer
Private components As System.ComponentModel.IContainer = Nothing

Private userControlDataGridavwQuoteCheck As NetAdvantage.Controls.avwQuoteCheckDataGrid

'NOTE: The following procedure is required by the Windows Form Designer
'It can be modified using the Windows Form Designer.  
'Do not modify it using the code editor.
Private Sub InitializeComponent()
    Me.userControlDataGridavwQuoteCheck = New NetAdvantage.Controls.avwQuoteCheckDataGrid
    CType(Me.userControlDataGridavwQuoteCheck, System.ComponentModel.ISupportInitialize).BeginInit()

    'userControlDataGridavwQuoteCheck
    '
    Dim Band0 As New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuotes", -1)
    Dim ColQuoteID As New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteID")
    Me.SuspendLayout()
    Dim appearance1 As New Infragistics.Win.Appearance
    ColQuoteID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    ColQuoteID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    ColQuoteID.Header.Caption = StringResources.avwQuoteCheckQuoteIDDescription
    ColQuoteID.Width = 99
    appearance1.TextHAlign = Infragistics.Win.HAlign.Right
    ColQuoteID.MaskInput = "{LOC}-nnnnnnnnnnnn"
    ColQuoteID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    ColQuoteID.Format = ""
    ColQuoteID.CellAppearance = appearance1
    Band0.Columns.AddRange(New Object() {ColQuoteID})
    ColQuoteID.Header.VisiblePosition = 0
    Me.userControlDataGridavwQuoteCheck.Visible = True
    Me.userControlDataGridavwQuoteCheck.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridavwQuoteCheck.Name = "userControlDataGridavwQuoteCheck"
    Me.userControlDataGridavwQuoteCheck.Tag = "aQuotes"
    Me.userControlDataGridavwQuoteCheck.Size = New System.Drawing.Size(512, 324)
    Me.userControlDataGridavwQuoteCheck.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.userControlDataGridavwQuoteCheck.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridavwQuoteCheck.FillAtStartup = False
    Me.userControlDataGridavwQuoteCheck.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left


    AddHandler Me.userControlDataGridavwQuoteCheck.InitializeRow, AddressOf Me.avwQuoteCheckUserDataGrid_InitializeRow


    Me.userControlDataGridavwQuoteCheck.DisplayLayout.BandsSerializer.Add(Band0)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwQuoteCheck})
    Me.Name = "avwQuoteCheckUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler Me.Load, AddressOf Me.avwQuoteCheckUserDataGrid_Load
    CType(Me.userControlDataGridavwQuoteCheck, System.ComponentModel.ISupportInitialize).EndInit()

    Me.ResumeLayout(False)
End Sub


End Class
End Namespace
