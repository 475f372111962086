Imports DeKlarit.Resources

Namespace SmartParts
Partial Public Class xStatusUserDataGrid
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
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridxStatus = New NetAdvantage.Controls.xStatusDataGrid
        Dim Band_xStatus As New Infragistics.Win.UltraWinGrid.UltraGridBand("xStatus", -1)
        Dim UGC_StatusID As New Infragistics.Win.UltraWinGrid.UltraGridColumn("StatusID")
        Dim UGC_StatusName As New Infragistics.Win.UltraWinGrid.UltraGridColumn("StatusName")
        CType(Me.userControlDataGridxStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'userControlDataGridxStatus
        '
        Dim appearance2 As New Infragistics.Win.Appearance
        UGC_StatusID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UGC_StatusID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UGC_StatusID.Header.Caption = StringResources.xStatusStatusIDDescription
        UGC_StatusID.Width = 99
        appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UGC_StatusID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UGC_StatusID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UGC_StatusID.Format = ""
        UGC_StatusID.CellAppearance = CType(appearance2, Infragistics.Win.AppearanceBase)
        UGC_StatusID.Hidden = True
        Dim appearance1 As New Infragistics.Win.Appearance
        UGC_StatusName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UGC_StatusName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UGC_StatusName.Header.Caption = StringResources.xStatusStatusNameDescription
        UGC_StatusName.Width = 296
        UGC_StatusName.Format = ""
        UGC_StatusName.CellAppearance = CType(appearance1, Infragistics.Win.AppearanceBase)
        Band_xStatus.Columns.Add(UGC_StatusName)
        UGC_StatusName.Header.VisiblePosition = 0
        Band_xStatus.Columns.Add(UGC_StatusID)
        UGC_StatusID.Header.VisiblePosition = 1
        Me.userControlDataGridxStatus.Visible = True
        Me.userControlDataGridxStatus.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridxStatus.Name = "userControlDataGridxStatus"
        Me.userControlDataGridxStatus.Tag = "xStatus"
        Me.userControlDataGridxStatus.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridxStatus.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridxStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxStatus.FillAtStartup = False
        Me.userControlDataGridxStatus.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridxStatus.InitializeRow, AddressOf Me.xStatusUserDataGrid_InitializeRow
        Me.userControlDataGridxStatus.DisplayLayout.BandsSerializer.Add(Band_xStatus)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxStatus})
        '
        'xStatusUserDataGrid
        '
        Me.Name = "xStatusUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.xStatusUserDataGrid_Load
        CType(Me.userControlDataGridxStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private userControlDataGridxStatus As NetAdvantage.Controls.xStatusDataGrid

End Class
End Namespace
