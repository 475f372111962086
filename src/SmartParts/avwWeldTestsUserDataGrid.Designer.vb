Imports DeKlarit.Resources
Imports NetAdvantage.Resources

Namespace SmartParts

Partial Public Class avwWeldTestsUserDataGrid

#Region "Dispose"
    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose( _
        ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Component Designer generated code"

    'Required by the Windows Form Designer

    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridavwWeldTests = New NetAdvantage.Controls.avwWeldTestsDataGrid()

        CType(Me.userControlDataGridavwWeldTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWeldTests", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldTestID")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldTestTestID")
        Me.SuspendLayout()
        '
        'userControlDataGridavwWeldTests
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.avwWeldTestsWeldTestIDDescription
        UltraGridColumn1.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1

        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = StringResources.avwWeldTestsWeldIDDescription
        UltraGridColumn12.Width = 99
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = Appearance2

        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = StringResources.avwWeldTestsWeldTestTestIDDescription
        UltraGridColumn13.Width = 132
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance3


        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn13)
        UltraGridColumn13.Header.VisiblePosition = 2
        Me.userControlDataGridavwWeldTests.Visible = True
        Me.userControlDataGridavwWeldTests.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWeldTests.Name = "userControlDataGridavwWeldTests"
        Me.userControlDataGridavwWeldTests.Tag = "aWeldTests"
        Me.userControlDataGridavwWeldTests.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwWeldTests.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwWeldTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWeldTests.FillAtStartup = False
        Me.userControlDataGridavwWeldTests.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwWeldTests.InitializeRow, AddressOf avwWeldTestsUserDataGrid_InitializeRow
        Me.userControlDataGridavwWeldTests.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'avwWeldTestsUserDataGrid
        '

        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwWeldTests})
        Me.Name = "avwWeldTestsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf avwWeldTestsUserDataGrid_Load
        CType(Me.userControlDataGridavwWeldTests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridavwWeldTests As NetAdvantage.Controls.avwWeldTestsDataGrid
#End Region

End Class

End Namespace
