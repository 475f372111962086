Option Explicit On
Option Strict On

Namespace SmartParts
Partial Class xStatesUserDataGrid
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
    Private userControlDataGridxStates As NetAdvantage.Controls.xStatesDataGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridxStates = New NetAdvantage.Controls.xStatesDataGrid
        CType(Me.userControlDataGridxStates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'userControlDataGridxStates
        '
        Dim xStatesCol7 As New Infragistics.Win.UltraWinGrid.UltraGridBand("xStates", -1)
        Dim StateIDCol As New Infragistics.Win.UltraWinGrid.UltraGridColumn("StateID")
        Dim StateNameCol As New Infragistics.Win.UltraWinGrid.UltraGridColumn("StateName")
        Me.userControlDataGridxStates.Visible = True
        Me.userControlDataGridxStates.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridxStates.Name = "userControlDataGridxStates"
        Me.userControlDataGridxStates.Tag = "xStates"
        Me.userControlDataGridxStates.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridxStates.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridxStates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxStates.FillAtStartup = False
        Me.userControlDataGridxStates.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridxStates.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf xStatesUserDataGrid_InitializeRow)
        Dim StateIDColAppearance As New Infragistics.Win.Appearance
        StateIDCol.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        StateIDCol.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        StateIDCol.Header.Caption = StringResources.xStatesStateIDDescription
        StateIDCol.Width = 99
        StateIDColAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        StateIDCol.MaskInput = "{LOC}-nnnnnnnnnnnn"
        StateIDCol.PromptChar = " "c
        StateIDCol.Format = ""
        StateIDCol.CellAppearance = StateIDColAppearance
        StateIDCol.Hidden = True
        Dim StateNameColAppearance As New Infragistics.Win.Appearance
        StateNameCol.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        StateNameCol.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        StateNameCol.Header.Caption = StringResources.xStatesStateNameDescription
        StateNameCol.Width = 296
        StateNameCol.Format = ""
        StateNameCol.CellAppearance = StateNameColAppearance
        xStatesCol7.Columns.Add(StateNameCol)
        Me.userControlDataGridxStates.DisplayLayout.BandsSerializer.Add(xStatesCol7)
        StateNameCol.Header.VisiblePosition = 0
        xStatesCol7.Columns.Add(StateIDCol)
        StateIDCol.Header.VisiblePosition = 1
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxStates})
        Me.Name = "xStatesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New System.EventHandler(AddressOf xStatesUserDataGrid_Load)
        CType(Me.userControlDataGridxStates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
