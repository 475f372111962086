Imports NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
    Partial Class aChargeTypeUserDataGrid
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

        Private userControlDataGridaChargeType As aChargeTypeDataGrid

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        Private Sub InitializeComponent()
            Me.userControlDataGridaChargeType = New aChargeTypeDataGrid()
            CType(Me.userControlDataGridaChargeType, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aChargeType", -1)
            Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeID")
            Dim Appearance20 As Infragistics.Win.Appearance
            Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeDescription")
            Dim Appearance21 As Infragistics.Win.Appearance
            Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeRate")
            Dim Appearance22 As Infragistics.Win.Appearance
            Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeHyRate")
            Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeGroup")
            Dim Appearance15 As Infragistics.Win.Appearance
            Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeOrder")
            Dim Appearance16 As Infragistics.Win.Appearance
            Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeCategory")
            Dim Appearance17 As Infragistics.Win.Appearance
            Dim Appearance18 As Infragistics.Win.Appearance
            Me.SuspendLayout()
            '
            'userControlDataGridaChargeType
            '
            Appearance20 = New Infragistics.Win.Appearance
            UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn14.Header.Caption = StringResources.aChargeTypeChargeTypeIDDescription
            UltraGridColumn14.Width = 112
            Appearance20.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn14.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn14.Format = ""
            UltraGridColumn14.CellAppearance = Appearance20
            UltraGridColumn14.Hidden = True
            Appearance21 = New Infragistics.Win.Appearance
            UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn15.Header.Caption = StringResources.aChargeTypeChargeTypeDescriptionDescription
            UltraGridColumn15.Width = 296
            UltraGridColumn15.Format = ""
            UltraGridColumn15.CellAppearance = Appearance21
            Appearance22 = New Infragistics.Win.Appearance
            UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn16.Header.Caption = StringResources.aChargeTypeChargeTypeRateDescription
            UltraGridColumn16.Width = 129
            Appearance22.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn16.MaskInput = "{LOC}-nnnnnnnn.nn"
            UltraGridColumn16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn16.Format = "F2"
            UltraGridColumn16.CellAppearance = Appearance22
            Appearance15 = New Infragistics.Win.Appearance
            UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn9.Header.Caption = StringResources.aChargeTypeChargeTypeHyRateDescription
            UltraGridColumn9.Width = 150
            Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnn.nn"
            UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn9.Format = "F2"
            UltraGridColumn9.CellAppearance = Appearance15
            Appearance16 = New Infragistics.Win.Appearance
            UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn10.Header.Caption = StringResources.aChargeTypeChargeTypeGroupDescription
            UltraGridColumn10.Width = 296
            UltraGridColumn10.Format = ""
            UltraGridColumn10.CellAppearance = Appearance16
            Appearance17 = New Infragistics.Win.Appearance
            UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn11.Header.Caption = StringResources.aChargeTypeChargeTypeOrderDescription
            UltraGridColumn11.Width = 132
            Appearance17.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn11.MaskInput = "{LOC}-nnnnn"
            UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn11.Format = ""
            UltraGridColumn11.CellAppearance = Appearance17
            Appearance18 = New Infragistics.Win.Appearance
            UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn12.Header.Caption = StringResources.aChargeTypeChargeTypeCategoryDescription
            UltraGridColumn12.Width = 296
            UltraGridColumn12.Format = ""
            UltraGridColumn12.CellAppearance = Appearance18
            UltraGridBand1.Columns.Add(UltraGridColumn15)
            UltraGridColumn15.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(UltraGridColumn16)
            UltraGridColumn16.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(UltraGridColumn9)
            UltraGridColumn9.Header.VisiblePosition = 2
            UltraGridBand1.Columns.Add(UltraGridColumn10)
            UltraGridColumn10.Header.VisiblePosition = 3
            UltraGridBand1.Columns.Add(UltraGridColumn11)
            UltraGridColumn11.Header.VisiblePosition = 4
            UltraGridBand1.Columns.Add(UltraGridColumn12)
            UltraGridColumn12.Header.VisiblePosition = 5
            UltraGridBand1.Columns.Add(UltraGridColumn14)
            UltraGridColumn14.Header.VisiblePosition = 6
            userControlDataGridaChargeType.Visible = True
            userControlDataGridaChargeType.Location = New System.Drawing.Point(0, 0)
            userControlDataGridaChargeType.Name = "userControlDataGridaChargeType"
            userControlDataGridaChargeType.Tag = "aChargeType"
            userControlDataGridaChargeType.Size = New System.Drawing.Size(512, 324)
            userControlDataGridaChargeType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            userControlDataGridaChargeType.Dock = System.Windows.Forms.DockStyle.Fill
            userControlDataGridaChargeType.FillAtStartup = False
            userControlDataGridaChargeType.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler userControlDataGridaChargeType.InitializeRow, AddressOf Me.aChargeTypeUserDataGrid_InitializeRow
            '
            'aChargeTypeUserDataGrid
            '
            Me.userControlDataGridaChargeType.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaChargeType})
            Me.Name = "aChargeTypeUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.aChargeTypeUserDataGrid_Load
            CType(Me.userControlDataGridaChargeType, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
