Imports DeKlarit.Win.Helper
Imports SteelManufacturingSystemBusinessFramework.BusinessEntities
Imports SteelManufacturingSystemBusinessFramework.DataProviders
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Class vwPostcodesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'dispose
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not Me.components Is Nothing) Then
            Me.components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.userControlDataGridvwPostcodes = New NetAdvantage.Controls.vwPostcodesDataGrid
        CType(Me.userControlDataGridvwPostcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim ultraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xPostcodes", -1)
        Dim vwPostcodesPostcodeIDColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostcodeID")
        Dim appearance1 As Infragistics.Win.Appearance

        Dim vwPostcodesPostcodeNumberColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostcodeNumber")
        Me.SuspendLayout()
        appearance1 = New Infragistics.Win.Appearance
        vwPostcodesPostcodeIDColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        vwPostcodesPostcodeIDColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        vwPostcodesPostcodeIDColumn.Header.Caption = StringResources.vwPostcodesPostcodeIDDescription
        vwPostcodesPostcodeIDColumn.Width = 99
        appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        vwPostcodesPostcodeIDColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
        vwPostcodesPostcodeIDColumn.PromptChar = " "c
        vwPostcodesPostcodeIDColumn.Format = ""
        vwPostcodesPostcodeIDColumn.CellAppearance = appearance1
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        vwPostcodesPostcodeNumberColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        vwPostcodesPostcodeNumberColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        vwPostcodesPostcodeNumberColumn.Header.Caption = StringResources.vwPostcodesPostcodeNumberDescription
        vwPostcodesPostcodeNumberColumn.Width = 296
        vwPostcodesPostcodeNumberColumn.Format = ""
        vwPostcodesPostcodeNumberColumn.CellAppearance = appearance2
        ultraGridBand1.Columns.Add(vwPostcodesPostcodeIDColumn)
        vwPostcodesPostcodeIDColumn.Header.VisiblePosition = 0
        ultraGridBand1.Columns.Add(vwPostcodesPostcodeNumberColumn)
        vwPostcodesPostcodeNumberColumn.Header.VisiblePosition = 1
        Me.userControlDataGridvwPostcodes.Visible = True
        Me.userControlDataGridvwPostcodes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwPostcodes.Name = "userControlDataGridvwPostcodes"
        Me.userControlDataGridvwPostcodes.Tag = "xPostcodes"
        Me.userControlDataGridvwPostcodes.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwPostcodes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.userControlDataGridvwPostcodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwPostcodes.FillAtStartup = False
        Me.userControlDataGridvwPostcodes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridvwPostcodes.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.vwPostcodesUserDataGrid_InitializeRow)
        Me.userControlDataGridvwPostcodes.DisplayLayout.BandsSerializer.Add(ultraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwPostcodes})
        Me.Name = "vwPostcodesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.vwPostcodesUserDataGrid_Load)
        CType(Me.userControlDataGridvwPostcodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridvwPostcodes As NetAdvantage.Controls.vwPostcodesDataGrid

End Class
End Namespace
