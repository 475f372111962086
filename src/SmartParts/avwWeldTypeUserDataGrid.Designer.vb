Imports DeKlarit.Win.Helper

Namespace SmartParts
    Partial Class avwWeldTypeUserDataGrid

#Region "Components Designer"
        Private components As System.ComponentModel.IContainer = Nothing
#End Region

        Private userControlDataGridavwWeldType As NetAdvantage.Controls.avwWeldTypeDataGrid

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

#Region " Component Designer generated code "
        'Required by the Windows Form Designer
        'Do not modify the following code
        Private Sub InitializeComponent()
            Me.userControlDataGridavwWeldType = New NetAdvantage.Controls.avwWeldTypeDataGrid
            CType(Me.userControlDataGridavwWeldType, ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("aWeldTypes", -1)
            Dim aWeldTypesWeldTypeIDHeader As New Infragistics.win.UltraWinGrid.UltraGridColumn("WeldTypeID")
            Dim aWeldTypesWeldTypeDescriptionHeader As New Infragistics.win.UltraWinGrid.UltraGridColumn("WeldTypeDescription")
            Me.SuspendLayout()
            ' 
            ' userControlDataGridavwWeldType
            ' 
            Dim CellAppearance1 As New Infragistics.win.Appearance
            aWeldTypesWeldTypeIDHeader.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aWeldTypesWeldTypeIDHeader.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aWeldTypesWeldTypeIDHeader.Header.Caption = StringResources.avwWeldTypeWeldTypeIDDescription
            aWeldTypesWeldTypeIDHeader.Width = 99
            CellAppearance1.TextHAlign = Infragistics.Win.HAlign.Right
            aWeldTypesWeldTypeIDHeader.MaskInput = "{LOC}-nnnnnnnnnnnn"
            aWeldTypesWeldTypeIDHeader.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            aWeldTypesWeldTypeIDHeader.Format = ""
            aWeldTypesWeldTypeIDHeader.CellAppearance = CellAppearance1
            Dim CellAppearance2 As New Infragistics.win.Appearance
            aWeldTypesWeldTypeDescriptionHeader.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            aWeldTypesWeldTypeDescriptionHeader.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            aWeldTypesWeldTypeDescriptionHeader.Header.Caption = StringResources.avwWeldTypeWeldTypeDescriptionDescription
            aWeldTypesWeldTypeDescriptionHeader.Width = 296
            aWeldTypesWeldTypeDescriptionHeader.Format = ""
            aWeldTypesWeldTypeDescriptionHeader.CellAppearance = CellAppearance2
            UltraGridBand1.Columns.Add(aWeldTypesWeldTypeIDHeader)
            aWeldTypesWeldTypeIDHeader.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(aWeldTypesWeldTypeDescriptionHeader)
            aWeldTypesWeldTypeDescriptionHeader.Header.VisiblePosition = 1
            Me.userControlDataGridavwWeldType.Visible = True
            Me.userControlDataGridavwWeldType.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwWeldType.Name = "userControlDataGridavwWeldType"
            Me.userControlDataGridavwWeldType.Tag = "aWeldTypes"
            Me.userControlDataGridavwWeldType.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwWeldType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwWeldType.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwWeldType.DataGrid = Nothing
            Me.userControlDataGridavwWeldType.FillAtStartup = False
            Me.userControlDataGridavwWeldType.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwWeldType.InitializeRow, AddressOf avwWeldTypeUserDataGrid_InitializeRow
            Me.userControlDataGridavwWeldType.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            ' 
            ' avwWeldTypeUserDataGrid
            ' 
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwWeldType})
            Me.Name = "avwWeldTypeUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf avwWeldTypeUserDataGrid_Load
            CType(Me.userControlDataGridavwWeldType, ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub 'InitializeComponent
#End Region

    End Class
End Namespace
