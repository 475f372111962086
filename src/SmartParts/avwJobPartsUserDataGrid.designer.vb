Imports SteelManufacturingSystemBusinessFramework
Imports NetAdvantage.Controls

Namespace SmartParts
Partial Class avwJobPartsUserDataGrid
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

    Private userControlDataGridavwJobParts As NetAdvantage.Controls.avwJobPartsDataGrid

    Private Sub InitializeComponent()
        Me.userControlDataGridavwJobParts = New NetAdvantage.Controls.avwJobPartsDataGrid
        Dim uTab As New Infragistics.Win.UltraWinGrid.UltraGridBand("aJobParts", -1)
        Dim uColJobPartID As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartID")
        Dim uColPartNumber As New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartNumber")
        Dim uColPartName As New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartName")
        Dim uColPartDescription As New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartDescription")
        Dim uColJobPartLength As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartLength")
        Dim uColJobPartWeld1 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld1")
        Dim uColJobPartWeld2 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld2")
        Dim uColJobPartWeld3 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld3")
        Dim uColJobPartWeld4 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld4")
        Dim uColJobPartWeld5 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld5")
        Dim uColJobPartHeatCertificate As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartHeatCertificate")
        Dim uColJobPartBatchNumber As New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartBatchNumber")

        CType(Me.userControlDataGridavwJobParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uColJobPartID
        '
        Dim Appearance80 As New Infragistics.Win.Appearance
        uColJobPartID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColJobPartID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColJobPartID.Header.Caption = StringResources.avwJobPartsJobPartIDDescription
        uColJobPartID.Width = 99
        Appearance80.TextHAlign = Infragistics.Win.HAlign.Right
        uColJobPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        uColJobPartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        uColJobPartID.Format = ""
        uColJobPartID.CellAppearance = Appearance80
        'uColPartNumber
        '
        Dim Appearance2 As New Infragistics.Win.Appearance
        uColPartNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColPartNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColPartNumber.Header.Caption = StringResources.avwJobPartsPartNumberDescription
        uColPartNumber.Width = 296
        uColPartNumber.Format = ""
        uColPartNumber.CellAppearance = Appearance2
        'uColPartName
        '
        Dim Appearance3 As New Infragistics.Win.Appearance
        uColPartName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColPartName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColPartName.Header.Caption = StringResources.avwJobPartsPartNameDescription
        uColPartName.Width = 296
        uColPartName.Format = ""
        uColPartName.CellAppearance = Appearance3
        'uColPartDescription
        '
        Dim Appearance4 As New Infragistics.Win.Appearance
        uColPartDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColPartDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColPartDescription.Header.Caption = StringResources.avwJobPartsPartDescriptionDescription
        uColPartDescription.Width = 296
        uColPartDescription.Format = ""
        uColPartDescription.CellAppearance = Appearance4
        'uColJobPartLength
        '
        Dim Appearance84 As New Infragistics.Win.Appearance
        uColJobPartLength.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColJobPartLength.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColJobPartLength.Header.Caption = StringResources.avwJobPartsJobPartLengthDescription
        uColJobPartLength.Width = 123
        Appearance84.TextHAlign = Infragistics.Win.HAlign.Right
        uColJobPartLength.MaskInput = "{LOC}-nnnnnnnn.nn"
        uColJobPartLength.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        uColJobPartLength.Format = "F2"
        uColJobPartLength.CellAppearance = Appearance84
        'uColJobPartWeld1
        '
        Dim Appearance85 As New Infragistics.Win.Appearance
        uColJobPartWeld1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColJobPartWeld1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColJobPartWeld1.Header.Caption = StringResources.avwJobPartsJobPartWeld1Description
        uColJobPartWeld1.Width = 112
        Appearance85.TextHAlign = Infragistics.Win.HAlign.Right
        uColJobPartWeld1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        uColJobPartWeld1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        uColJobPartWeld1.Format = ""
        uColJobPartWeld1.CellAppearance = Appearance85
        'uColJobPartWeld2
        '
        Dim Appearance86 As New Infragistics.Win.Appearance
        uColJobPartWeld2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColJobPartWeld2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColJobPartWeld2.Header.Caption = StringResources.avwJobPartsJobPartWeld2Description
        uColJobPartWeld2.Width = 112
        Appearance86.TextHAlign = Infragistics.Win.HAlign.Right
        uColJobPartWeld2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        uColJobPartWeld2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        uColJobPartWeld2.Format = ""
        uColJobPartWeld2.CellAppearance = Appearance86
        'uColJobPartWeld3
        '
        Dim Appearance87 As New Infragistics.Win.Appearance
        uColJobPartWeld3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColJobPartWeld3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColJobPartWeld3.Header.Caption = StringResources.avwJobPartsJobPartWeld3Description
        uColJobPartWeld3.Width = 112
        Appearance87.TextHAlign = Infragistics.Win.HAlign.Right
        uColJobPartWeld3.MaskInput = "{LOC}-nnnnnnnnnnnn"
        uColJobPartWeld3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        uColJobPartWeld3.Format = ""
        uColJobPartWeld3.CellAppearance = Appearance87
        'uColJobPartWeld4
        '
        Dim Appearance88 As New Infragistics.Win.Appearance
        uColJobPartWeld4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColJobPartWeld4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColJobPartWeld4.Header.Caption = StringResources.avwJobPartsJobPartWeld4Description
        uColJobPartWeld4.Width = 112
        Appearance88.TextHAlign = Infragistics.Win.HAlign.Right
        uColJobPartWeld4.MaskInput = "{LOC}-nnnnnnnnnnnn"
        uColJobPartWeld4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        uColJobPartWeld4.Format = ""
        uColJobPartWeld4.CellAppearance = Appearance88
        'uColJobPartWeld5
        '
        Dim Appearance89 As New Infragistics.Win.Appearance
        uColJobPartWeld5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColJobPartWeld5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColJobPartWeld5.Header.Caption = StringResources.avwJobPartsJobPartWeld5Description
        uColJobPartWeld5.Width = 112
        Appearance89.TextHAlign = Infragistics.Win.HAlign.Right
        uColJobPartWeld5.MaskInput = "{LOC}-nnnnnnnnnnnn"
        uColJobPartWeld5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        uColJobPartWeld5.Format = ""
        uColJobPartWeld5.CellAppearance = Appearance89
        'uColJobPartHeatCertificate
        '
        Dim Appearance10 As New Infragistics.Win.Appearance
        uColJobPartHeatCertificate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColJobPartHeatCertificate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColJobPartHeatCertificate.Header.Caption = StringResources.avwJobPartsJobPartHeatCertificateDescription
        uColJobPartHeatCertificate.Width = 296
        uColJobPartHeatCertificate.Format = ""
        uColJobPartHeatCertificate.CellAppearance = Appearance10
        'uColJobPartBatchNumber
        '
        Dim Appearance11 As New Infragistics.Win.Appearance
        uColJobPartBatchNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        uColJobPartBatchNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        uColJobPartBatchNumber.Header.Caption = StringResources.avwJobPartsJobPartBatchNumberDescription
        uColJobPartBatchNumber.Width = 296
        uColJobPartBatchNumber.Format = ""
        uColJobPartBatchNumber.CellAppearance = Appearance11
        uTab.Columns.Add(uColJobPartID)
        uColJobPartID.Header.VisiblePosition = 0
        uTab.Columns.Add(uColPartNumber)
        uColPartNumber.Header.VisiblePosition = 1
        uTab.Columns.Add(uColPartName)
        uColPartName.Header.VisiblePosition = 2
        uTab.Columns.Add(uColPartDescription)
        uColPartDescription.Header.VisiblePosition = 3
        uTab.Columns.Add(uColJobPartLength)
        uColJobPartLength.Header.VisiblePosition = 4
        uTab.Columns.Add(uColJobPartWeld1)
        uColJobPartWeld1.Header.VisiblePosition = 5
        uTab.Columns.Add(uColJobPartWeld2)
        uColJobPartWeld2.Header.VisiblePosition = 6
        uTab.Columns.Add(uColJobPartWeld3)
        uColJobPartWeld3.Header.VisiblePosition = 7
        uTab.Columns.Add(uColJobPartWeld4)
        uColJobPartWeld4.Header.VisiblePosition = 8
        uTab.Columns.Add(uColJobPartWeld5)
        uColJobPartWeld5.Header.VisiblePosition = 9
        uTab.Columns.Add(uColJobPartHeatCertificate)
        uColJobPartHeatCertificate.Header.VisiblePosition = 10
        uTab.Columns.Add(uColJobPartBatchNumber)
        uColJobPartBatchNumber.Header.VisiblePosition = 11
        '
        'UserControlDataGrid
        '
        Me.userControlDataGridavwJobParts.Visible = True
        Me.userControlDataGridavwJobParts.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwJobParts.Name = "userControlDataGridavwJobParts"
        Me.userControlDataGridavwJobParts.Tag = "aJobParts"
        Me.userControlDataGridavwJobParts.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwJobParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwJobParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwJobParts.FillAtStartup = False
        Me.userControlDataGridavwJobParts.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwJobParts.InitializeRow, AddressOf avwJobPartsUserDataGrid_InitializeRow
        Me.userControlDataGridavwJobParts.DisplayLayout.BandsSerializer.Add(uTab)
        '
        'avwJobPartsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwJobParts})
        Me.Name = "avwJobPartsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf avwJobPartsUserDataGrid_Load
        CType(Me.userControlDataGridavwJobParts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
