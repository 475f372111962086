Imports DeKlarit.Resources

Namespace SmartParts
Partial Class avwPassesUserDataGrid

#Region " Windows Form Designer generated code "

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
    Private userControlDataGridavwPasses As NetAdvantage.Controls.avwPassesDataGrid

    Private Sub InitializeComponent()
        userControlDataGridavwPasses = New NetAdvantage.Controls.avwPassesDataGrid
        CType(Me.userControlDataGridavwPasses, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aPasses", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PassID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PassDescription")
        Me.SuspendLayout()
        '
        'do not delete comments from Header.Caption to Width
        'it is automatic generated
        'userControlDataGridavwPasses
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn1.Header.Caption = StringResources.avwPassesPassIDDescription
        UltraGridColumn1.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn2.Header.Caption = StringResources.avwPassesPassDescriptionDescription
        UltraGridColumn2.Width = 296
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance2
        Band1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        Band1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 1
        Me.userControlDataGridavwPasses.Visible = True
        Me.userControlDataGridavwPasses.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwPasses.Name = "userControlDataGridavwPasses"
        Me.userControlDataGridavwPasses.Tag = "aPasses"
        Me.userControlDataGridavwPasses.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwPasses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.userControlDataGridavwPasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwPasses.FillAtStartup = False
        Me.userControlDataGridavwPasses.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwPasses.InitializeRow, AddressOf Me.avwPassesUserDataGrid_InitializeRow
        Me.userControlDataGridavwPasses.DisplayLayout.BandsSerializer.Add(Band1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwPasses})
        Me.Name = "avwPassesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwPassesUserDataGrid_Load
        CType(Me.userControlDataGridavwPasses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
