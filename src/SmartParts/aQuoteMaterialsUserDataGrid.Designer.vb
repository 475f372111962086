Imports NetAdvantage.Controls

Namespace SmartParts
Partial Class aQuoteMaterialsUserDataGrid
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

    Private userControlDataGridaQuoteMaterials As aQuoteMaterialsDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridaQuoteMaterials = New aQuoteMaterialsDataGrid()
        CType(Me.userControlDataGridaQuoteMaterials, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuoteMaterials", -1)
        Dim QuoteMaterialIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialID")
        Dim PartIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
        Dim QuoteMaterialUnitColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialUnit")
        Dim QuoteMaterialUnitCostColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialUnitCost")
        Dim QuoteMaterialTotalCostColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialTotalCost")
        Dim QuoteMaterialSqmColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialSqm")
        Dim QuoteMaterialTotalSqmColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialTotalSqm")
        Dim QuoteMaterialIsSelectedColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialIsSelected")
        Dim QuoteMaterialNotesColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialNotes")
        Dim QuoteMaterialMarkupColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuoteMaterialMarkup")
        Dim JobSectionIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobSectionID")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SuspendLayout()
        '
        'QuoteMaterialIDColumn
        '
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        QuoteMaterialIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        QuoteMaterialIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        QuoteMaterialIDColumn.Header.Caption = StringResources.aQuoteMaterialsQuoteMaterialIDDescription
        QuoteMaterialIDColumn.Width = 132
        QuoteMaterialIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
        QuoteMaterialIDColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        QuoteMaterialIDColumn.Format = ""
        QuoteMaterialIDColumn.CellAppearance = Appearance1
        QuoteMaterialIDColumn.Hidden = True
        '
        'PartIDColumn
        '
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        PartIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        PartIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        PartIDColumn.Header.Caption = StringResources.aQuoteMaterialsPartIDDescription
        PartIDColumn.Width = 99
        PartIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
        PartIDColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        PartIDColumn.Format = ""
        PartIDColumn.CellAppearance = Appearance2
        '
        'QuoteMaterialUnitColumn
        '
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        QuoteMaterialUnitColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        QuoteMaterialUnitColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        QuoteMaterialUnitColumn.Header.Caption = StringResources.aQuoteMaterialsQuoteMaterialUnitDescription
        QuoteMaterialUnitColumn.Width = 150
        QuoteMaterialUnitColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        QuoteMaterialUnitColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        QuoteMaterialUnitColumn.Format = "F2"
        QuoteMaterialUnitColumn.CellAppearance = Appearance3
        '
        'QuoteMaterialUnitCostColumn
        '
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        QuoteMaterialUnitCostColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        QuoteMaterialUnitCostColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        QuoteMaterialUnitCostColumn.Header.Caption = StringResources.aQuoteMaterialsQuoteMaterialUnitCostDescription
        QuoteMaterialUnitCostColumn.Width = 183
        QuoteMaterialUnitCostColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        QuoteMaterialUnitCostColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        QuoteMaterialUnitCostColumn.Format = "F2"
        QuoteMaterialUnitCostColumn.CellAppearance = Appearance4
        '
        'QuoteMaterialTotalCostColumn
        '
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        QuoteMaterialTotalCostColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        QuoteMaterialTotalCostColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        QuoteMaterialTotalCostColumn.Header.Caption = StringResources.aQuoteMaterialsQuoteMaterialTotalCostDescription
        QuoteMaterialTotalCostColumn.Width = 190
        QuoteMaterialTotalCostColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        QuoteMaterialTotalCostColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        QuoteMaterialTotalCostColumn.Format = "F2"
        QuoteMaterialTotalCostColumn.CellAppearance = Appearance5
        '
        'QuoteMaterialSqmColumn
        '
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        QuoteMaterialSqmColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        QuoteMaterialSqmColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        QuoteMaterialSqmColumn.Header.Caption = StringResources.aQuoteMaterialsQuoteMaterialSqmDescription
        QuoteMaterialSqmColumn.Width = 143
        QuoteMaterialSqmColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        QuoteMaterialSqmColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        QuoteMaterialSqmColumn.Format = "F2"
        QuoteMaterialSqmColumn.CellAppearance = Appearance6
        '
        'QuoteMaterialTotalSqmColumn
        '
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        QuoteMaterialTotalSqmColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        QuoteMaterialTotalSqmColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        QuoteMaterialTotalSqmColumn.Header.Caption = StringResources.aQuoteMaterialsQuoteMaterialTotalSqmDescription
        QuoteMaterialTotalSqmColumn.Width = 183
        QuoteMaterialTotalSqmColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        QuoteMaterialTotalSqmColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        QuoteMaterialTotalSqmColumn.Format = "F2"
        QuoteMaterialTotalSqmColumn.CellAppearance = Appearance7
        '
        'QuoteMaterialIsSelectedColumn
        '
        QuoteMaterialIsSelectedColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        QuoteMaterialIsSelectedColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        QuoteMaterialIsSelectedColumn.Header.Caption = StringResources.aQuoteMaterialsQuoteMaterialIsSelectedDescription
        QuoteMaterialIsSelectedColumn.Width = 198
        QuoteMaterialIsSelectedColumn.Format = ""
        QuoteMaterialIsSelectedColumn.CellAppearance = Appearance8
        '
        'QuoteMaterialNotesColumn
        '
        QuoteMaterialNotesColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        QuoteMaterialNotesColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        QuoteMaterialNotesColumn.Header.Caption = StringResources.aQuoteMaterialsQuoteMaterialNotesDescription
        QuoteMaterialNotesColumn.Width = 296
        QuoteMaterialNotesColumn.Format = ""
        QuoteMaterialNotesColumn.CellAppearance = Appearance9
        '
        'QuoteMaterialMarkupColumn
        '
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        QuoteMaterialMarkupColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        QuoteMaterialMarkupColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        QuoteMaterialMarkupColumn.Header.Caption = StringResources.aQuoteMaterialsQuoteMaterialMarkupDescription
        QuoteMaterialMarkupColumn.Width = 163
        QuoteMaterialMarkupColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        QuoteMaterialMarkupColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        QuoteMaterialMarkupColumn.Format = "F2"
        QuoteMaterialMarkupColumn.CellAppearance = Appearance10
        '
        'JobSectionIDColumn
        '
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        JobSectionIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        JobSectionIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        JobSectionIDColumn.Header.Caption = StringResources.aQuoteMaterialsJobSectionIDDescription
        JobSectionIDColumn.Width = 112
        JobSectionIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
        JobSectionIDColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        JobSectionIDColumn.Format = ""
        JobSectionIDColumn.CellAppearance = Appearance11
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.Add(PartIDColumn)
        PartIDColumn.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(QuoteMaterialUnitColumn)
        QuoteMaterialUnitColumn.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(QuoteMaterialUnitCostColumn)
        QuoteMaterialUnitCostColumn.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(QuoteMaterialTotalCostColumn)
        QuoteMaterialTotalCostColumn.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(QuoteMaterialSqmColumn)
        QuoteMaterialSqmColumn.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(QuoteMaterialTotalSqmColumn)
        QuoteMaterialTotalSqmColumn.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(QuoteMaterialIsSelectedColumn)
        QuoteMaterialIsSelectedColumn.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(QuoteMaterialNotesColumn)
        QuoteMaterialNotesColumn.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(QuoteMaterialMarkupColumn)
        QuoteMaterialMarkupColumn.Header.VisiblePosition = 8
        UltraGridBand1.Columns.Add(JobSectionIDColumn)
        JobSectionIDColumn.Header.VisiblePosition = 9
        UltraGridBand1.Columns.Add(QuoteMaterialIDColumn)
        QuoteMaterialIDColumn.Header.VisiblePosition = 10
        '
        'userControlDataGridaQuoteMaterials
        '
        Me.userControlDataGridaQuoteMaterials.Visible = True
        Me.userControlDataGridaQuoteMaterials.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaQuoteMaterials.Name = "userControlDataGridaQuoteMaterials"
        Me.userControlDataGridaQuoteMaterials.Tag = "aQuoteMaterials"
        Me.userControlDataGridaQuoteMaterials.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaQuoteMaterials.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaQuoteMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaQuoteMaterials.FillAtStartup = False
        Me.userControlDataGridaQuoteMaterials.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'aQuoteMaterialsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaQuoteMaterials})
        Me.Name = "aQuoteMaterialsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.userControlDataGridaQuoteMaterials.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.aQuoteMaterialsUserDataGrid_InitializeRow)
        Me.userControlDataGridaQuoteMaterials.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        AddHandler Load, New System.EventHandler(AddressOf Me.aQuoteMaterialsUserDataGrid_Load)
        CType(Me.userControlDataGridaQuoteMaterials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
