Option Strict Off
Option Explicit On 

Namespace SmartParts

Partial Class aTestsUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private userControlDataGridaTests As NetAdvantage.Controls.aTestsDataGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridaTests = New NetAdvantage.Controls.aTestsDataGrid
        CType(Me.userControlDataGridaTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aTests", -1)
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestID")
        UltraGridColumn6 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestDescription")
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim UltraGridColumn77 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim Appearance51 As Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestWeldType")
        UltraGridColumn77 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestTypeID")
        Me.SuspendLayout()
        '
        'userControlDataGridaTests
        '
        Appearance1 = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aTestsTestIDDescription
        UltraGridColumn1.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridColumn1.Hidden = True
        Appearance5 = New Infragistics.Win.Appearance
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.aTestsTestDescriptionDescription
        UltraGridColumn6.Width = 296
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance5
        Dim Appearance54 As New Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.aTestsTestWeldTypeDescription
        UltraGridColumn2.Width = 296
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance54
        Appearance51 = New Infragistics.Win.Appearance
        UltraGridColumn77.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn77.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn77.Header.Caption = StringResources.aTestsTestTypeIDDescription
        UltraGridColumn77.Width = 99
        Appearance51.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn77.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn77.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn77.Format = ""
        UltraGridColumn77.CellAppearance = Appearance51
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn77)
        UltraGridColumn77.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 3
        Me.userControlDataGridaTests.Visible = True
        Me.userControlDataGridaTests.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaTests.Name = "userControlDataGridaTests"
        Me.userControlDataGridaTests.Tag = "aTests"
        Me.userControlDataGridaTests.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaTests.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaTests.FillAtStartup = False
        Me.userControlDataGridaTests.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaTests.InitializeRow, AddressOf aTestsUserDataGrid_InitializeRow
        Me.userControlDataGridaTests.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'aTestsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaTests})
        Me.Name = "aTestsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf aTestsUserDataGrid_Load
        CType(Me.userControlDataGridaTests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

End Namespace
