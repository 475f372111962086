Namespace SmartParts
Partial Public Class aProceduresUserDataGrid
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    'myDataGrid_InitializeLayout
    Private userControlDataGridaProcedures As NetAdvantage.Controls.aProceduresDataGrid
    'myDataGrid_InitializeLayout

    Private Sub InitializeComponent()
        Me.userControlDataGridaProcedures = New NetAdvantage.Controls.aProceduresDataGrid
        CType(Me.userControlDataGridaProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        'GeneratePropertiesGrid _3_
        Dim UltraWinGrid_aProceduresBand As New Infragistics.Win.UltraWinGrid.UltraGridBand("aProcedures", -1)
        Me.SuspendLayout()
        Dim UltraWinGrid_aProceduresBand_ProcedureID As New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureID")
        Dim UltraWinGrid_aProceduresBand_ProcedureID_cell_appearance As New Infragistics.Win.Appearance
        UltraWinGrid_aProceduresBand_ProcedureID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraWinGrid_aProceduresBand_ProcedureID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraWinGrid_aProceduresBand_ProcedureID.Header.Caption = StringResources.aProceduresProcedureIDDescription
        UltraWinGrid_aProceduresBand_ProcedureID.Width = 99
        UltraWinGrid_aProceduresBand_ProcedureID_cell_appearance.TextHAlign = Infragistics.Win.HAlign.Right
        UltraWinGrid_aProceduresBand_ProcedureID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraWinGrid_aProceduresBand_ProcedureID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraWinGrid_aProceduresBand_ProcedureID.Format = ""
        UltraWinGrid_aProceduresBand_ProcedureID.CellAppearance = UltraWinGrid_aProceduresBand_ProcedureID_cell_appearance
        UltraWinGrid_aProceduresBand_ProcedureID.Hidden = True
        Dim UltraWinGrid_aProceduresBand_ProcedureDescription As New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureDescription")
        Dim UltraWinGrid_aProceduresBand_ProcedureDescription_cell_appearance As New Infragistics.Win.Appearance
        UltraWinGrid_aProceduresBand_ProcedureDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraWinGrid_aProceduresBand_ProcedureDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraWinGrid_aProceduresBand_ProcedureDescription.Header.Caption = StringResources.aProceduresProcedureDescriptionDescription
        UltraWinGrid_aProceduresBand_ProcedureDescription.Width = 296
        UltraWinGrid_aProceduresBand_ProcedureDescription.Format = ""
        UltraWinGrid_aProceduresBand_ProcedureDescription.CellAppearance = UltraWinGrid_aProceduresBand_ProcedureDescription_cell_appearance
        Dim UltraWinGrid_aProceduresBand_ProcedureIsActive As New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureIsActive")
        Dim UltraWinGrid_aProceduresBand_ProcedureIsActive_cell_appearance As New Infragistics.Win.Appearance
        UltraWinGrid_aProceduresBand_ProcedureIsActive.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraWinGrid_aProceduresBand_ProcedureIsActive.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraWinGrid_aProceduresBand_ProcedureIsActive.Header.Caption = StringResources.aProceduresProcedureIsActiveDescription
        UltraWinGrid_aProceduresBand_ProcedureIsActive.Width = 149
        UltraWinGrid_aProceduresBand_ProcedureIsActive.Format = ""
        UltraWinGrid_aProceduresBand_ProcedureIsActive.CellAppearance = UltraWinGrid_aProceduresBand_ProcedureIsActive_cell_appearance
        UltraWinGrid_aProceduresBand.Columns.Add(UltraWinGrid_aProceduresBand_ProcedureDescription)
        UltraWinGrid_aProceduresBand_ProcedureDescription.Header.VisiblePosition = 0
        UltraWinGrid_aProceduresBand.Columns.Add(UltraWinGrid_aProceduresBand_ProcedureIsActive)
        UltraWinGrid_aProceduresBand_ProcedureIsActive.Header.VisiblePosition = 1
        UltraWinGrid_aProceduresBand.Columns.Add(UltraWinGrid_aProceduresBand_ProcedureID)
        UltraWinGrid_aProceduresBand_ProcedureID.Header.VisiblePosition = 2

        'oPropertiesGrid_DeclarationEnd

        'GeneratePropertiesGridEnd

        'GeneratePropertiesControlsUserControlgrid
        userControlDataGridaProcedures.Visible = True
        userControlDataGridaProcedures.Location = New System.Drawing.Point(0, 0)
        userControlDataGridaProcedures.Name = "userControlDataGridaProcedures"
        userControlDataGridaProcedures.Tag = "aProcedures"
        userControlDataGridaProcedures.Size = New System.Drawing.Size(512, 324)
        userControlDataGridaProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        userControlDataGridaProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        userControlDataGridaProcedures.FillAtStartup = False
        userControlDataGridaProcedures.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler userControlDataGridaProcedures.InitializeRow, AddressOf aProceduresUserDataGrid_InitializeRow

        userControlDataGridaProcedures.DisplayLayout.BandsSerializer.Add(UltraWinGrid_aProceduresBand)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {userControlDataGridaProcedures})
        Me.Name = "aProceduresUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf Me.aProceduresUserDataGrid_Load
        CType(Me.userControlDataGridaProcedures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace
