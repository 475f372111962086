Namespace SmartParts
	Partial Class avwJobDetailsUserDataGrid
		Inherits System.Windows.Forms.UserControl

		#Region " Windows Form Designer generated code "

        ' NOTE: The following procedure is required by the Windows Form Designer
		' It can be modified using the Windows Form Designer.  
		' Do not modify it using the code editor.
        Private components As System.ComponentModel.IContainer = Nothing

		Private userControlDataGridavwJobDetails As Controls.avwJobDetailsDataGrid

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private Sub InitializeComponent()
            Me.userControlDataGridavwJobDetails = New NetAdvantage.Controls.avwJobDetailsDataGrid
            CType(Me.userControlDataGridavwJobDetails, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim aJobs_007_Band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aJobs", -1)
            Dim JobID_007_Column_0 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
            Dim JobNumber_007_Column_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobNumber")
            Dim JobDescription_007_Column_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobDescription")
            Dim CompanyName_007_Column_3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyName")
            Me.SuspendLayout()
            '
            'userControlDataGridavwJobDetails
            '
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            JobID_007_Column_0.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            JobID_007_Column_0.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            JobID_007_Column_0.Header.Caption = StringResources.avwJobDetailsJobIDDescription
            JobID_007_Column_0.Width = 99
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            JobID_007_Column_0.MaskInput = "{LOC}-nnnnnnnnnnnn"
            JobID_007_Column_0.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			JobID_007_Column_0.Format = ""
            JobID_007_Column_0.CellAppearance = Appearance1
            JobID_007_Column_0.Hidden = True
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            JobNumber_007_Column_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            JobNumber_007_Column_1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            JobNumber_007_Column_1.Header.Caption = StringResources.avwJobDetailsJobNumberDescription
            JobNumber_007_Column_1.Width = 296
			JobNumber_007_Column_1.Format = ""
            JobNumber_007_Column_1.CellAppearance = Appearance2
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            JobDescription_007_Column_2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            JobDescription_007_Column_2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            JobDescription_007_Column_2.Header.Caption = StringResources.avwJobDetailsJobDescriptionDescription
            JobDescription_007_Column_2.Width = 296
			JobDescription_007_Column_2.Format = ""
            JobDescription_007_Column_2.CellAppearance = Appearance3
            Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            CompanyName_007_Column_3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            CompanyName_007_Column_3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            CompanyName_007_Column_3.Header.Caption = StringResources.avwJobDetailsCompanyNameDescription
            CompanyName_007_Column_3.Width = 296
			CompanyName_007_Column_3.Format = ""
            CompanyName_007_Column_3.CellAppearance = Appearance4
            aJobs_007_Band_0.Columns.Add(JobNumber_007_Column_1)
            JobNumber_007_Column_1.Header.VisiblePosition = 0
            aJobs_007_Band_0.Columns.Add(JobDescription_007_Column_2)
            JobDescription_007_Column_2.Header.VisiblePosition = 1
            aJobs_007_Band_0.Columns.Add(CompanyName_007_Column_3)
            CompanyName_007_Column_3.Header.VisiblePosition = 2
            aJobs_007_Band_0.Columns.Add(JobID_007_Column_0)
            JobID_007_Column_0.Header.VisiblePosition = 3
            Me.userControlDataGridavwJobDetails.Visible = True
            Me.userControlDataGridavwJobDetails.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwJobDetails.Name = "userControlDataGridavwJobDetails"
            Me.userControlDataGridavwJobDetails.Tag = "aJobs"
            Me.userControlDataGridavwJobDetails.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwJobDetails.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            Me.userControlDataGridavwJobDetails.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwJobDetails.FillAtStartup = False
            Me.userControlDataGridavwJobDetails.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            '
            'avwJobDetailsUserDataGrid
            '
            Me.userControlDataGridavwJobDetails.DisplayLayout.BandsSerializer.Add(aJobs_007_Band_0)
            AddHandler Me.userControlDataGridavwJobDetails.InitializeRow, AddressOf Me.avwJobDetailsUserDataGrid_InitializeRow
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwJobDetails})
            Me.Name = "avwJobDetailsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.avwJobDetailsUserDataGrid_Load
            CType(Me.userControlDataGridavwJobDetails, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region


	End Class
End Namespace
