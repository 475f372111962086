Namespace SmartParts

    Partial Public Class avwWeldEmployeeLinkUserDataGrid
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
        Private components As System.ComponentModel.IContainer = Nothing

        Private userControlDataGridavwWeldEmployeeLink As NetAdvantage.Controls.avwWeldEmployeeLinkDataGrid

        'NOTE: The following procedure is required by the Windows Form Designer
        'Do not modify it using the code editor.
        Private Sub InitializeComponent()
            Me.userControlDataGridavwWeldEmployeeLink = New NetAdvantage.Controls.avwWeldEmployeeLinkDataGrid
            CType(Me.userControlDataGridavwWeldEmployeeLink, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim aWeldEmployeeLink_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWeldEmployeeLink", -1)
            Dim Column_WeldEmployeeLinkID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldEmployeeLinkID")
            Dim Column_WeldEmployeeLinkEmployeeID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldEmployeeLinkEmployeeID")
            Dim Column_WeldEmployeeLinkProcessID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldEmployeeLinkProcessID")
            Dim Column_WeldEmployeeLinkPassID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldEmployeeLinkPassID")
            Dim Column_WeldID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
            Me.SuspendLayout()
            '
            'aWeldEmployeeLink_Band
            '
            '
            'Column_WeldEmployeeLinkID
            '
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Column_WeldEmployeeLinkID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Column_WeldEmployeeLinkID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            Column_WeldEmployeeLinkID.Header.Caption = StringResources.avwWeldEmployeeLinkWeldEmployeeLinkIDDescription
            Column_WeldEmployeeLinkID.Width = 159
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            Column_WeldEmployeeLinkID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Column_WeldEmployeeLinkID.PromptChar = " "c
            Column_WeldEmployeeLinkID.Format = ""
            Column_WeldEmployeeLinkID.CellAppearance = Appearance1
            '
            'Column_WeldEmployeeLinkEmployeeID
            '
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Column_WeldEmployeeLinkEmployeeID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Column_WeldEmployeeLinkEmployeeID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            Column_WeldEmployeeLinkEmployeeID.Header.Caption = StringResources.avwWeldEmployeeLinkWeldEmployeeLinkEmployeeIDDescription
            Column_WeldEmployeeLinkEmployeeID.Width = 220
            Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
            Column_WeldEmployeeLinkEmployeeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Column_WeldEmployeeLinkEmployeeID.PromptChar = " "c
            Column_WeldEmployeeLinkEmployeeID.Format = ""
            Column_WeldEmployeeLinkEmployeeID.CellAppearance = Appearance2
            '
            'Column_WeldEmployeeLinkProcessID
            '
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Column_WeldEmployeeLinkProcessID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Column_WeldEmployeeLinkProcessID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            Column_WeldEmployeeLinkProcessID.Header.Caption = StringResources.avwWeldEmployeeLinkWeldEmployeeLinkProcessIDDescription
            Column_WeldEmployeeLinkProcessID.Width = 213
            Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
            Column_WeldEmployeeLinkProcessID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Column_WeldEmployeeLinkProcessID.PromptChar = " "c
            Column_WeldEmployeeLinkProcessID.Format = ""
            Column_WeldEmployeeLinkProcessID.CellAppearance = Appearance3
            '
            'Column_WeldEmployeeLinkPassID
            '
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Column_WeldEmployeeLinkPassID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Column_WeldEmployeeLinkPassID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            Column_WeldEmployeeLinkPassID.Header.Caption = StringResources.avwWeldEmployeeLinkWeldEmployeeLinkPassIDDescription
            Column_WeldEmployeeLinkPassID.Width = 193
            Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
            Column_WeldEmployeeLinkPassID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Column_WeldEmployeeLinkPassID.PromptChar = " "c
            Column_WeldEmployeeLinkPassID.Format = ""
            Column_WeldEmployeeLinkPassID.CellAppearance = Appearance4
            '
            'Column_WeldID
            '
            Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Column_WeldID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Column_WeldID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            Column_WeldID.Header.Caption = StringResources.avwWeldEmployeeLinkWeldIDDescription
            Column_WeldID.Width = 99
            Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
            Column_WeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Column_WeldID.PromptChar = " "c
            Column_WeldID.Format = ""
            Column_WeldID.CellAppearance = Appearance5
            aWeldEmployeeLink_Band.Columns.Add(Column_WeldEmployeeLinkID)
            Column_WeldEmployeeLinkID.Header.VisiblePosition = 0
            aWeldEmployeeLink_Band.Columns.Add(Column_WeldEmployeeLinkEmployeeID)
            Column_WeldEmployeeLinkEmployeeID.Header.VisiblePosition = 1
            aWeldEmployeeLink_Band.Columns.Add(Column_WeldEmployeeLinkProcessID)
            Column_WeldEmployeeLinkProcessID.Header.VisiblePosition = 2
            aWeldEmployeeLink_Band.Columns.Add(Column_WeldEmployeeLinkPassID)
            Column_WeldEmployeeLinkPassID.Header.VisiblePosition = 3
            aWeldEmployeeLink_Band.Columns.Add(Column_WeldID)
            Column_WeldID.Header.VisiblePosition = 4
            '
            'userControlDataGridavwWeldEmployeeLink
            '
            Me.userControlDataGridavwWeldEmployeeLink.Visible = True
            Me.userControlDataGridavwWeldEmployeeLink.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwWeldEmployeeLink.Name = "userControlDataGridavwWeldEmployeeLink"
            Me.userControlDataGridavwWeldEmployeeLink.Tag = "aWeldEmployeeLink"
            Me.userControlDataGridavwWeldEmployeeLink.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwWeldEmployeeLink.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwWeldEmployeeLink.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwWeldEmployeeLink.FillAtStartup = False
            Me.userControlDataGridavwWeldEmployeeLink.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            '
            'avwWeldEmployeeLinkUserDataGrid
            '
            AddHandler Me.userControlDataGridavwWeldEmployeeLink.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.avwWeldEmployeeLinkUserDataGrid_InitializeRow)
            Me.userControlDataGridavwWeldEmployeeLink.DisplayLayout.BandsSerializer.Add(aWeldEmployeeLink_Band)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwWeldEmployeeLink})
            Me.Name = "avwWeldEmployeeLinkUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, New EventHandler(AddressOf Me.avwWeldEmployeeLinkUserDataGrid_Load)
            CType(Me.userControlDataGridavwWeldEmployeeLink, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
