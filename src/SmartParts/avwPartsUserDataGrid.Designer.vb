Namespace SmartParts
Partial Class avwPartsUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.userControlDataGridavwParts = New NetAdvantage.Controls.avwPartsDataGrid()
    CType(Me.userControlDataGridavwParts, System.ComponentModel.ISupportInitialize).BeginInit()
    Dim avwParts_0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
    Dim avwParts_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartNumber")
    Dim avwParts_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartDescription")
    Dim avwParts_3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartCategoryDescription")
    Dim avwParts_4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartSubCategory1")
    Dim avwParts_5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartSubCategory2")
    Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aParts", -1)
    Me.SuspendLayout()
    '
    'avwParts_0
    '
    Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    avwParts_0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    avwParts_0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    avwParts_0.Header.Caption = StringResources.avwPartsPartIDDescription
    avwParts_0.Width = 99
    appearance1.TextHAlign = Infragistics.Win.HAlign.Right
    avwParts_0.CellAppearance = appearance1
    avwParts_0.MaskInput = "{LOC}-nnnnnnnnnnnn"
    avwParts_0.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    avwParts_0.Format = ""
    '
    'avwParts_1
    '
    Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    avwParts_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    avwParts_1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    avwParts_1.Header.Caption = StringResources.avwPartsPartNumberDescription
    avwParts_1.Width = 296
    avwParts_1.Format = ""
    avwParts_1.CellAppearance = appearance2
    '
    'avwParts_2
    '
    Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    avwParts_2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    avwParts_2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    avwParts_2.Header.Caption = StringResources.avwPartsPartDescriptionDescription
    avwParts_2.Width = 296
    avwParts_2.Format = ""
    avwParts_2.CellAppearance = appearance3
    '
    'avwParts_3
    '
    Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    avwParts_3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    avwParts_3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    avwParts_3.Header.Caption = StringResources.avwPartsPartCategoryDescriptionDescription
    avwParts_3.Width = 296
    avwParts_3.Format = ""
    avwParts_3.CellAppearance = appearance4
    '
    'avwParts_4
    '
    Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    avwParts_4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    avwParts_4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    avwParts_4.Header.Caption = StringResources.avwPartsPartSubCategory1Description
    avwParts_4.Width = 296
    avwParts_4.Format = ""
    avwParts_4.CellAppearance = appearance5
    '
    'avwParts_5
    '
    Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    avwParts_5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    avwParts_5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
    avwParts_5.Header.Caption = StringResources.avwPartsPartSubCategory2Description
    avwParts_5.Width = 296
    avwParts_5.Format = ""
    avwParts_5.CellAppearance = appearance6
    '
    'UltraGridBand1
    '
    UltraGridBand1.Columns.Add(avwParts_0)
    avwParts_0.Header.VisiblePosition = 0
    UltraGridBand1.Columns.Add(avwParts_1)
    avwParts_1.Header.VisiblePosition = 1
    UltraGridBand1.Columns.Add(avwParts_2)
    avwParts_2.Header.VisiblePosition = 2
    UltraGridBand1.Columns.Add(avwParts_3)
    avwParts_3.Header.VisiblePosition = 3
    UltraGridBand1.Columns.Add(avwParts_4)
    avwParts_4.Header.VisiblePosition = 4
    UltraGridBand1.Columns.Add(avwParts_5)
    avwParts_5.Header.VisiblePosition = 5
    '
    'userControlDataGridavwParts
    '
    Me.userControlDataGridavwParts.Visible = True
    Me.userControlDataGridavwParts.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridavwParts.Name = "userControlDataGridavwParts"
    Me.userControlDataGridavwParts.Tag = "aParts"
    Me.userControlDataGridavwParts.Size = New System.Drawing.Size(512, 324)
    Me.userControlDataGridavwParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.userControlDataGridavwParts.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridavwParts.FillAtStartup = False
    Me.userControlDataGridavwParts.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    AddHandler Me.userControlDataGridavwParts.InitializeRow, AddressOf Me.avwPartsUserDataGrid_InitializeRow
    Me.userControlDataGridavwParts.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
    '
    'avwPartsUserDataGrid
    '
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwParts})
    Me.Name = "avwPartsUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler Me.Load, AddressOf Me.avwPartsUserDataGrid_Load
    CType(Me.userControlDataGridavwParts, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

#Region "Declaration"
    Private userControlDataGridavwParts As NetAdvantage.Controls.avwPartsDataGrid
#End Region
End Class
End Namespace
