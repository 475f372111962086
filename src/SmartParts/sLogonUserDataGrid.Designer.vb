Imports DeKlarit.Win.Controls
Namespace SmartParts
Partial Public Class sLogonUserDataGrid
    Inherits System.Windows.Forms.UserControl

     '''<summary>
     ''' Required designer variable.
     ''' </summary>
     Private components As System.ComponentModel.IContainer = Nothing

     ''' <summary>
     ''' Clean up any resources being used.
     ''' </summary>
     Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
         If disposing Then
             If Not (components Is Nothing) Then
                 components.Dispose()
             End If
         End If
         MyBase.Dispose(disposing)
     End Sub

     Private Sub InitializeComponent()
         Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xUsers", -1)
         Dim UserID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserID")
         Dim Appearance As Infragistics.Win.Appearance
         Dim PrivilegeLevel As Infragistics.Win.UltraWinGrid.UltraGridColumn
         Dim Appearance1 As Infragistics.Win.Appearance
         Dim PrivilegeDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn
         Dim Appearance2 As Infragistics.Win.Appearance
         Dim UserIsActive As Infragistics.Win.UltraWinGrid.UltraGridColumn
         Me.userControlDataGridsLogon = New NetAdvantage.Controls.sLogonDataGrid
         CType(Me.userControlDataGridsLogon, System.ComponentModel.ISupportInitialize).BeginInit()
         Me.SuspendLayout()
         '
         'Appearance
         '
         Appearance = New Infragistics.Win.Appearance
         '
         'UserID
         '
         UserID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
         UserID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
         UserID.Header.Caption = StringResources.sLogonUserIDDescription
         UserID.Width = 99
         Appearance.TextHAlign = Infragistics.Win.HAlign.Center
         UserID.MaskInput = "{LOC}-nnnnnnnnnnnn"
         UserID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
         UserID.Format = ""
         UserID.CellAppearance = Appearance
         '
         'Appearance1
         '
         Appearance1 = New Infragistics.Win.Appearance
         '
         'PrivilegeLevel
         '
         PrivilegeLevel = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeLevel")
         PrivilegeLevel.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
         PrivilegeLevel.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
         PrivilegeLevel.Header.Caption = StringResources.sLogonPrivilegeLevelDescription
         PrivilegeLevel.Width = 119
         Appearance1.TextHAlign = Infragistics.Win.HAlign.Center
         PrivilegeLevel.MaskInput = "{LOC}-nnnnn"
         PrivilegeLevel.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
         PrivilegeLevel.Format = ""
         PrivilegeLevel.CellAppearance = Appearance1
         '
         'Appearance2
         '
         Appearance2 = New Infragistics.Win.Appearance
         '
         'PrivilegeDescription
         '
         PrivilegeDescription = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeDescription")
         PrivilegeDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
         PrivilegeDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
         PrivilegeDescription.Header.Caption = StringResources.sLogonPrivilegeDescriptionDescription
         PrivilegeDescription.Width = 296
         PrivilegeDescription.Format = ""
         PrivilegeDescription.CellAppearance = Appearance2
         '
         'UserIsActive
         '
         Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
         UserIsActive = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UserIsActive")
         UserIsActive.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
         UserIsActive.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
         UserIsActive.Header.Caption = StringResources.sLogonUserIsActiveDescription
         UserIsActive.Width = 114
         UserIsActive.Format = ""
         UserIsActive.CellAppearance = Appearance3
         '
         'UltraGridBand1
         '
         UltraGridBand1.Columns.Add(UserID)
         UserID.Header.VisiblePosition = 0
         UltraGridBand1.Columns.Add(PrivilegeLevel)
         PrivilegeLevel.Header.VisiblePosition = 1
         UltraGridBand1.Columns.Add(PrivilegeDescription)
         PrivilegeDescription.Header.VisiblePosition = 2
         UltraGridBand1.Columns.Add(UserIsActive)
         UserIsActive.Header.VisiblePosition = 3
         '
         'userControlDataGridsLogon
         '
         Me.userControlDataGridsLogon.Visible = True
         Me.userControlDataGridsLogon.Location = New System.Drawing.Point(0, 0)
         Me.userControlDataGridsLogon.Name = "userControlDataGridsLogon"
         Me.userControlDataGridsLogon.Tag = "xUsers"
         Me.userControlDataGridsLogon.Size = New System.Drawing.Size(512, 324)
         Me.userControlDataGridsLogon.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
         Me.userControlDataGridsLogon.Dock = System.Windows.Forms.DockStyle.Fill
         Me.userControlDataGridsLogon.FillAtStartup = False
         Me.userControlDataGridsLogon.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
         AddHandler Me.userControlDataGridsLogon.InitializeRow, AddressOf Me.sLogonUserDataGrid_InitializeRow
         Me.userControlDataGridsLogon.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
         '
         'sLogonUserDataGrid
         '
         Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridsLogon})
         Me.Name = "sLogonUserDataGrid"
         Me.Size = New System.Drawing.Size(512, 324)
         AddHandler Me.Load, AddressOf Me.sLogonUserDataGrid_Load
         CType(Me.userControlDataGridsLogon, System.ComponentModel.ISupportInitialize).EndInit()
         Me.ResumeLayout(False)

    End Sub 'InitializeComponent

     Private userControlDataGridsLogon As NetAdvantage.Controls.sLogonDataGrid

End Class
End Namespace
