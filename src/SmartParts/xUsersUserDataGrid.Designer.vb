Imports Deklarit.Resources

Namespace SmartParts

Partial Class xUsersUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridxUsers As NetAdvantage.Controls.xUsersDataGrid

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridxUsers = New NetAdvantage.Controls.xUsersDataGrid

        CType(Me.userControlDataGridxUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xUsers", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim appearance32 As Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserID")
        Dim appearance41 As Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim appearance3 As Infragistics.Win.Appearance
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserName")
        Dim appearance39 As Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserPassword")
        UltraGridColumn4 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserIsActive")
        UltraGridColumn1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeID")
        Me.SuspendLayout()
        '
        'appearance41
        '
        appearance41 = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn8
        '
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = StringResources.xUsersUserIDDescription
        UltraGridColumn8.Width = 99
        appearance41.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn8.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn8.Format = ""
        UltraGridColumn8.CellAppearance = appearance41
        UltraGridColumn8.Hidden = True
        '
        'appearance39
        '
        appearance39 = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn21
        '
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn21.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn21.Header.Caption = StringResources.xUsersUserNameDescription
        UltraGridColumn21.Width = 296
        UltraGridColumn21.Format = ""
        UltraGridColumn21.CellAppearance = appearance39
        '
        'appearance40
        '
        Dim appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn13
        '
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = StringResources.xUsersUserPasswordDescription
        UltraGridColumn13.Width = 296
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = appearance40
        UltraGridColumn13.Hidden = True
        '
        'appearance3
        '
        appearance3 = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn4
        '
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.xUsersUserIsActiveDescription
        UltraGridColumn4.Width = 114
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = appearance3
        '
        'appearance32
        '
        appearance32 = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn1
        '
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.xUsersPrivilegeIDDescription
        UltraGridColumn1.Width = 99
        appearance32.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = appearance32
        '
        'band0
        '
        band0.Columns.Add(UltraGridColumn21)
        UltraGridColumn21.Header.VisiblePosition = 0
        band0.Columns.Add(UltraGridColumn13)
        UltraGridColumn13.Header.VisiblePosition = 1
        band0.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 2
        band0.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 3
        band0.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 4
        '
        'userControlDataGridxUsers
        '
        userControlDataGridxUsers.Visible = True
        userControlDataGridxUsers.Location = New System.Drawing.Point(0, 0)
        userControlDataGridxUsers.Name = "userControlDataGridxUsers"
        userControlDataGridxUsers.Tag = "xUsers"
        userControlDataGridxUsers.Size = New System.Drawing.Size(512, 324)
        userControlDataGridxUsers.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        userControlDataGridxUsers.Dock = DockStyle.Fill
        userControlDataGridxUsers.FillAtStartup = False
        userControlDataGridxUsers.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridxUsers.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.xUsersUserDataGrid_InitializeRow)
        userControlDataGridxUsers.DisplayLayout.BandsSerializer.Add(band0)
        Controls.AddRange(New Control() {userControlDataGridxUsers})
        Name = "xUsersUserDataGrid"
        Size = New System.Drawing.Size(512, 324)

        AddHandler Me.Load, AddressOf Me.xUsersUserDataGrid_Load
        CType(Me.userControlDataGridxUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
