Namespace SmartParts
    Partial Class xDefaultsUserDataGrid
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "
        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing
        Private userControlDataGridxDefaults As NetAdvantage.Controls.xDefaultsDataGrid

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
            Me.userControlDataGridxDefaults = New NetAdvantage.Controls.xDefaultsDataGrid()
            CType(Me.userControlDataGridxDefaults, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xDefaults", -1)
            Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DefaultID")
            Dim Appearance1 As Infragistics.Win.Appearance
            Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DefaultKey")
            Dim Appearance2 As Infragistics.Win.Appearance
            Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DefaultValue")

            Me.SuspendLayout()
            '
            ' Appearance1
            '
            Appearance1 = New Infragistics.Win.Appearance
            With UltraGridColumn1
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.xDefaultsDefaultIDDescription
                .Width = 99
                Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
                .MaskInput = "{LOC}-nnnnnnnnnnnn"
                .PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
                .Format = ""
                .CellAppearance = Appearance1
                .Hidden = True
            End With
            '
            ' Appearance2
            '
            Appearance2 = New Infragistics.Win.Appearance
            With UltraGridColumn2
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.xDefaultsDefaultKeyDescription
                .Width = 296
                .Format = ""
                .CellAppearance = Appearance2
            End With
            Dim Appearance3 As Infragistics.Win.Appearance
            '
            ' Appearance3
            '
            Appearance3 = New Infragistics.Win.Appearance
            With UltraGridColumn3
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.xDefaultsDefaultValueDescription
                .Width = 296
                .Format = ""
                .CellAppearance = Appearance3
            End With
            UltraGridBand1.Columns.Add(UltraGridColumn2)
            UltraGridColumn2.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(UltraGridColumn3)
            UltraGridColumn3.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(UltraGridColumn1)
            UltraGridColumn1.Header.VisiblePosition = 2

            Me.userControlDataGridxDefaults.Visible = True
            Me.userControlDataGridxDefaults.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridxDefaults.Name = "userControlDataGridxDefaults"
            Me.userControlDataGridxDefaults.Tag = "xDefaults"
            Me.userControlDataGridxDefaults.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridxDefaults.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridxDefaults.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxDefaults.FillAtStartup = False
            Me.userControlDataGridxDefaults.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridxDefaults.InitializeRow, AddressOf xDefaultsUserDataGrid_InitializeRow
            Me.userControlDataGridxDefaults.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            '
            'xDefaultsUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxDefaults})
            Me.Name = "xDefaultsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf xDefaultsUserDataGrid_Load
            CType(Me.userControlDataGridxDefaults, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
