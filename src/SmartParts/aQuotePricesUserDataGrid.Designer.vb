Imports DeKlarit.Data
Imports DeKlarit.Win.Helper
Imports Deklarit.Controls
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controls

Namespace SmartParts
    Partial Public Class aQuotePricesUserDataGrid

#Region " Windows Form Designer generated code "

        'required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        'UserControl overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private userControlDataGridaQuotePrices As NetAdvantage.Controls.aQuotePricesDataGrid

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer. 
        'Do not modify it using the code editor.
        Private Sub InitializeComponent()
            Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aQuotePrices", -1)
            Dim ColumnQuotePriceID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuotePriceID")
            Dim ColumnJobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
            Dim ColumnQuotePriceContingincy As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuotePriceContingincy")
            Dim ColumnQuotePriceInsurance As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("QuotePriceInsurance")
            Me.userControlDataGridaQuotePrices = New NetAdvantage.Controls.aQuotePricesDataGrid
            CType(Me.userControlDataGridaQuotePrices, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'ColumnQuotePriceID
            '
            Dim ColumnQuotePriceIDAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            ColumnQuotePriceID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ColumnQuotePriceID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            ColumnQuotePriceID.Header.Caption = StringResources.aQuotePricesQuotePriceIDDescription
            ColumnQuotePriceID.Width = 112
            ColumnQuotePriceIDAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ColumnQuotePriceID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            ColumnQuotePriceID.PromptChar = " "c
            ColumnQuotePriceID.Format = ""
            ColumnQuotePriceID.CellAppearance = ColumnQuotePriceIDAppearance
            ColumnQuotePriceID.Hidden = True
            '
            'ColumnJobID
            '
            Dim ColumnJobIDAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            ColumnJobID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ColumnJobID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            ColumnJobID.Header.Caption = StringResources.aQuotePricesJobIDDescription
            ColumnJobID.Width = 99
            ColumnJobIDAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ColumnJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            ColumnJobID.PromptChar = " "c
            ColumnJobID.Format = ""
            ColumnJobID.CellAppearance = ColumnJobIDAppearance
            '
            'ColumnQuotePriceContingincy
            '
            Dim ColumnQuotePriceContingincyAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            ColumnQuotePriceContingincy.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ColumnQuotePriceContingincy.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            ColumnQuotePriceContingincy.Header.Caption = StringResources.aQuotePricesQuotePriceContingincyDescription
            ColumnQuotePriceContingincy.Width = 177
            ColumnQuotePriceContingincyAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ColumnQuotePriceContingincy.MaskInput = "{LOC}-nnnnnnnn.nn"
            ColumnQuotePriceContingincy.PromptChar = " "c
            ColumnQuotePriceContingincy.Format = "F2"
            ColumnQuotePriceContingincy.CellAppearance = ColumnQuotePriceContingincyAppearance
            '
            'ColumnQuotePriceInsurance
            '
            Dim ColumnQuotePriceInsuranceAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            ColumnQuotePriceInsurance.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ColumnQuotePriceInsurance.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            ColumnQuotePriceInsurance.Header.Caption = StringResources.aQuotePricesQuotePriceInsuranceDescription
            ColumnQuotePriceInsurance.Width = 163
            ColumnQuotePriceInsuranceAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ColumnQuotePriceInsurance.MaskInput = "{LOC}-nnnnnnnn.nn"
            ColumnQuotePriceInsurance.PromptChar = " "c
            ColumnQuotePriceInsurance.Format = "F2"
            ColumnQuotePriceInsurance.CellAppearance = ColumnQuotePriceInsuranceAppearance
            'Add each column to the Band
            '
            Band0.Columns.Add(ColumnJobID)
            ColumnJobID.Header.VisiblePosition = 0

            Band0.Columns.Add(ColumnQuotePriceContingincy)
            ColumnQuotePriceContingincy.Header.VisiblePosition = 1

            Band0.Columns.Add(ColumnQuotePriceInsurance)
            ColumnQuotePriceInsurance.Header.VisiblePosition = 2

            Band0.Columns.Add(ColumnQuotePriceID)
            ColumnQuotePriceID.Header.VisiblePosition = 3

            '
            'userControlDataGridaQuotePrices
            '
            Me.userControlDataGridaQuotePrices.Visible = True
            Me.userControlDataGridaQuotePrices.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridaQuotePrices.Name = "userControlDataGridaQuotePrices"
            Me.userControlDataGridaQuotePrices.Tag = "aQuotePrices"
            Me.userControlDataGridaQuotePrices.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridaQuotePrices.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridaQuotePrices.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaQuotePrices.FillAtStartup = False
            Me.userControlDataGridaQuotePrices.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridaQuotePrices.InitializeRow, AddressOf Me.aQuotePricesUserDataGrid_InitializeRow
            Me.userControlDataGridaQuotePrices.DisplayLayout.BandsSerializer.Add(Band0)
            '
            'Form
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaQuotePrices})
            Me.Name = "aQuotePricesUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.aQuotePricesUserDataGrid_Load
            CType(Me.userControlDataGridaQuotePrices, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
