Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
    Partial Class avwSpoolTestsUserDataGrid
        Inherits System.Windows.Forms.UserControl

        'Overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean) 
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure Is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do Not modify it using the code editor.
        Private Sub InitializeComponent() 
            Me.userControlDataGridavwSpoolTests = New NetAdvantage.Controls.avwSpoolTestsDataGrid
            CType(Me.userControlDataGridavwSpoolTests,System.ComponentModel.ISupportInitialize).BeginInit
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aSpoolTests", -1)
            Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolTestID")
            Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolID")
            Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestID")
            Me.SuspendLayout
            '
            'UltraGridColumn4
            '
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn4.Header.Caption = StringResources.avwSpoolTestsSpoolTestIDDescription
            UltraGridColumn4.Width = 105
            Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn4.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn4.Format = ""
            UltraGridColumn4.CellAppearance = Appearance3
            '
            'UltraGridColumn3
            '
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn3.Header.Caption = StringResources.avwSpoolTestsSpoolIDDescription
            UltraGridColumn3.Width = 99
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn3.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn3.Format = ""
            UltraGridColumn3.CellAppearance = Appearance1
            '
            'UltraGridColumn1
            '
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn1.Header.Caption = StringResources.avwSpoolTestsTestIDDescription
            UltraGridColumn1.Width = 99
            Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn1.Format = ""
            UltraGridColumn1.CellAppearance = Appearance2
            UltraGridBand1.Columns.Add(UltraGridColumn4)
            UltraGridColumn4.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(UltraGridColumn3)
            UltraGridColumn3.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(UltraGridColumn1)
            UltraGridColumn1.Header.VisiblePosition = 2
            '
            'userControlDataGridavwSpoolTests
            '
            Me.userControlDataGridavwSpoolTests.Visible = true
            Me.userControlDataGridavwSpoolTests.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwSpoolTests.Name = "userControlDataGridavwSpoolTests"
            Me.userControlDataGridavwSpoolTests.Tag = "aSpoolTests"
            Me.userControlDataGridavwSpoolTests.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwSpoolTests.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwSpoolTests.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwSpoolTests.FillAtStartup = false
            Me.userControlDataGridavwSpoolTests.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwSpoolTests.InitializeRow, AddressOf Me.avwSpoolTestsUserDataGrid_InitializeRow
            Me.userControlDataGridavwSpoolTests.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            '
            'avwSpoolTestsUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwSpoolTests})
            Me.Name = "avwSpoolTestsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.avwSpoolTestsUserDataGrid_Load
            CType(Me.userControlDataGridavwSpoolTests,System.ComponentModel.ISupportInitialize).EndInit
            Me.ResumeLayout(false)

        End Sub

        Private userControlDataGridavwSpoolTests As NetAdvantage.Controls.avwSpoolTestsDataGrid

    End Class

End Namespace 'End NetAdvantage.SmartParts
