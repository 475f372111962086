Namespace SmartParts
Partial Class xDepartmentUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private userControlDataGridxDepartment As NetAdvantage.Controls.xDepartmentDataGrid

    'UserControl overrides dispose to clean up component list.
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
    'DO NOT MODIFY IT USING THE CODE EDITOR. YOU CAN MODIFY IT USING THE FORMS EDITOR.
    Private Sub InitializeComponent()
        Me.userControlDataGridxDepartment = New NetAdvantage.Controls.xDepartmentDataGrid()
        CType(Me.userControlDataGridxDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim xDepartment_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xDepartment", -1)
        Dim xDepartment_DepartmentID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DepartmentID")
        Dim xDepartment_DepartmentID_Column_appearance As Infragistics.Win.Appearance
        Dim xDepartment_DepartmentCode_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DepartmentCode")
        Dim xDepartment_DepartmentCode_Column_appearance As Infragistics.Win.Appearance
        Dim xDepartment_DepartmentName_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DepartmentName")
        Dim xDepartment_DepartmentName_Column_appearance As Infragistics.Win.Appearance
        Dim xDepartment_DepartmentIsActive_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DepartmentIsActive")
        Dim xDepartment_DepartmentIsActive_Column_appearance As Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'userControlDataGridxDepartment
        '
        xDepartment_DepartmentID_Column_appearance = New Infragistics.Win.Appearance()
        xDepartment_DepartmentID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        xDepartment_DepartmentID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        xDepartment_DepartmentID_Column.Header.Caption = StringResources.xDepartmentDepartmentIDDescription
        xDepartment_DepartmentID_Column.Width = 105
        xDepartment_DepartmentID_Column_appearance.TextHAlign = Infragistics.Win.HAlign.Right
        xDepartment_DepartmentID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        xDepartment_DepartmentID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        xDepartment_DepartmentID_Column.Format = ""
        xDepartment_DepartmentID_Column.CellAppearance = xDepartment_DepartmentID_Column_appearance
        xDepartment_DepartmentID_Column.Hidden = True
        '
        'userControlDataGridxDepartment
        '
        xDepartment_DepartmentCode_Column_appearance = New Infragistics.Win.Appearance()
        xDepartment_DepartmentCode_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        xDepartment_DepartmentCode_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        xDepartment_DepartmentCode_Column.Header.Caption = StringResources.xDepartmentDepartmentCodeDescription
        xDepartment_DepartmentCode_Column.Width = 296
        xDepartment_DepartmentCode_Column.Format = ""
        xDepartment_DepartmentCode_Column.CellAppearance = xDepartment_DepartmentCode_Column_appearance
        '
        'userControlDataGridxDepartment
        '
        xDepartment_DepartmentName_Column_appearance = New Infragistics.Win.Appearance()
        xDepartment_DepartmentName_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        xDepartment_DepartmentName_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        xDepartment_DepartmentName_Column.Header.Caption = StringResources.xDepartmentDepartmentNameDescription
        xDepartment_DepartmentName_Column.Width = 296
        xDepartment_DepartmentName_Column.Format = ""
        xDepartment_DepartmentName_Column.CellAppearance = xDepartment_DepartmentName_Column_appearance
        '
        'userControlDataGridxDepartment
        '
        xDepartment_DepartmentIsActive_Column_appearance = New Infragistics.Win.Appearance()
        xDepartment_DepartmentIsActive_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        xDepartment_DepartmentIsActive_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        xDepartment_DepartmentIsActive_Column.Header.Caption = StringResources.xDepartmentDepartmentIsActiveDescription
        xDepartment_DepartmentIsActive_Column.Width = 156
        xDepartment_DepartmentIsActive_Column.Format = ""
        xDepartment_DepartmentIsActive_Column.CellAppearance = xDepartment_DepartmentIsActive_Column_appearance

        xDepartment_Band.Columns.Add(xDepartment_DepartmentCode_Column)
        xDepartment_DepartmentCode_Column.Header.VisiblePosition = 0
        xDepartment_Band.Columns.Add(xDepartment_DepartmentName_Column)
        xDepartment_DepartmentName_Column.Header.VisiblePosition = 1
        xDepartment_Band.Columns.Add(xDepartment_DepartmentIsActive_Column)
        xDepartment_DepartmentIsActive_Column.Header.VisiblePosition = 2
        xDepartment_Band.Columns.Add(xDepartment_DepartmentID_Column)
        xDepartment_DepartmentID_Column.Header.VisiblePosition = 3
        '
        'userControlDataGridxDepartment
        '
        Me.userControlDataGridxDepartment.Visible = True
        userControlDataGridxDepartment.Location = New System.Drawing.Point(0, 0)
        userControlDataGridxDepartment.Name = "userControlDataGridxDepartment"
        userControlDataGridxDepartment.Tag = "xDepartment"
        userControlDataGridxDepartment.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridxDepartment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridxDepartment.Dock = System.Windows.Forms.DockStyle.Fill
        userControlDataGridxDepartment.FillAtStartup = False
        Me.userControlDataGridxDepartment.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler userControlDataGridxDepartment.InitializeRow, AddressOf xDepartmentUserDataGrid_InitializeRow
        Me.userControlDataGridxDepartment.DisplayLayout.BandsSerializer.Add(xDepartment_Band)
        '
        'xDepartmentUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxDepartment})
        Me.Name = "xDepartmentUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf xDepartmentUserDataGrid_Load
        CType(Me.userControlDataGridxDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
