Imports NetAdvantage.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Resources

Namespace SmartParts

	Partial Public Class avwWeldNumberUserDataGrid
		Inherits System.Windows.Forms.UserControl

		''' <summary> 
		''' Required designer variable.
		''' </summary>
		Private components As System.ComponentModel.IContainer = Nothing

		Private userControlDataGridavwWeldNumber As avwWeldNumberDataGrid

		''' <summary> 
		''' Clean up any resources being used.
		''' </summary>
		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub


		' This is required by the Windows.Forms Form Designer.
		Private Sub InitializeComponent()
			Me.userControlDataGridavwWeldNumber = New avwWeldNumberDataGrid()
			CType(Me.userControlDataGridavwWeldNumber, System.ComponentModel.ISupportInitialize).BeginInit()

			Dim CustomBands_avwWeldNumber As New Infragistics.Win.UltraWinGrid.UltraGridBand("aWelds", -1)
			Dim ColumnWeldID As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldID")
            Dim ColumnSpoolID As New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolID")
            Dim ColumnWeldNumber As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldNumber")
            Dim ColumnWeldOrder As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldOrder")
            Dim ColumnWeldIsActive As New Infragistics.Win.UltraWinGrid.UltraGridColumn("WeldIsActive")

			Me.SuspendLayout()

			Dim CustomDisplayLayout_Nullable_Int64 As New Infragistics.Win.Appearance
			ColumnWeldID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
			ColumnWeldID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			ColumnWeldID.Header.Caption = StringResources.avwWeldNumberWeldIDDescription
			ColumnWeldID.Width = 99
			CustomDisplayLayout_Nullable_Int64.TextHAlign = Infragistics.Win.HAlign.Center

			ColumnWeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
			ColumnWeldID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			ColumnWeldID.Format = ""

			ColumnWeldID.CellAppearance = CustomDisplayLayout_Nullable_Int64

            Dim CustomDisplayLayout_Nullable_Int64_2 As New Infragistics.Win.Appearance
            ColumnSpoolID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            ColumnSpoolID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            ColumnSpoolID.Header.Caption = StringResources.avwWeldNumberSpoolIDDescription
            ColumnSpoolID.Width = 99
            CustomDisplayLayout_Nullable_Int64_2.TextHAlign = Infragistics.Win.HAlign.Center

            ColumnSpoolID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            ColumnSpoolID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            ColumnSpoolID.Format = ""

            ColumnSpoolID.CellAppearance = CustomDisplayLayout_Nullable_Int64_2

            Dim CustomDisplayLayout_Nullable_Varchar As New Infragistics.Win.Appearance
            ColumnWeldNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            ColumnWeldNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            ColumnWeldNumber.Header.Caption = StringResources.avwWeldNumberWeldNumberDescription
            ColumnWeldNumber.Width = 296
            ColumnWeldNumber.Format = ""

            ColumnWeldNumber.CellAppearance = CustomDisplayLayout_Nullable_Varchar

            Dim CustomDisplayLayout_Nullable_Int64_3 As New Infragistics.Win.Appearance
            ColumnWeldOrder.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            ColumnWeldOrder.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            ColumnWeldOrder.Header.Caption = StringResources.avwWeldNumberWeldOrderDescription
            ColumnWeldOrder.Width = 85
            CustomDisplayLayout_Nullable_Int64_3.TextHAlign = Infragistics.Win.HAlign.Center

            ColumnWeldOrder.MaskInput = "{LOC}-nnnnn"
            ColumnWeldOrder.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            ColumnWeldOrder.Format = ""

            ColumnWeldOrder.CellAppearance = CustomDisplayLayout_Nullable_Int64_3

            Dim CustomDisplayLayout_bit As New Infragistics.Win.Appearance
            ColumnWeldIsActive.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            ColumnWeldIsActive.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            ColumnWeldIsActive.Header.Caption = StringResources.avwWeldNumberWeldIsActiveDescription
            ColumnWeldIsActive.Width = 114
            ColumnWeldIsActive.Format = ""

            ColumnWeldIsActive.CellAppearance = CustomDisplayLayout_bit

            CustomBands_avwWeldNumber.Columns.Add(ColumnWeldID)
            ColumnWeldID.Header.VisiblePosition = 0
            CustomBands_avwWeldNumber.Columns.Add(ColumnSpoolID)
            ColumnSpoolID.Header.VisiblePosition = 1
            CustomBands_avwWeldNumber.Columns.Add(ColumnWeldNumber)
            ColumnWeldNumber.Header.VisiblePosition = 2
            CustomBands_avwWeldNumber.Columns.Add(ColumnWeldOrder)
            ColumnWeldOrder.Header.VisiblePosition = 3
            CustomBands_avwWeldNumber.Columns.Add(ColumnWeldIsActive)
            ColumnWeldIsActive.Header.VisiblePosition = 4

			Me.userControlDataGridavwWeldNumber.Visible = True
			Me.userControlDataGridavwWeldNumber.Location = New System.Drawing.Point(0, 0)
			Me.userControlDataGridavwWeldNumber.Name = "userControlDataGridavwWeldNumber"
			Me.userControlDataGridavwWeldNumber.Tag = "aWelds"
			Me.userControlDataGridavwWeldNumber.Size = New System.Drawing.Size(512, 324)
			Me.userControlDataGridavwWeldNumber.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Default
			Me.userControlDataGridavwWeldNumber.Dock = System.Windows.Forms.DockStyle.Fill
			Me.userControlDataGridavwWeldNumber.FillAtStartup = False
			Me.userControlDataGridavwWeldNumber.DisplayLayout.Appearance.TextHAlign = HAlign.Left


			AddHandler Me.userControlDataGridavwWeldNumber.InitializeRow, New InitializeRowEventHandler(AddressOf Me.avwWeldNumberUserDataGrid_InitializeRow)

			Me.userControlDataGridavwWeldNumber.DisplayLayout.BandsSerializer.Add(CustomBands_avwWeldNumber)
			Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwWeldNumber})
			Me.Name = "avwWeldNumberUserDataGrid"
			Me.Size = New System.Drawing.Size(512, 324)
			AddHandler Me.Load, New System.EventHandler(AddressOf Me.avwWeldNumberUserDataGrid_Load)
			CType(Me.userControlDataGridavwWeldNumber, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ResumeLayout(False)

		End Sub

	End Class

End Namespace
