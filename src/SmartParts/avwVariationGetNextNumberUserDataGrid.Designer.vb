Imports NetAdvantage.Controls

Namespace SmartParts

  Partial Public Class avwVariationGetNextNumberUserDataGrid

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

    Private userControlDataGridavwVariationGetNextNumber As avwVariationGetNextNumberDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
      Me.userControlDataGridavwVariationGetNextNumber = New avwVariationGetNextNumberDataGrid
      CType(Me.userControlDataGridavwVariationGetNextNumber, System.ComponentModel.ISupportInitialize).BeginInit()
      Dim aVariations_band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aVariations", -1)
      Dim VariationNumber_column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VariationNumber")
      Me.SuspendLayout()
      '
      'UserControlDataGridavwVariationGetNextNumber
      '
      Dim infragisticsAppearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      VariationNumber_column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
      VariationNumber_column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
      VariationNumber_column.Header.Caption = StringResources.avwVariationGetNextNumberVariationNumberDescription
      VariationNumber_column.Width = 126
      infragisticsAppearance13.TextHAlign = Infragistics.Win.HAlign.Right
      VariationNumber_column.MaskInput = "{LOC}-nnnnn"
      VariationNumber_column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      VariationNumber_column.Format = ""
      VariationNumber_column.CellAppearance = infragisticsAppearance13
      aVariations_band.Columns.Add(VariationNumber_column)
      VariationNumber_column.Header.VisiblePosition = 0
      Me.userControlDataGridavwVariationGetNextNumber.Visible = True
      Me.userControlDataGridavwVariationGetNextNumber.Location = New System.Drawing.Point(0, 0)
      Me.userControlDataGridavwVariationGetNextNumber.Name = "userControlDataGridavwVariationGetNextNumber"
      Me.userControlDataGridavwVariationGetNextNumber.Tag = "aVariations"
      Me.userControlDataGridavwVariationGetNextNumber.Size = New System.Drawing.Size(512, 324)
      Me.userControlDataGridavwVariationGetNextNumber.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      Me.userControlDataGridavwVariationGetNextNumber.Dock = System.Windows.Forms.DockStyle.Fill
      Me.userControlDataGridavwVariationGetNextNumber.FillAtStartup = False
      Me.userControlDataGridavwVariationGetNextNumber.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
      AddHandler userControlDataGridavwVariationGetNextNumber.InitializeRow, AddressOf avwVariationGetNextNumberUserDataGrid_InitializeRow
      Me.userControlDataGridavwVariationGetNextNumber.DisplayLayout.BandsSerializer.Add(aVariations_band)
      '
      'avwVariationGetNextNumberUserDataGrid
      '
      Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwVariationGetNextNumber})
      Me.Name = "avwVariationGetNextNumberUserDataGrid"
      Me.Size = New System.Drawing.Size(512, 324)
      AddHandler Load, AddressOf avwVariationGetNextNumberUserDataGrid_Load
      CType(Me.userControlDataGridavwVariationGetNextNumber, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub

  End Class

End Namespace
