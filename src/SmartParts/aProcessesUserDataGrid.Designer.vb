Imports Deklarit.Controls

Namespace SmartParts
Partial Class aProcessesUserDataGrid
    Inherits System.Windows.Forms.UserControl


#Region " Windows Form Designer generated code "


    'UserControl1 overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private userControlDataGridaProcesses As NetAdvantage.Controls.aProcessesDataGrid

    Private Sub InitializeComponent()
        Me.userControlDataGridaProcesses = New NetAdvantage.Controls.aProcessesDataGrid
        CType(Me.userControlDataGridaProcesses, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aProcesses", -1)
        Dim Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcessID")
        Dim Column2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcessDescription")
        Dim Column3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcessIsActive")
        Me.SuspendLayout()
        Dim AppearanceProcessID As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column.Header.Caption = StringResources.aProcessesProcessIDDescription
        Column.Width = 99
        AppearanceProcessID.TextHAlign = Infragistics.Win.HAlign.Right
        Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Column.Format = ""
        Column.CellAppearance = AppearanceProcessID
        Column.Hidden = True
        Dim AppearanceProcessDescription As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Column2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column2.Header.Caption = StringResources.aProcessesProcessDescriptionDescription
        Column2.Width = 296
        Column2.Format = ""
        Column2.CellAppearance = AppearanceProcessDescription
        Dim AppearanceProcessIsActive As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Column3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Column3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        Column3.Header.Caption = StringResources.aProcessesProcessIsActiveDescription
        Column3.Width = 135
        Column3.Format = ""
        Column3.CellAppearance = AppearanceProcessIsActive
        Band.Columns.Add(Column2)
        Column2.Header.VisiblePosition = 0
        Band.Columns.Add(Column3)
        Column3.Header.VisiblePosition = 1
        Band.Columns.Add(Column)
        Column.Header.VisiblePosition = 2
        '
        'userControlDataGridaProcesses
        '
        Me.userControlDataGridaProcesses.Visible = True
        Me.userControlDataGridaProcesses.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaProcesses.Name = "userControlDataGridaProcesses"
        Me.userControlDataGridaProcesses.Tag = "aProcesses"
        Me.userControlDataGridaProcesses.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaProcesses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaProcesses.FillAtStartup = False
        Me.userControlDataGridaProcesses.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaProcesses.InitializeRow, AddressOf aProcessesUserDataGrid_InitializeRow
        Me.userControlDataGridaProcesses.DisplayLayout.BandsSerializer.Add(Band)

        '
        'aProcessesUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaProcesses})
        Me.Name = "aProcessesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf aProcessesUserDataGrid_Load
        CType(Me.userControlDataGridaProcesses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
