Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts

    Partial Class aSpoolTestsUserDataGrid
        Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code"
        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        Private userControlDataGridaSpoolTests As NetAdvantage.Controls.aSpoolTestsDataGrid

        'UserControl overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.userControlDataGridaSpoolTests = New NetAdvantage.Controls.aSpoolTestsDataGrid()
            CType(Me.userControlDataGridaSpoolTests, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aSpoolTests", -1)
            Dim Column1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim Appearance2 As Infragistics.Win.Appearance
            Dim Column46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolTestID")
            Column1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolID")
            Dim Appearance3 As Infragistics.Win.Appearance
            Dim Column47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestID")
            Me.SuspendLayout()
            '
            'userControlDataGridaSpoolTests
            '
            Appearance3 = New Infragistics.Win.Appearance
            Column46.CellActivation = Activation.NoEdit
            Column46.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            Column46.Header.Caption = StringResources.aSpoolTestsSpoolTestIDDescription
            Column46.Width = 105
            Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
            Column46.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Column46.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            Column46.Format = ""
            Column46.CellAppearance = Appearance3
            Column46.Hidden = True
            Appearance2 = New Infragistics.Win.Appearance
            Column1.CellActivation = Activation.NoEdit
            Column1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            Column1.Header.Caption = StringResources.aSpoolTestsSpoolIDDescription
            Column1.Width = 99
            Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
            Column1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Column1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            Column1.Format = ""
            Column1.CellAppearance = Appearance2
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Column47.CellActivation = Activation.NoEdit
            Column47.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            Column47.Header.Caption = StringResources.aSpoolTestsTestIDDescription
            Column47.Width = 99
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            Column47.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Column47.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            Column47.Format = ""
            Column47.CellAppearance = Appearance1
            Band0.Columns.Add(Column1)
            Column1.Header.VisiblePosition = 0
            Band0.Columns.Add(Column47)
            Column47.Header.VisiblePosition = 1
            Band0.Columns.Add(Column46)
            Column46.Header.VisiblePosition = 2
            Me.userControlDataGridaSpoolTests.Visible = True
            Me.userControlDataGridaSpoolTests.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridaSpoolTests.Name = "userControlDataGridaSpoolTests"
            Me.userControlDataGridaSpoolTests.Tag = "aSpoolTests"
            Me.userControlDataGridaSpoolTests.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridaSpoolTests.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridaSpoolTests.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaSpoolTests.FillAtStartup = False
            Me.userControlDataGridaSpoolTests.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridaSpoolTests.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.aSpoolTestsUserDataGrid_InitializeRow)

            Me.userControlDataGridaSpoolTests.DisplayLayout.BandsSerializer.Add(Band0)
            '
            'aSpoolTestsUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaSpoolTests})
            Me.Name = "aSpoolTestsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, New System.EventHandler(AddressOf Me.aSpoolTestsUserDataGrid_Load)

            CType(Me.userControlDataGridaSpoolTests, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace
