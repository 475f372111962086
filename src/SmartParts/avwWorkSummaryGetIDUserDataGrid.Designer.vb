Imports System.Data.SqlDbType
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports DeKlarit.Win.Helper
Imports NetAdvantage.Controls

Namespace SmartParts
Partial Class avwWorkSummaryGetIDUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridavwWorkSummaryGetID As avwWorkSummaryGetIDDataGrid

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    'Do not modify the following code
    Private Sub InitializeComponent()
        Me.userControlDataGridavwWorkSummaryGetID = New avwWorkSummaryGetIDDataGrid
        CType(Me.userControlDataGridavwWorkSummaryGetID, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim NetAdvantageBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWorkSummary", -1)
        Dim WorkSummaryIDDataGridColumn As UltraGridColumn = New UltraGridColumn("WorkSummaryID")
        Dim WorkSummaryChargeDataGridColumn As UltraGridColumn = New UltraGridColumn("WorkSummaryCharge")
        Me.SuspendLayout()
        ' Add columns
        Dim WorkSummaryIDAppearance As New Infragistics.Win.Appearance
        ' Set tha allowed action for the columns.
        WorkSummaryIDDataGridColumn.CellActivation = Activation.AllowEdit
        WorkSummaryIDDataGridColumn.ButtonDisplayStyle = ButtonDisplayStyle.OnMouseEnter
        WorkSummaryIDDataGridColumn.Header.Caption = StringResources.avwWorkSummaryGetIDWorkSummaryIDDescription

        ' If a fixed width is wanted set it up here.
        WorkSummaryIDDataGridColumn.Width = 119
        WorkSummaryIDAppearance.TextHAlign = HAlign.Center

        WorkSummaryIDDataGridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn" ' Mask de Work Summary ID.
        WorkSummaryIDDataGridColumn.PromptChar = Convert.ToChar(" ")
        WorkSummaryIDDataGridColumn.Format = ""
        WorkSummaryIDDataGridColumn.CellAppearance = WorkSummaryIDAppearance


        Dim WorkSummaryChargeAppearance As New Infragistics.Win.Appearance
        ' Set tha allowed action for the columns.
        WorkSummaryChargeDataGridColumn.CellActivation = Activation.AllowEdit
        WorkSummaryChargeDataGridColumn.ButtonDisplayStyle = ButtonDisplayStyle.OnMouseEnter
        WorkSummaryChargeDataGridColumn.Header.Caption = StringResources.avwWorkSummaryGetIDWorkSummaryChargeDescription

        ' If a fixed width is wanted set it up here.
        WorkSummaryChargeDataGridColumn.Width = 150
        WorkSummaryChargeAppearance.TextHAlign = HAlign.Center

        WorkSummaryChargeDataGridColumn.MaskInput = "{LOC}-nnnnnnnn.nn"
        WorkSummaryChargeDataGridColumn.PromptChar = Convert.ToChar(" ")
        WorkSummaryChargeDataGridColumn.Format = "F2"
        WorkSummaryChargeDataGridColumn.CellAppearance = WorkSummaryChargeAppearance

        NetAdvantageBand.Columns.Add(WorkSummaryIDDataGridColumn)
        WorkSummaryIDDataGridColumn.Header.VisiblePosition = 0

        NetAdvantageBand.Columns.Add(WorkSummaryChargeDataGridColumn)
        WorkSummaryChargeDataGridColumn.Header.VisiblePosition = 1

        Me.userControlDataGridavwWorkSummaryGetID.Visible = True
        Me.userControlDataGridavwWorkSummaryGetID.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWorkSummaryGetID.Name = "userControlDataGridavwWorkSummaryGetID"
        Me.userControlDataGridavwWorkSummaryGetID.Tag = "aWorkSummary"
        Me.userControlDataGridavwWorkSummaryGetID.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwWorkSummaryGetID.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded1
        Me.userControlDataGridavwWorkSummaryGetID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWorkSummaryGetID.FillAtStartup = False
        Me.userControlDataGridavwWorkSummaryGetID.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        ' Add InitializeRow Event
        AddHandler Me.userControlDataGridavwWorkSummaryGetID.InitializeRow, AddressOf avwWorkSummaryGetIDUserDataGrid_InitializeRow
        ' Add Band Serializer
        Me.userControlDataGridavwWorkSummaryGetID.DisplayLayout.BandsSerializer.Add(NetAdvantageBand)
        ' Add Control to Control Collection
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwWorkSummaryGetID})

        Me.Name = "avwWorkSummaryGetIDUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf avwWorkSummaryGetIDUserDataGrid_Load

        CType(Me.userControlDataGridavwWorkSummaryGetID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
