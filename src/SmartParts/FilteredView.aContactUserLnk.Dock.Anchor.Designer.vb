Namespace SmartParts
    Partial Class aContactUserLnkUserDataGrid
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer = Nothing

        Private userControlDataGridaContactUserLnk As NetAdvantage.Controls.aContactUserLnkDataGrid

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.userControlDataGridaContactUserLnk = New NetAdvantage.Controls.aContactUserLnkDataGrid
            CType(Me.userControlDataGridaContactUserLnk, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim aContactUserLnk_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aContactUserLnk", -1)
            Dim ContactID_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactID")
            Dim ContactUserID_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactUserID")
            Dim UserID_UltraGridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserID")
            Me.SuspendLayout()

            'userControlDataGridaContactUserLnk
            '
            Dim ContactUserID_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            ContactUserID_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            ContactUserID_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            ContactUserID_UltraGridColumn.Header.Caption = StringResources.aContactUserLnkContactUserIDDescription
            ContactUserID_UltraGridColumn.Width = 119
            ContactUserID_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ContactUserID_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
            ContactUserID_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            ContactUserID_UltraGridColumn.Format = ""
            ContactUserID_UltraGridColumn.CellAppearance = ContactUserID_CellAppearance
            ContactUserID_UltraGridColumn.Hidden = True
            Dim ContactID_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            ContactID_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            ContactID_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            ContactID_UltraGridColumn.Header.Caption = StringResources.aContactUserLnkContactIDDescription
            ContactID_UltraGridColumn.Width = 99
            ContactID_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ContactID_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
            ContactID_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            ContactID_UltraGridColumn.Format = ""
            ContactID_UltraGridColumn.CellAppearance = ContactID_CellAppearance
            Dim UserID_CellAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UserID_UltraGridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UserID_UltraGridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UserID_UltraGridColumn.Header.Caption = StringResources.aContactUserLnkUserIDDescription
            UserID_UltraGridColumn.Width = 99
            UserID_CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UserID_UltraGridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UserID_UltraGridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UserID_UltraGridColumn.Format = ""
            UserID_UltraGridColumn.CellAppearance = UserID_CellAppearance
            aContactUserLnk_Band.Columns.Add(ContactID_UltraGridColumn)
            ContactID_UltraGridColumn.Header.VisiblePosition = 0
            aContactUserLnk_Band.Columns.Add(UserID_UltraGridColumn)
            UserID_UltraGridColumn.Header.VisiblePosition = 1
            aContactUserLnk_Band.Columns.Add(ContactUserID_UltraGridColumn)
            ContactUserID_UltraGridColumn.Header.VisiblePosition = 2
            Me.userControlDataGridaContactUserLnk.Visible = True
            Me.userControlDataGridaContactUserLnk.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridaContactUserLnk.Name = "userControlDataGridaContactUserLnk"
            Me.userControlDataGridaContactUserLnk.Tag = "aContactUserLnk"
            Me.userControlDataGridaContactUserLnk.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridaContactUserLnk.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridaContactUserLnk.Dock = System.Windows.Forms.DockStyle.Fill
            userControlDataGridaContactUserLnk.FillAtStartup = False
            userControlDataGridaContactUserLnk.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler userControlDataGridaContactUserLnk.InitializeRow, AddressOf Me.aContactUserLnkUserDataGrid_InitializeRow
            Me.userControlDataGridaContactUserLnk.DisplayLayout.BandsSerializer.Add(aContactUserLnk_Band)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaContactUserLnk})
            Me.Name = "aContactUserLnkUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.aContactUserLnkUserDataGrid_Load
            CType(Me.userControlDataGridaContactUserLnk, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
    End Class
End Namespace
