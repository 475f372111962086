Namespace SmartParts
Partial Class aMaterialsUserDataGrid
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private userControlDataGridaMaterials As NetAdvantage.Controls.aMaterialsDataGrid

    Private Sub InitializeComponent()

        Me.userControlDataGridaMaterials = New NetAdvantage.Controls.aMaterialsDataGrid()

        CType(Me.userControlDataGridaMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aMaterials", -1)
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaterialID")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaterialDescription")
        Me.SuspendLayout()

        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
        UltraGridColumn4.Header.Caption = StringResources.aMaterialsMaterialIDDescription
        UltraGridColumn4.Width = 99
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn4.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance5
        UltraGridColumn4.Hidden = True

        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
        UltraGridColumn5.Header.Caption = StringResources.aMaterialsMaterialDescriptionDescription
        UltraGridColumn5.Width = 296
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance6

        UltraGridBand1.Columns.Add(UltraGridColumn5)

        UltraGridColumn5.Header.VisiblePosition = 0

        UltraGridBand1.Columns.Add(UltraGridColumn4)

        UltraGridColumn4.Header.VisiblePosition = 1

        'userControlDataGridaMaterials
        '
        Me.userControlDataGridaMaterials.Visible = True
        Me.userControlDataGridaMaterials.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaMaterials.Name = "userControlDataGridaMaterials"
        Me.userControlDataGridaMaterials.Tag = "aMaterials"
        Me.userControlDataGridaMaterials.Size = New System.Drawing.Size(512, 324)

        Me.userControlDataGridaMaterials.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None


        Me.userControlDataGridaMaterials.Dock = DockStyle.Fill
        Me.userControlDataGridaMaterials.FillAtStartup = False


        Me.userControlDataGridaMaterials.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

        AddHandler Me.userControlDataGridaMaterials.InitializeRow, AddressOf aMaterialsUserDataGrid_InitializeRow

        Me.userControlDataGridaMaterials.DisplayLayout.BandsSerializer.Add(UltraGridBand1)

        '
        'Me
        '

        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaMaterials})
        Me.Name = "aMaterialsUserDataGrid"

        Me.Size = New System.Drawing.Size(512, 324)

        AddHandler Me.Load, AddressOf aMaterialsUserDataGrid_Load

        CType(Me.userControlDataGridaMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
