Namespace SmartParts
    Partial Class avwChargeTypeUserDataGrid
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

        'Required by the Windows Form Designer
        'You can modify it using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Private Sub InitializeComponent()
            Me.userControlDataGridavwChargeType = New NetAdvantage.Controls.avwChargeTypeDataGrid
            CType(Me.userControlDataGridavwChargeType, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aChargeType", -1)
            Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeID")
            Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeDescription")
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeRate")
            Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeHyRate")
            Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeCategory")
            Me.SuspendLayout()
            '
            'Appearance11
            '
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
            '
            'UltraGridColumn11
            '
            UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            CType(UltraGridColumn11.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.avwChargeTypeChargeTypeIDDescription
            UltraGridColumn11.Width = 112
            UltraGridColumn11.CellAppearance = Appearance11
            UltraGridColumn11.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn11.Format = ""
            '
            'UltraGridColumn12
            '
            UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            CType(UltraGridColumn12.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.avwChargeTypeChargeTypeDescriptionDescription
            UltraGridColumn12.Width = 296
            UltraGridColumn12.CellAppearance = Appearance1
            UltraGridColumn12.Format = ""
            '
            'Appearance13
            '
            Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
            '
            'UltraGridColumn15
            '
            UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            CType(UltraGridColumn15.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.avwChargeTypeChargeTypeRateDescription
            CType(UltraGridColumn15.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Fixed = False
            UltraGridColumn15.Width = 129
            UltraGridColumn15.CellAppearance = Appearance13
            UltraGridColumn15.MaskInput = "{LOC}-nnnnnnnn.nn"
            UltraGridColumn15.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn15.Format = "F2"
            '
            'Appearance14
            '
            Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
            '
            'UltraGridColumn17
            '
            UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            CType(UltraGridColumn17.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.avwChargeTypeChargeTypeHyRateDescription
            UltraGridColumn17.Width = 150
            UltraGridColumn17.CellAppearance = Appearance14
            UltraGridColumn17.MaskInput = "{LOC}-nnnnnnnn.nn"
            UltraGridColumn17.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn17.Format = "F2"
            '
            'Appearance10
            '
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'UltraGridColumn16
            '
            UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            CType(UltraGridColumn16.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.avwChargeTypeChargeTypeCategoryDescription
            UltraGridColumn16.Width = 296
            UltraGridColumn16.CellAppearance = Appearance10
            UltraGridColumn16.Format = ""
            '
            'UltraGridBand1
            '
            UltraGridBand1.Columns.Add(UltraGridColumn11)
            UltraGridColumn11.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(UltraGridColumn12)
            UltraGridColumn12.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(UltraGridColumn15)
            UltraGridColumn15.Header.VisiblePosition = 2
            UltraGridBand1.Columns.Add(UltraGridColumn17)
            UltraGridColumn17.Header.VisiblePosition = 3
            UltraGridBand1.Columns.Add(UltraGridColumn16)
            UltraGridColumn16.Header.VisiblePosition = 4
            '
            'userControlDataGridavwChargeType
            '
            Me.userControlDataGridavwChargeType.Visible = True
            Me.userControlDataGridavwChargeType.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwChargeType.Name = "userControlDataGridavwChargeType"
            Me.userControlDataGridavwChargeType.Tag = "aChargeType"
            Me.userControlDataGridavwChargeType.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwChargeType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwChargeType.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwChargeType.FillAtStartup = False
            Me.userControlDataGridavwChargeType.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwChargeType.InitializeRow, AddressOf Me.avwChargeTypeUserDataGrid_InitializeRow
            Me.userControlDataGridavwChargeType.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            '
            'avwChargeTypeUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwChargeType})
            Me.Name = "avwChargeTypeUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.avwChargeTypeUserDataGrid_Load
            CType(Me.userControlDataGridavwChargeType, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
        Private userControlDataGridavwChargeType As NetAdvantage.Controls.avwChargeTypeDataGrid

    End Class
End Namespace
