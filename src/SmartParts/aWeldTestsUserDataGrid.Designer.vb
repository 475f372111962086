Option Strict Off
Option Explicit On


Namespace SmartParts
Partial Class aWeldTestsUserDataGrid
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

  Private userControlDataGridaWeldTests As NetAdvantage.Controls.aWeldTestsDataGrid
  Private Sub InitializeComponent()
    Me.userControlDataGridaWeldTests = New NetAdvantage.Controls.aWeldTestsDataGrid
    CType(Me.userControlDataGridaWeldTests, System.ComponentModel.ISupportInitialize).BeginInit()
    Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWeldTests", -1)
    Dim ColumnUltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim mstrMask As String = "{LOC}-nnnnnnnnnnnn"
    Dim mstrPromptChar As Char = " "c
    Dim mstrFormat As String = ""
    Dim GridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim Appearance2 As Infragistics.Win.Appearance
    Dim GridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
    Dim Appearance3 As Infragistics.Win.Appearance
    Me.SuspendLayout()
    '
    'userControlDataGridaWeldTests
    '
    Me.userControlDataGridaWeldTests.Visible = True
    Me.userControlDataGridaWeldTests.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridaWeldTests.Name = "userControlDataGridaWeldTests"
    Me.userControlDataGridaWeldTests.Tag = "aWeldTests"
    Me.userControlDataGridaWeldTests.Size = New System.Drawing.Size(512, 324)
    Me.userControlDataGridaWeldTests.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.userControlDataGridaWeldTests.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridaWeldTests.FillAtStartup = false
    Me.userControlDataGridaWeldTests.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    '
    'Columns
    '
    ColumnUltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldTestID")
    ColumnUltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    ColumnUltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    ColumnUltraGridColumn.Header.Caption = StringResources.aWeldTestsWeldTestIDDescription
    ColumnUltraGridColumn.Width = 99
    Appearance2 = New Infragistics.Win.Appearance()
    Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
    ColumnUltraGridColumn.CellAppearance = Appearance2
    ColumnUltraGridColumn.MaskInput = mstrMask
    ColumnUltraGridColumn.PromptChar = mstrPromptChar
    ColumnUltraGridColumn.Format = mstrFormat
    ColumnUltraGridColumn.Hidden = true
    '
    'Columns
    '
    GridColumn1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldTestTestID")
    GridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    GridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    GridColumn1.Header.Caption = StringResources.aWeldTestsWeldTestTestIDDescription
    GridColumn1.Width = 132
    Appearance3 = New Infragistics.Win.Appearance()
    Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
    GridColumn1.CellAppearance = Appearance3
    GridColumn1.MaskInput = mstrMask
    GridColumn1.PromptChar = mstrPromptChar
    GridColumn1.Format = mstrFormat
    '
    'Columns
    '
    GridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
    GridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    GridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    GridColumn.Header.Caption = StringResources.aWeldTestsWeldIDDescription
    GridColumn.Width = 99
    Appearance2 = New Infragistics.Win.Appearance()
    Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
    GridColumn.CellAppearance = Appearance2
    GridColumn.MaskInput = mstrMask
    GridColumn.PromptChar = mstrPromptChar
    GridColumn.Format = mstrFormat
    '
    'Columns
    '
    UltraGridBand1.Columns.Add(GridColumn1)
    GridColumn1.Header.VisiblePosition = 0
    UltraGridBand1.Columns.Add(GridColumn)
    GridColumn.Header.VisiblePosition = 1
    UltraGridBand1.Columns.Add(ColumnUltraGridColumn)
    ColumnUltraGridColumn.Header.VisiblePosition = 2
    Me.userControlDataGridaWeldTests.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
    '
    'aWeldTestsUserDataGrid
    '
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaWeldTests})
    Me.Name = "aWeldTestsUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler Me.userControlDataGridaWeldTests.InitializeRow, AddressOf Me.aWeldTestsUserDataGrid_InitializeRow
    AddHandler Me.Load, AddressOf Me.aWeldTestsUserDataGrid_Load
    CType(Me.userControlDataGridaWeldTests, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
End Class
End Namespace
