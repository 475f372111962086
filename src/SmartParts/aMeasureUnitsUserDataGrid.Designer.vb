Option Strict On
Option Explicit On 

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Namespace SmartParts
Partial Class aMeasureUnitsUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private userControlDataGridaMeasureUnits As NetAdvantage.Controls.aMeasureUnitsDataGrid

    '
    'userControlDataGridaMeasureUnits
    '
    Private Sub InitializeComponent()

        Me.userControlDataGridaMeasureUnits = New NetAdvantage.Controls.aMeasureUnitsDataGrid
        CType(Me.userControlDataGridaMeasureUnits, System.ComponentModel.ISupportInitialize).BeginInit()

        '
        ' The Band Serializer
        ' 
        Dim Band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aMeasureUnits", -1)

        '
        ' All the Columns
        '
        '
        ' MeasureUnitID
        '
        Dim columnBandMeasureUnitID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MeasureUnitID")
        '
        ' MeasureUnitDescription
        '
        Dim columnBandMeasureUnitDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MeasureUnitDescription")

        Me.SuspendLayout()

        '
        ' All the Columns (Just like a collection)
        '
        '
        ' MeasureUnitID
        '
        Dim cellAppearanceMeasureUnitID As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        columnBandMeasureUnitID.CellActivation = Activation.AllowEdit
        columnBandMeasureUnitID.ButtonDisplayStyle = ButtonDisplayStyle.Always
        columnBandMeasureUnitID.Header.Caption = StringResources.aMeasureUnitsMeasureUnitIDDescription
        columnBandMeasureUnitID.Width = 119

        cellAppearanceMeasureUnitID.TextHAlign = Infragistics.Win.HAlign.Right
        columnBandMeasureUnitID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        columnBandMeasureUnitID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        columnBandMeasureUnitID.Format = ""
        columnBandMeasureUnitID.CellAppearance = cellAppearanceMeasureUnitID

        columnBandMeasureUnitID.Hidden = True

        '
        ' MeasureUnitDescription
        '
        Dim cellAppearanceMeasureUnitDescription As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        columnBandMeasureUnitDescription.CellActivation = Activation.AllowEdit
        columnBandMeasureUnitDescription.ButtonDisplayStyle = ButtonDisplayStyle.Always
        columnBandMeasureUnitDescription.Header.Caption = StringResources.aMeasureUnitsMeasureUnitDescriptionDescription
        columnBandMeasureUnitDescription.Width = 296

        columnBandMeasureUnitDescription.Format = ""
        columnBandMeasureUnitDescription.CellAppearance = cellAppearanceMeasureUnitDescription


        '
        ' All the Columns in the Band Serializer
        '
        Band_0.Columns.Add(columnBandMeasureUnitDescription)

        columnBandMeasureUnitDescription.Header.VisiblePosition = 0

        Band_0.Columns.Add(columnBandMeasureUnitID)

        columnBandMeasureUnitID.Header.VisiblePosition = 1

        '
        'userControlDataGridaMeasureUnits
        '
        Me.userControlDataGridaMeasureUnits.Visible = True
        Me.userControlDataGridaMeasureUnits.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaMeasureUnits.Name = "userControlDataGridaMeasureUnits"
        Me.userControlDataGridaMeasureUnits.Tag = "aMeasureUnits"
        Me.userControlDataGridaMeasureUnits.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaMeasureUnits.DisplayLayout.BorderStyle = UIElementBorderStyle.Solid
        Me.userControlDataGridaMeasureUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaMeasureUnits.FillAtStartup = False
        Me.userControlDataGridaMeasureUnits.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaMeasureUnits.InitializeRow, AddressOf Me.aMeasureUnitsUserDataGrid_InitializeRow

        Me.userControlDataGridaMeasureUnits.DisplayLayout.BandsSerializer.Add(Band_0)

        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaMeasureUnits})
        Me.Name = "aMeasureUnitsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aMeasureUnitsUserDataGrid_Load
        CType(Me.userControlDataGridaMeasureUnits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
