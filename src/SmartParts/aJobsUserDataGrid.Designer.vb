Namespace SmartParts
Partial Class aJobsUserDataGrid
    Inherits System.Windows.Forms.UserControl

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
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private userControlDataGridaJobs As NetAdvantage.Controls.aJobsDataGrid
    Private Sub InitializeComponent()
        Me.userControlDataGridaJobs = New NetAdvantage.Controls.aJobsDataGrid()
        CType(Me.userControlDataGridaJobs, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aJobs", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobNumber")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobRevision")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobDescription")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobDate")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyID")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobContactID")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobOrderNumber")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobPhone")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobEmail")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StatusID")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SupervisorID")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaterialID")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ConstructionCodeID")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobRequestHydroTest")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobHydroTestType")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobRequestSurfaceTest")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobSurfaceTestType")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobNote")
        Me.SuspendLayout()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn1
        '
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aJobsJobIDDescription
        UltraGridColumn1.Width = 99
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridColumn1.Hidden = True
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn2
        '
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.aJobsJobNumberDescription
        UltraGridColumn2.Width = 296
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance2
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn3
        '
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.aJobsJobRevisionDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance3
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn4
        '
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.aJobsJobDescriptionDescription
        UltraGridColumn4.Width = 296
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance4
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn5
        '
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.aJobsJobDateDescription
        UltraGridColumn5.Width = 100
        UltraGridColumn5.Format = "d"
        UltraGridColumn5.CellAppearance = Appearance5
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn6
        '
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.aJobsCompanyIDDescription
        UltraGridColumn6.Width = 99
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance6
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn7
        '
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.aJobsJobContactIDDescription
        UltraGridColumn7.Width = 112
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = Appearance7
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn8
        '
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn8.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn8.Header.Caption = StringResources.aJobsJobOrderNumberDescription
        UltraGridColumn8.Width = 296
        UltraGridColumn8.Format = ""
        UltraGridColumn8.CellAppearance = Appearance8
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn9
        '
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = StringResources.aJobsJobPhoneDescription
        UltraGridColumn9.Width = 296
        UltraGridColumn9.Format = ""
        UltraGridColumn9.CellAppearance = Appearance9
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn10
        '
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn10.Header.Caption = StringResources.aJobsJobEmailDescription
        UltraGridColumn10.Width = 296
        UltraGridColumn10.Format = ""
        UltraGridColumn10.CellAppearance = Appearance10
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn11
        '
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn11.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn11.Header.Caption = StringResources.aJobsStatusIDDescription
        UltraGridColumn11.Width = 99
        Appearance11.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn11.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn11.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn11.Format = ""
        UltraGridColumn11.CellAppearance = Appearance11
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn12
        '
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = StringResources.aJobsSupervisorIDDescription
        UltraGridColumn12.Width = 105
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = Appearance12
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn13
        '
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn13.Header.Caption = StringResources.aJobsMaterialIDDescription
        UltraGridColumn13.Width = 99
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance13
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn14
        '
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn14.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn14.Header.Caption = StringResources.aJobsConstructionCodeIDDescription
        UltraGridColumn14.Width = 154
        Appearance14.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn14.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn14.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn14.Format = ""
        UltraGridColumn14.CellAppearance = Appearance14
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn15
        '
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn15.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn15.Header.Caption = StringResources.aJobsJobRequestHydroTestDescription
        UltraGridColumn15.Width = 170
        UltraGridColumn15.Format = ""
        UltraGridColumn15.CellAppearance = Appearance15
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn16
        '
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn16.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn16.Header.Caption = StringResources.aJobsJobHydroTestTypeDescription
        UltraGridColumn16.Width = 296
        UltraGridColumn16.Format = ""
        UltraGridColumn16.CellAppearance = Appearance16
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn17
        '
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn17.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn17.Header.Caption = StringResources.aJobsJobRequestSurfaceTestDescription
        UltraGridColumn17.Width = 184
        UltraGridColumn17.Format = ""
        UltraGridColumn17.CellAppearance = Appearance17
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn18
        '
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn18.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn18.Header.Caption = StringResources.aJobsJobSurfaceTestTypeDescription
        UltraGridColumn18.Width = 296
        UltraGridColumn18.Format = ""
        UltraGridColumn18.CellAppearance = Appearance18
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraGridColumn19
        '
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn19.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn19.Header.Caption = StringResources.aJobsJobNoteDescription
        UltraGridColumn19.Width = 296
        UltraGridColumn19.Format = ""
        UltraGridColumn19.CellAppearance = Appearance19
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn8)
        UltraGridColumn8.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridColumn9.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn10)
        UltraGridColumn10.Header.VisiblePosition = 8
        UltraGridBand1.Columns.Add(UltraGridColumn11)
        UltraGridColumn11.Header.VisiblePosition = 9
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridColumn12.Header.VisiblePosition = 10
        UltraGridBand1.Columns.Add(UltraGridColumn13)
        UltraGridColumn13.Header.VisiblePosition = 11
        UltraGridBand1.Columns.Add(UltraGridColumn14)
        UltraGridColumn14.Header.VisiblePosition = 12
        UltraGridBand1.Columns.Add(UltraGridColumn15)
        UltraGridColumn15.Header.VisiblePosition = 13
        UltraGridBand1.Columns.Add(UltraGridColumn16)
        UltraGridColumn16.Header.VisiblePosition = 14
        UltraGridBand1.Columns.Add(UltraGridColumn17)
        UltraGridColumn17.Header.VisiblePosition = 15
        UltraGridBand1.Columns.Add(UltraGridColumn18)
        UltraGridColumn18.Header.VisiblePosition = 16
        UltraGridBand1.Columns.Add(UltraGridColumn19)
        UltraGridColumn19.Header.VisiblePosition = 17
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 18
        '
        'userControlDataGridaJobs
        '
        Me.userControlDataGridaJobs.Visible = True
        Me.userControlDataGridaJobs.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaJobs.Name = "userControlDataGridaJobs"
        Me.userControlDataGridaJobs.Tag = "aJobs"
        Me.userControlDataGridaJobs.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaJobs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaJobs.FillAtStartup = False
        Me.userControlDataGridaJobs.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaJobs.InitializeRow, AddressOf Me.aJobsUserDataGrid_InitializeRow
        Me.userControlDataGridaJobs.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'aJobsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaJobs})
        Me.Name = "aJobsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aJobsUserDataGrid_Load
        CType(Me.userControlDataGridaJobs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
