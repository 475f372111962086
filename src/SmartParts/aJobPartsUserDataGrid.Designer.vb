Imports Deklarit.Resources

Namespace SmartParts
Partial Class aJobPartsUserDataGrid
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridaJobParts As NetAdvantage.Controls.aJobPartsDataGrid

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.userControlDataGridaJobParts = New NetAdvantage.Controls.aJobPartsDataGrid
        CType(Me.userControlDataGridaJobParts, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim ultraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aJobParts", -1)
        Dim ultraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartID")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
        Dim ultraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartHeatNumber")
        Dim ultraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartHeatCertificate")
        Dim ultraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartCertificateIndex")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartBatchNumber")
        Dim ultraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartIsReceived")
        Dim ultraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartIsCancelled")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartDispatchNumber")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartIsStore")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld1")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld2")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld3")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld4")
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartWeld5")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartIsOrdered")
        Dim ultraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartIsInvoiced")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartLength")
        Dim ultraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartIsClientSupplied")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartSpoolID")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartOrderID")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPartInvoiceID")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'userControlDataGridaJobParts
        '
        ultraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ultraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn1.Header.Caption = StringResources.aJobPartsJobPartIDDescription
        ultraGridColumn1.Width = 99
        Appearance26.TextHAlign = Infragistics.Win.HAlign.Right
        ultraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ultraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ultraGridColumn1.Format = ""
        ultraGridColumn1.CellAppearance = Appearance26
        ultraGridColumn1.Hidden = True
        UltraGridColumn52.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn52.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn52.Header.Caption = StringResources.aJobPartsPartIDDescription
        UltraGridColumn52.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn52.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn52.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn52.Format = ""
        UltraGridColumn52.CellAppearance = Appearance1
        ultraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ultraGridColumn21.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn21.Header.Caption = StringResources.aJobPartsJobIDDescription
        ultraGridColumn21.Width = 99
        Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        ultraGridColumn21.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ultraGridColumn21.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ultraGridColumn21.Format = ""
        ultraGridColumn21.CellAppearance = Appearance2
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn31.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn31.Header.Caption = StringResources.aJobPartsJobPartHeatNumberDescription
        UltraGridColumn31.Width = 296
        UltraGridColumn31.Format = ""
        UltraGridColumn31.CellAppearance = Appearance11
        ultraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ultraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn19.Header.Caption = StringResources.aJobPartsJobPartHeatCertificateDescription
        ultraGridColumn19.Width = 296
        ultraGridColumn19.Format = ""
        ultraGridColumn19.CellAppearance = Appearance12
        ultraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ultraGridColumn22.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn22.Header.Caption = StringResources.aJobPartsJobPartCertificateIndexDescription
        ultraGridColumn22.Width = 296
        ultraGridColumn22.Format = ""
        ultraGridColumn22.CellAppearance = Appearance13
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.aJobPartsJobPartBatchNumberDescription
        UltraGridColumn4.Width = 296
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance8
        ultraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ultraGridColumn25.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn25.Header.Caption = StringResources.aJobPartsJobPartIsReceivedDescription
        ultraGridColumn25.Width = 156
        ultraGridColumn25.Format = ""
        ultraGridColumn25.CellAppearance = Appearance3
        ultraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ultraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn9.Header.Caption = StringResources.aJobPartsJobPartIsCancelledDescription
        ultraGridColumn9.Width = 163
        ultraGridColumn9.Format = ""
        ultraGridColumn9.CellAppearance = Appearance4
        UltraGridColumn43.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn43.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn43.Header.Caption = StringResources.aJobPartsJobPartDispatchNumberDescription
        UltraGridColumn43.Width = 296
        UltraGridColumn43.Format = ""
        UltraGridColumn43.CellAppearance = Appearance41
        UltraGridColumn45.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn45.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn45.Header.Caption = StringResources.aJobPartsJobPartIsStoreDescription
        UltraGridColumn45.Width = 135
        UltraGridColumn45.Format = ""
        UltraGridColumn45.CellAppearance = Appearance30
        UltraGridColumn49.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn49.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn49.Header.Caption = StringResources.aJobPartsJobPartWeld1Description
        UltraGridColumn49.Width = 112
        Appearance33.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn49.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn49.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn49.Format = ""
        UltraGridColumn49.CellAppearance = Appearance33
        UltraGridColumn53.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn53.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn53.Header.Caption = StringResources.aJobPartsJobPartWeld2Description
        UltraGridColumn53.Width = 112
        Appearance36.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn53.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn53.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn53.Format = ""
        UltraGridColumn53.CellAppearance = Appearance36
        UltraGridColumn55.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn55.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn55.Header.Caption = StringResources.aJobPartsJobPartWeld3Description
        UltraGridColumn55.Width = 112
        Appearance38.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn55.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn55.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn55.Format = ""
        UltraGridColumn55.CellAppearance = Appearance38
        UltraGridColumn56.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn56.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn56.Header.Caption = StringResources.aJobPartsJobPartWeld4Description
        UltraGridColumn56.Width = 112
        Appearance40.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn56.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn56.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn56.Format = ""
        UltraGridColumn56.CellAppearance = Appearance40
        UltraGridColumn51.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn51.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn51.Header.Caption = StringResources.aJobPartsJobPartWeld5Description
        UltraGridColumn51.Width = 112
        Appearance42.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn51.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn51.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn51.Format = ""
        UltraGridColumn51.CellAppearance = Appearance42
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = StringResources.aJobPartsJobPartIsOrderedDescription
        UltraGridColumn13.Width = 149
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance5
        ultraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ultraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn11.Header.Caption = StringResources.aJobPartsJobPartIsInvoicedDescription
        ultraGridColumn11.Width = 156
        ultraGridColumn11.Format = ""
        ultraGridColumn11.CellAppearance = Appearance6
        UltraGridColumn50.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn50.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn50.Header.Caption = StringResources.aJobPartsJobPartLengthDescription
        UltraGridColumn50.Width = 123
        Appearance37.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn50.MaskInput = "{LOC}-nnnnnnnn.nn"
        UltraGridColumn50.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn50.Format = "F2"
        UltraGridColumn50.CellAppearance = Appearance37
        ultraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ultraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ultraGridColumn7.Header.Caption = StringResources.aJobPartsJobPartIsClientSuppliedDescription
        ultraGridColumn7.Width = 205
        ultraGridColumn7.Format = ""
        ultraGridColumn7.CellAppearance = Appearance7
        UltraGridColumn48.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn48.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn48.Header.Caption = StringResources.aJobPartsJobPartSpoolIDDescription
        UltraGridColumn48.Width = 132
        Appearance35.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn48.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn48.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn48.Format = ""
        UltraGridColumn48.CellAppearance = Appearance35
        UltraGridColumn47.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn47.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn47.Header.Caption = StringResources.aJobPartsJobPartOrderIDDescription
        UltraGridColumn47.Width = 132
        Appearance34.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn47.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn47.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn47.Format = ""
        UltraGridColumn47.CellAppearance = Appearance34
        UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn29.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn29.Header.Caption = StringResources.aJobPartsJobPartInvoiceIDDescription
        UltraGridColumn29.Width = 146
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn29.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn29.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn29.Format = ""
        UltraGridColumn29.CellAppearance = Appearance14
        ultraGridBand1.Columns.Add(UltraGridColumn52)
        UltraGridColumn52.Header.VisiblePosition = 0
        ultraGridBand1.Columns.Add(ultraGridColumn21)
        ultraGridColumn21.Header.VisiblePosition = 1
        ultraGridBand1.Columns.Add(UltraGridColumn31)
        UltraGridColumn31.Header.VisiblePosition = 2
        ultraGridBand1.Columns.Add(ultraGridColumn19)
        ultraGridColumn19.Header.VisiblePosition = 3
        ultraGridBand1.Columns.Add(ultraGridColumn22)
        ultraGridColumn22.Header.VisiblePosition = 4
        ultraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 5
        ultraGridBand1.Columns.Add(ultraGridColumn25)
        ultraGridColumn25.Header.VisiblePosition = 6
        ultraGridBand1.Columns.Add(ultraGridColumn9)
        ultraGridColumn9.Header.VisiblePosition = 7
        ultraGridBand1.Columns.Add(UltraGridColumn43)
        UltraGridColumn43.Header.VisiblePosition = 8
        ultraGridBand1.Columns.Add(UltraGridColumn45)
        UltraGridColumn45.Header.VisiblePosition = 9
        ultraGridBand1.Columns.Add(UltraGridColumn49)
        UltraGridColumn49.Header.VisiblePosition = 10
        ultraGridBand1.Columns.Add(UltraGridColumn53)
        UltraGridColumn53.Header.VisiblePosition = 11
        ultraGridBand1.Columns.Add(UltraGridColumn55)
        UltraGridColumn55.Header.VisiblePosition = 12
        ultraGridBand1.Columns.Add(UltraGridColumn56)
        UltraGridColumn56.Header.VisiblePosition = 13
        ultraGridBand1.Columns.Add(UltraGridColumn51)
        UltraGridColumn51.Header.VisiblePosition = 14
        ultraGridBand1.Columns.Add(UltraGridColumn13)
        UltraGridColumn13.Header.VisiblePosition = 15
        ultraGridBand1.Columns.Add(ultraGridColumn11)
        ultraGridColumn11.Header.VisiblePosition = 16
        ultraGridBand1.Columns.Add(UltraGridColumn50)
        UltraGridColumn50.Header.VisiblePosition = 17
        ultraGridBand1.Columns.Add(ultraGridColumn7)
        ultraGridColumn7.Header.VisiblePosition = 18
        ultraGridBand1.Columns.Add(UltraGridColumn48)
        UltraGridColumn48.Header.VisiblePosition = 19
        ultraGridBand1.Columns.Add(UltraGridColumn47)
        UltraGridColumn47.Header.VisiblePosition = 20
        ultraGridBand1.Columns.Add(UltraGridColumn29)
        UltraGridColumn29.Header.VisiblePosition = 21
        ultraGridBand1.Columns.Add(ultraGridColumn1)
        ultraGridColumn1.Header.VisiblePosition = 22
        Me.userControlDataGridaJobParts.Visible = True
        Me.userControlDataGridaJobParts.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaJobParts.Name = "userControlDataGridaJobParts"
        Me.userControlDataGridaJobParts.Tag = "aJobParts"
        Me.userControlDataGridaJobParts.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaJobParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaJobParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaJobParts.FillAtStartup = False
        Me.userControlDataGridaJobParts.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaJobParts.InitializeRow, AddressOf Me.aJobPartsUserDataGrid_InitializeRow
        Me.userControlDataGridaJobParts.DisplayLayout.BandsSerializer.Add(ultraGridBand1)
        '
        'aJobPartsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaJobParts})
        Me.Name = "aJobPartsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aJobPartsUserDataGrid_Load
        CType(Me.userControlDataGridaJobParts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
