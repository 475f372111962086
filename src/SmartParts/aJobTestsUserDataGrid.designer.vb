Namespace SmartParts
Partial Class aJobTestsUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer = Nothing

    Private userControlDataGridaJobTests As NetAdvantage.Controls.aJobTestsDataGrid
#Region "Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.userControlDataGridaJobTests = New NetAdvantage.Controls.aJobTestsDataGrid
        Dim ultraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aJobTests", -1)
        Dim ultraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobTestID")
        Dim ultraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim ultraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestID")
        Dim ultraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobTestPercentage")
        CType(Me.userControlDataGridaJobTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'userControlDataGridaJobTests
        '
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ultraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        ultraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn4.Header.Caption = StringResources.aJobTestsJobTestIDDescription
        ultraGridColumn4.Width = 99
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        ultraGridColumn4.CellAppearance = Appearance7
        ultraGridColumn4.Hidden = True
        ultraGridColumn4.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ultraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ultraGridColumn4.Format = ""
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ultraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        ultraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn2.Header.Caption = StringResources.aJobTestsJobIDDescription
        ultraGridColumn2.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        ultraGridColumn2.CellAppearance = Appearance1
        ultraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ultraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ultraGridColumn2.Format = ""
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ultraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        ultraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn5.Header.Caption = StringResources.aJobTestsTestIDDescription
        ultraGridColumn5.Width = 99
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        ultraGridColumn5.CellAppearance = Appearance8
        ultraGridColumn5.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ultraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ultraGridColumn5.Format = ""
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ultraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        ultraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn1.Header.Caption = StringResources.aJobTestsJobTestPercentageDescription
        ultraGridColumn1.Width = 150
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        ultraGridColumn1.CellAppearance = Appearance2
        ultraGridColumn1.MaskInput = "{LOC}-nnnnnnnn.nn"
        ultraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ultraGridColumn1.Format = "F2"
        ultraGridBand1.Columns.AddRange(New Object() {ultraGridColumn2, ultraGridColumn5, ultraGridColumn1, ultraGridColumn4})
        ultraGridColumn2.Header.VisiblePosition = 0
        ultraGridColumn5.Header.VisiblePosition = 1
        ultraGridColumn1.Header.VisiblePosition = 2
        ultraGridColumn4.Header.VisiblePosition = 3
        Me.userControlDataGridaJobTests.DisplayLayout.BandsSerializer.AddRange(New Infragistics.Win.UltraWinGrid.UltraGridBand() {ultraGridBand1})
        Me.userControlDataGridaJobTests.Visible = True
        Me.userControlDataGridaJobTests.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaJobTests.Name = "userControlDataGridaJobTests"
        Me.userControlDataGridaJobTests.Tag = "aJobTests"
        Me.userControlDataGridaJobTests.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaJobTests.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaJobTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaJobTests.FillAtStartup = False
        Me.userControlDataGridaJobTests.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaJobTests.InitializeRow, AddressOf aJobTestsUserDataGrid_InitializeRow
        '
        'aJobTestsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaJobTests})
        Me.Name = "aJobTestsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler MyBase.Load, AddressOf aJobTestsUserDataGrid_Load
        CType(Me.userControlDataGridaJobTests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
End Namespace
