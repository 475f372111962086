Imports DeKlarit.Resources.strings
Imports NetAdvantage.Controls

Namespace SmartParts
Partial Public Class avwWeldIDUserDataGrid
    Inherits UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridavwWeldID As NetAdvantage.Controls.avwWeldIDDataGrid

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()

        Me.userControlDataGridavwWeldID = New NetAdvantage.Controls.avwWeldIDDataGrid
        CType(Me.userControlDataGridavwWeldID, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim aWelds_Band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWelds", -1)
        Dim WeldID_aWelds As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
        Dim WeldNumber_aWelds As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNumber")
        Me.SuspendLayout()

        '
        'No filters are defined, keep width for all columns
        '
        'WeldID_aWelds
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        WeldID_aWelds.CellActivation = CType(Infragistics.Win.UltraWinGrid.Activation.AllowEdit, Infragistics.Win.UltraWinGrid.Activation)
        WeldID_aWelds.ButtonDisplayStyle = CType(Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.ForEdit, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        WeldID_aWelds.Header.Caption = StringResources.avwWeldIDWeldIDDescription
        WeldID_aWelds.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        WeldID_aWelds.MaskInput = "{LOC}-nnnnnnnnnnnn"
        WeldID_aWelds.PromptChar = " "c
        WeldID_aWelds.Format = ""
        WeldID_aWelds.CellAppearance = Appearance1
        '
        'No filters are defined, keep width for all columns
        '
        'WeldNumber_aWelds
        '
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        WeldNumber_aWelds.CellActivation = CType(Infragistics.Win.UltraWinGrid.Activation.AllowEdit, Infragistics.Win.UltraWinGrid.Activation)
        WeldNumber_aWelds.ButtonDisplayStyle = CType(Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.ForEdit, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        WeldNumber_aWelds.Header.Caption = StringResources.avwWeldIDWeldNumberDescription
        WeldNumber_aWelds.Width = 296
        WeldNumber_aWelds.Format = ""
        WeldNumber_aWelds.CellAppearance = Appearance2
        aWelds_Band_0.Columns.AddRange(New Object() {WeldID_aWelds, WeldNumber_aWelds})
        WeldID_aWelds.Header.VisiblePosition = 0
        WeldNumber_aWelds.Header.VisiblePosition = 1
        '
        'userControlDataGridavwWeldID
        '
        Me.userControlDataGridavwWeldID.Visible = True
        Me.userControlDataGridavwWeldID.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWeldID.Name = "userControlDataGridavwWeldID"
        Me.userControlDataGridavwWeldID.Tag = "aWelds"
        Me.userControlDataGridavwWeldID.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwWeldID.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwWeldID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWeldID.FillAtStartup = False
        Me.userControlDataGridavwWeldID.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'avwWeldIDUserDataGrid
        '
        AddHandler Me.userControlDataGridavwWeldID.InitializeRow, AddressOf Me.avwWeldIDUserDataGrid_InitializeRow
        Me.userControlDataGridavwWeldID.DisplayLayout.BandsSerializer.Add(aWelds_Band_0)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {userControlDataGridavwWeldID})
        Me.Name = "avwWeldIDUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf Me.avwWeldIDUserDataGrid_Load
        CType(Me.userControlDataGridavwWeldID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
