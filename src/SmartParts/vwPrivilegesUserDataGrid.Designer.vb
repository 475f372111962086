Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports DeKlarit.Resources

Namespace SmartParts
Partial Class vwPrivilegesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private userControlDataGridvwPrivileges As NetAdvantage.Controls.vwPrivilegesDataGrid
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.userControlDataGridvwPrivileges = New NetAdvantage.Controls.vwPrivilegesDataGrid
        CType(Me.userControlDataGridvwPrivileges, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim xPrivileges_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xPrivileges", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeID")
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeLevel")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PrivilegeDescription")
        Me.SuspendLayout()
        '
        'userControlDataGridvwPrivileges
        '
        Appearance1 = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.vwPrivilegesPrivilegeIDDescription
        UltraGridColumn1.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        Dim Appearance2 As New Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.vwPrivilegesPrivilegeLevelDescription
        UltraGridColumn2.Width = 119
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance2
        Dim Appearance3 As New Infragistics.Win.Appearance
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.vwPrivilegesPrivilegeDescriptionDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance3
        xPrivileges_Band.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        xPrivileges_Band.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 1
        xPrivileges_Band.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 2
        Me.userControlDataGridvwPrivileges.Visible = True
        Me.userControlDataGridvwPrivileges.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwPrivileges.Name = "userControlDataGridvwPrivileges"
        Me.userControlDataGridvwPrivileges.Tag = "xPrivileges"
        Me.userControlDataGridvwPrivileges.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwPrivileges.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridvwPrivileges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwPrivileges.FillAtStartup = False
        Me.userControlDataGridvwPrivileges.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'vwPrivilegesUserDataGrid
        '
        AddHandler Me.userControlDataGridvwPrivileges.InitializeRow, AddressOf Me.vwPrivilegesUserDataGrid_InitializeRow
        Me.userControlDataGridvwPrivileges.DisplayLayout.BandsSerializer.Add(xPrivileges_Band)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwPrivileges})
        Me.Name = "vwPrivilegesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler MyBase.Load, AddressOf Me.vwPrivilegesUserDataGrid_Load
        CType(Me.userControlDataGridvwPrivileges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
