Imports    Infragistics.Win.UltraWinGrid
Imports    SteelManufacturingSystemBusinessFramework

Namespace SmartParts
Partial Public Class aOrderJobsUserDataGrid
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If (components IsNot Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Private userControlDataGridaOrderJobs As NetAdvantage.Controls.aOrderJobsDataGrid

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
		Me.userControlDataGridaOrderJobs = New NetAdvantage.Controls.aOrderJobsDataGrid()
		CType(Me.userControlDataGridaOrderJobs, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim aOrderJobsBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrderJobs", -1)
        Dim OrderJobsID_col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim appearance13 As Infragistics.Win.Appearance
        Dim OrderIDOrderID_col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim appearance12 As Infragistics.Win.Appearance
        Dim JobIDJobID_col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim appearance11 As Infragistics.Win.Appearance
        Dim OrderJobsNote_col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        OrderJobsID_col = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderJobsID")
        OrderIDOrderID_col = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        JobIDJobID_col = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim appearance20 As Infragistics.Win.Appearance
        OrderJobsNote_col = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderJobsNote")
        Me.SuspendLayout()
        appearance13 = New Infragistics.Win.Appearance
        OrderJobsID_col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        OrderJobsID_col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        OrderJobsID_col.Header.Caption = StringResources.aOrderJobsOrderJobsIDDescription
        OrderJobsID_col.Width = 105
        appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        OrderJobsID_col.MaskInput = "{LOC}-nnnnnnnnnnnn"
        OrderJobsID_col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        OrderJobsID_col.Format = ""
        OrderJobsID_col.CellAppearance = appearance13
        OrderJobsID_col.Hidden = True
        appearance12 = New Infragistics.Win.Appearance
        OrderIDOrderID_col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        OrderIDOrderID_col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        OrderIDOrderID_col.Header.Caption = StringResources.aOrderJobsOrderIDDescription
        OrderIDOrderID_col.Width = 99
        appearance12.TextHAlign = Infragistics.Win.HAlign.Right
        OrderIDOrderID_col.MaskInput = "{LOC}-nnnnnnnnnnnn"
        OrderIDOrderID_col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        OrderIDOrderID_col.Format = ""
        OrderIDOrderID_col.CellAppearance = appearance12
        appearance11 = New Infragistics.Win.Appearance
        JobIDJobID_col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        JobIDJobID_col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        JobIDJobID_col.Header.Caption = StringResources.aOrderJobsJobIDDescription
        JobIDJobID_col.Width = 99
        appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        JobIDJobID_col.MaskInput = "{LOC}-nnnnnnnnnnnn"
        JobIDJobID_col.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        JobIDJobID_col.Format = ""
        JobIDJobID_col.CellAppearance = appearance11
        appearance20 = New Infragistics.Win.Appearance
        OrderJobsNote_col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        OrderJobsNote_col.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        OrderJobsNote_col.Header.Caption = StringResources.aOrderJobsOrderJobsNoteDescription
        OrderJobsNote_col.Width = 296
        OrderJobsNote_col.Format = ""
        OrderJobsNote_col.CellAppearance = appearance20
        aOrderJobsBand.Columns.Add(OrderIDOrderID_col)
        OrderIDOrderID_col.Header.VisiblePosition = 0
        aOrderJobsBand.Columns.Add(JobIDJobID_col)
        JobIDJobID_col.Header.VisiblePosition = 1
        aOrderJobsBand.Columns.Add(OrderJobsNote_col)
        OrderJobsNote_col.Header.VisiblePosition = 2
        aOrderJobsBand.Columns.Add(OrderJobsID_col)
        OrderJobsID_col.Header.VisiblePosition = 3
        Me.userControlDataGridaOrderJobs.Visible = True
        Me.userControlDataGridaOrderJobs.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaOrderJobs.Name = "userControlDataGridaOrderJobs"
        Me.userControlDataGridaOrderJobs.Tag = "aOrderJobs"
        Me.userControlDataGridaOrderJobs.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaOrderJobs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaOrderJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaOrderJobs.FillAtStartup = False
        Me.userControlDataGridaOrderJobs.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaOrderJobs.InitializeRow, AddressOf aOrderJobsUserDataGrid_InitializeRow
        Me.userControlDataGridaOrderJobs.DisplayLayout.BandsSerializer.Add(aOrderJobsBand)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaOrderJobs})
        Me.Name = "aOrderJobsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf aOrderJobsUserDataGrid_Load
        CType(Me.userControlDataGridaOrderJobs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub

End Class
End Namespace
