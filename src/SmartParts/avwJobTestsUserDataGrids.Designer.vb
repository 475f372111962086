Namespace SmartParts
Partial Class avwJobTestsUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridavwJobTests As NetAdvantage.Controls.avwJobTestsDataGrid

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.userControlDataGridavwJobTests = New NetAdvantage.Controls.avwJobTestsDataGrid

        CType(Me.userControlDataGridavwJobTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Dim aJobTests_Layout_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aJobTests", -1)
        Dim JobTestID_Layout_0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobTestID")
        Dim appearance1 As Infragistics.Win.Appearance
        Dim JobTestPercentage_Layout_0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobTestPercentage")
        Dim appearance2 As Infragistics.Win.Appearance
        '
        'userControlDataGridavwJobTests
        '
        appearance1 = New Infragistics.Win.Appearance
        JobTestID_Layout_0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        JobTestID_Layout_0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        JobTestID_Layout_0.Header.Caption = StringResources.avwJobTestsJobTestIDDescription
        JobTestID_Layout_0.Width = 99
        appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        JobTestID_Layout_0.MaskInput = "{LOC}-nnnnnnnnnnnn"
        JobTestID_Layout_0.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        JobTestID_Layout_0.Format = ""
        JobTestID_Layout_0.CellAppearance = appearance1
        appearance2 = New Infragistics.Win.Appearance
        JobTestPercentage_Layout_0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        JobTestPercentage_Layout_0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        JobTestPercentage_Layout_0.Header.Caption = StringResources.avwJobTestsJobTestPercentageDescription
        JobTestPercentage_Layout_0.Width = 150
        appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        JobTestPercentage_Layout_0.MaskInput = "{LOC}-nnnnnnnn.nn"
        JobTestPercentage_Layout_0.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        JobTestPercentage_Layout_0.Format = "F2"
        JobTestPercentage_Layout_0.CellAppearance = appearance2
        aJobTests_Layout_0.Columns.Add(JobTestID_Layout_0)
        JobTestID_Layout_0.Header.VisiblePosition = 0
        aJobTests_Layout_0.Columns.Add(JobTestPercentage_Layout_0)
        JobTestPercentage_Layout_0.Header.VisiblePosition = 1
        Me.userControlDataGridavwJobTests.Visible = True
        Me.userControlDataGridavwJobTests.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwJobTests.Name = "userControlDataGridavwJobTests"
        Me.userControlDataGridavwJobTests.Tag = "aJobTests"
        Me.userControlDataGridavwJobTests.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwJobTests.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwJobTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwJobTests.FillAtStartup = False
        Me.userControlDataGridavwJobTests.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler userControlDataGridavwJobTests.InitializeRow, AddressOf Me.avwJobTestsUserDataGrid_InitializeRow
        Me.userControlDataGridavwJobTests.DisplayLayout.BandsSerializer.Add(aJobTests_Layout_0)
        '
        'avwJobTestsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwJobTests})
        Me.Name = "avwJobTestsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf Me.avwJobTestsUserDataGrid_Load
        CType(Me.userControlDataGridavwJobTests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
