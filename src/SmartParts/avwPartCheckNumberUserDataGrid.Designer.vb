Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports DeKlarit.Windows.Controls
Imports DeKlarit.Win.Helper

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports NetAdvantage.Controls
Imports SteelManufacturingSystemBusinessFramework

Namespace SmartParts

    Partial Class avwPartCheckNumberUserDataGrid
        Inherits System.Windows.Forms.UserControl

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

#Region "Principal Object Reference"

        Private userControlDataGridavwPartCheckNumber As NetAdvantage.Controls.avwPartCheckNumberDataGrid

#End Region

#Region "Dispose"

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

#End Region

#Region " Component Designer generated code "

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Private Sub InitializeComponent()
            Me.userControlDataGridavwPartCheckNumber = New NetAdvantage.Controls.avwPartCheckNumberDataGrid()
            CType(Me.userControlDataGridavwPartCheckNumber, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim aParts As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aParts", -1)
            Dim PartID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PartID")
            Me.SuspendLayout()
            '
            'userControlDataGridavwPartCheckNumber
            '
            Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            PartID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            PartID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            PartID.Header.Caption = StringResources.avwPartCheckNumberPartIDDescription
            PartID.Width = 99
            Appearance15.TextHAlign = Infragistics.Win.HAlign.Right
            PartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            PartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            PartID.Format = ""
            PartID.CellAppearance = Appearance15
            aParts.Columns.Add(PartID)
            PartID.Header.VisiblePosition = 0
            Me.userControlDataGridavwPartCheckNumber.Visible = True
            Me.userControlDataGridavwPartCheckNumber.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwPartCheckNumber.Name = "userControlDataGridavwPartCheckNumber"
            Me.userControlDataGridavwPartCheckNumber.Tag = "aParts"
            Me.userControlDataGridavwPartCheckNumber.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwPartCheckNumber.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwPartCheckNumber.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwPartCheckNumber.FillAtStartup = False
            Me.userControlDataGridavwPartCheckNumber.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwPartCheckNumber.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.avwPartCheckNumberUserDataGrid_InitializeRow)
            Me.userControlDataGridavwPartCheckNumber.DisplayLayout.BandsSerializer.Add(aParts)
            '
            'avwPartCheckNumberUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwPartCheckNumber})
            Me.Name = "avwPartCheckNumberUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwPartCheckNumberUserDataGrid_Load)
            CType(Me.userControlDataGridavwPartCheckNumber, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
#End Region

    End Class

End Namespace
