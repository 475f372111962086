Namespace SmartParts
    Partial Class avwProcessesUserDataGrid
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer = Nothing

        'UserControl overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        ' Required by the Windows Form Designer
        Private userControlDataGridavwProcesses As NetAdvantage.Controls.avwProcessesDataGrid

        Private Sub InitializeComponent()
            Me.userControlDataGridavwProcesses = New NetAdvantage.Controls.avwProcessesDataGrid()
            CType(Me.userControlDataGridavwProcesses, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aProcesses", -1)
            Dim ProcessID_Column0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcessID")
            Dim ProcessDescription_Column1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcessDescription")
            Me.SuspendLayout()
            '
            'userControlDataGridavwProcesses
            '
            Dim Appearance1__ProcessID As New Infragistics.Win.Appearance
            ProcessID_Column0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ProcessID_Column0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            ProcessID_Column0.Header.Caption = StringResources.avwProcessesProcessIDDescription
            ProcessID_Column0.Width = 99
            Appearance1__ProcessID.TextHAlign = Infragistics.Win.HAlign.Right
            ProcessID_Column0.MaskInput = "{LOC}-nnnnnnnnnnnn"
            ProcessID_Column0.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            ProcessID_Column0.Format = ""
            ProcessID_Column0.CellAppearance = Appearance1__ProcessID
            Dim Appearance2__ProcessDescription As New Infragistics.Win.Appearance
            ProcessDescription_Column1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ProcessDescription_Column1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            ProcessDescription_Column1.Header.Caption = StringResources.avwProcessesProcessDescriptionDescription
            ProcessDescription_Column1.Width = 296
            ProcessDescription_Column1.Format = ""
            ProcessDescription_Column1.CellAppearance = Appearance2__ProcessDescription
            Band0.Columns.Add(ProcessID_Column0)
            ProcessID_Column0.Header.VisiblePosition = 0
            Band0.Columns.Add(ProcessDescription_Column1)
            ProcessDescription_Column1.Header.VisiblePosition = 1
            Me.userControlDataGridavwProcesses.Visible = True
            Me.userControlDataGridavwProcesses.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwProcesses.Name = "userControlDataGridavwProcesses"
            Me.userControlDataGridavwProcesses.Tag = "aProcesses"
            Me.userControlDataGridavwProcesses.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwProcesses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwProcesses.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwProcesses.FillAtStartup = False
            Me.userControlDataGridavwProcesses.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwProcesses.InitializeRow, AddressOf Me.avwProcessesUserDataGrid_InitializeRow
            Me.userControlDataGridavwProcesses.DisplayLayout.BandsSerializer.Add(Band0)
            '
            'avwProcessesUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwProcesses})
            Me.Name = "avwProcessesUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.avwProcessesUserDataGrid_Load
            CType(Me.userControlDataGridavwProcesses, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
