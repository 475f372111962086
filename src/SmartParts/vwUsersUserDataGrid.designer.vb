Imports NetAdvantage.Controls

Namespace SmartParts
Partial Public Class vwUsersUserDataGrid
    Inherits System.Windows.Forms.UserControl

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridvwUsers As vwUsersDataGrid

    ''' <summary> 
    ''' Clean up any resources being used. 
    ''' </summary> 
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.userControlDataGridvwUsers = New vwUsersDataGrid
        CType(Me.userControlDataGridvwUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim userControlDataGridvwUsers_xUsers As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xUsers", -1)
        Dim userControlDataGridvwUsers_xUsers_vwUsersUserID_ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserID")
        Dim appearance3 As Infragistics.Win.Appearance
        Dim userControlDataGridvwUsers_xUsers_vwUsersUserName_ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserName")
        Dim appearance15 As Infragistics.Win.Appearance
        Dim userControlDataGridvwUsers_xUsers_vwUsersUserPassword_ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserPassword")
        Dim appearance16 As Infragistics.Win.Appearance
        Dim userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeDescription")
        Dim appearance17 As Infragistics.Win.Appearance
        Dim userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeID")
        Dim appearance18 As Infragistics.Win.Appearance
        Dim userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_ As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserIsActive")
        Dim appearance19 As Infragistics.Win.Appearance
        Me.SuspendLayout()
        'userControlDataGridvwUsers_xUsers_vwUsersUserID_
        appearance3 = New Infragistics.Win.Appearance()
        userControlDataGridvwUsers_xUsers_vwUsersUserID_.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        userControlDataGridvwUsers_xUsers_vwUsersUserID_.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(userControlDataGridvwUsers_xUsers_vwUsersUserID_.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.vwUsersUserIDDescription
        userControlDataGridvwUsers_xUsers_vwUsersUserID_.Width = 99
        appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        userControlDataGridvwUsers_xUsers_vwUsersUserID_.MaskInput = "{LOC}-nnnnnnnnnnnn"
        userControlDataGridvwUsers_xUsers_vwUsersUserID_.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        userControlDataGridvwUsers_xUsers_vwUsersUserID_.Format = ""
        userControlDataGridvwUsers_xUsers_vwUsersUserID_.CellAppearance = appearance3
        'userControlDataGridvwUsers_xUsers_vwUsersUserName_
        appearance15 = New Infragistics.Win.Appearance()
        userControlDataGridvwUsers_xUsers_vwUsersUserName_.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        userControlDataGridvwUsers_xUsers_vwUsersUserName_.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(userControlDataGridvwUsers_xUsers_vwUsersUserName_.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.vwUsersUserNameDescription
        userControlDataGridvwUsers_xUsers_vwUsersUserName_.Width = 296
        userControlDataGridvwUsers_xUsers_vwUsersUserName_.Format = ""
        userControlDataGridvwUsers_xUsers_vwUsersUserName_.CellAppearance = appearance15
        'userControlDataGridvwUsers_xUsers_vwUsersUserPassword_
        appearance16 = New Infragistics.Win.Appearance()
        userControlDataGridvwUsers_xUsers_vwUsersUserPassword_.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        userControlDataGridvwUsers_xUsers_vwUsersUserPassword_.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(userControlDataGridvwUsers_xUsers_vwUsersUserPassword_.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.vwUsersUserPasswordDescription
        userControlDataGridvwUsers_xUsers_vwUsersUserPassword_.Width = 296
        userControlDataGridvwUsers_xUsers_vwUsersUserPassword_.Format = ""
        userControlDataGridvwUsers_xUsers_vwUsersUserPassword_.CellAppearance = appearance16
        'userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_
        appearance17 = New Infragistics.Win.Appearance()
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.vwUsersPrivilegeDescriptionDescription
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_.Width = 296
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_.Format = ""
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_.CellAppearance = appearance17
        'userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_
        appearance18 = New Infragistics.Win.Appearance()
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.vwUsersPrivilegeIDDescription
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_.Width = 99
        appearance18.TextHAlign = Infragistics.Win.HAlign.Right
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_.MaskInput = "{LOC}-nnnnnnnnnnnn"
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_.Format = ""
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_.CellAppearance = appearance18
        'userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_
        appearance19 = New Infragistics.Win.Appearance()
        userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        CType(userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.vwUsersUserIsActiveDescription
        userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_.Width = 114
        userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_.Format = ""
        userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_.CellAppearance = appearance19
        userControlDataGridvwUsers_xUsers.Columns.Add(userControlDataGridvwUsers_xUsers_vwUsersUserID_)
        userControlDataGridvwUsers_xUsers_vwUsersUserID_.Header.VisiblePosition = 0
        userControlDataGridvwUsers_xUsers.Columns.Add(userControlDataGridvwUsers_xUsers_vwUsersUserName_)
        userControlDataGridvwUsers_xUsers_vwUsersUserName_.Header.VisiblePosition = 1
        userControlDataGridvwUsers_xUsers.Columns.Add(userControlDataGridvwUsers_xUsers_vwUsersUserPassword_)
        userControlDataGridvwUsers_xUsers_vwUsersUserPassword_.Header.VisiblePosition = 2
        userControlDataGridvwUsers_xUsers.Columns.Add(userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_)
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeDescription_.Header.VisiblePosition = 3
        userControlDataGridvwUsers_xUsers.Columns.Add(userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_)
        userControlDataGridvwUsers_xUsers_vwUsersPrivilegeID_.Header.VisiblePosition = 4
        userControlDataGridvwUsers_xUsers.Columns.Add(userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_)
        userControlDataGridvwUsers_xUsers_vwUsersUserIsActive_.Header.VisiblePosition = 5
        'userControlDataGridvwUsers
        Me.userControlDataGridvwUsers.Visible = True
        Me.userControlDataGridvwUsers.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwUsers.Name = "userControlDataGridvwUsers"
        Me.userControlDataGridvwUsers.Tag = "xUsers"
        Me.userControlDataGridvwUsers.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwUsers.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridvwUsers.Dock = Windows.Forms.DockStyle.Fill
        userControlDataGridvwUsers.FillAtStartup = False
        userControlDataGridvwUsers.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler userControlDataGridvwUsers.InitializeRow, AddressOf vwUsersUserDataGrid_InitializeRow
        userControlDataGridvwUsers.DisplayLayout.BandsSerializer.Add(userControlDataGridvwUsers_xUsers)
        'vwUsersUserDataGrid
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwUsers})
        Me.Name = "vwUsersUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf vwUsersUserDataGrid_Load
        CType(Me.userControlDataGridvwUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
