Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Public Class avwOrderJobsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    '
    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridavwOrderJobs As NetAdvantage.Controls.avwOrderJobsDataGrid
    '
    'UserControl overrides dispose to clean up the component list.
    '
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            '
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        '
        MyBase.Dispose(disposing)
        '
    End Sub
    '
    'Required by the Windows Form Designer
    '
    Private Sub InitializeComponent()
        Me.userControlDataGridavwOrderJobs = New NetAdvantage.Controls.avwOrderJobsDataGrid
        CType(Me.userControlDataGridavwOrderJobs, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand_aOrderJobs As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrderJobs", -1)
        Dim UltraGridColumnOrderJobsID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderJobsID")
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumnJobNumber As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobNumber")
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim UltraGridColumnJobDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobDescription")
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim UltraGridColumnJobDate As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobDate")
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim UltraGridColumnCompanyName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyName")
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim UltraGridColumnJobID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim UltraGridColumnOrderID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim Appearance7 As Infragistics.Win.Appearance
        Me.SuspendLayout()
        '
        'userControlDataGridavwOrderJobs
        '
        Me.userControlDataGridavwOrderJobs.Visible = True
        Me.userControlDataGridavwOrderJobs.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwOrderJobs.Name = "userControlDataGridavwOrderJobs"
        Me.userControlDataGridavwOrderJobs.Tag = "aOrderJobs"
        Me.userControlDataGridavwOrderJobs.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwOrderJobs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwOrderJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwOrderJobs.FillAtStartup = False
        Me.userControlDataGridavwOrderJobs.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwOrderJobs.InitializeRow, AddressOf Me.avwOrderJobsUserDataGrid_InitializeRow
        '
        'avwOrderJobsUserDataGrid
        '
        '
        'avwOrderJobsUserDataGrid.OrderJobsID
        '
        Appearance1 = New Infragistics.Win.Appearance
        UltraGridColumnOrderJobsID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumnOrderJobsID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumnOrderJobsID.Header.Caption = StringResources.avwOrderJobsOrderJobsIDDescription
        UltraGridColumnOrderJobsID.Width = 105
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumnOrderJobsID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumnOrderJobsID.PromptChar = ChrW(32)
        UltraGridColumnOrderJobsID.Format = ""
        UltraGridColumnOrderJobsID.CellAppearance = Appearance1
        '
        'avwOrderJobsUserDataGrid.JobNumber
        '
        Appearance2 = New Infragistics.Win.Appearance
        UltraGridColumnJobNumber.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumnJobNumber.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumnJobNumber.Header.Caption = StringResources.avwOrderJobsJobNumberDescription
        UltraGridColumnJobNumber.Width = 296
        UltraGridColumnJobNumber.Format = ""
        UltraGridColumnJobNumber.CellAppearance = Appearance2
        '
        'avwOrderJobsUserDataGrid.JobDescription
        '
        Appearance3 = New Infragistics.Win.Appearance
        UltraGridColumnJobDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumnJobDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumnJobDescription.Header.Caption = StringResources.avwOrderJobsJobDescriptionDescription
        UltraGridColumnJobDescription.Width = 296
        UltraGridColumnJobDescription.Format = ""
        UltraGridColumnJobDescription.CellAppearance = Appearance3
        '
        'avwOrderJobsUserDataGrid.JobDate
        '
        Appearance4 = New Infragistics.Win.Appearance
        UltraGridColumnJobDate.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumnJobDate.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumnJobDate.Header.Caption = StringResources.avwOrderJobsJobDateDescription
        UltraGridColumnJobDate.Width = 100
        UltraGridColumnJobDate.MinValue = CType(Date.MinValue, Object)
        UltraGridColumnJobDate.MaxValue = CType(Date.MaxValue, Object)
        UltraGridColumnJobDate.Format = "d"
        UltraGridColumnJobDate.CellAppearance = Appearance4
        '
        'avwOrderJobsUserDataGrid.CompanyName
        '
        Appearance5 = New Infragistics.Win.Appearance
        UltraGridColumnCompanyName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumnCompanyName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumnCompanyName.Header.Caption = StringResources.avwOrderJobsCompanyNameDescription
        UltraGridColumnCompanyName.Width = 296
        UltraGridColumnCompanyName.Format = ""
        UltraGridColumnCompanyName.CellAppearance = Appearance5
        '
        'avwOrderJobsUserDataGrid.JobID
        '
        Appearance6 = New Infragistics.Win.Appearance
        UltraGridColumnJobID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumnJobID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumnJobID.Header.Caption = StringResources.avwOrderJobsJobIDDescription
        UltraGridColumnJobID.Width = 99
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumnJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumnJobID.PromptChar = ChrW(32)
        UltraGridColumnJobID.Format = ""
        UltraGridColumnJobID.CellAppearance = Appearance6
        '
        'avwOrderJobsUserDataGrid.OrderID
        '
        Appearance7 = New Infragistics.Win.Appearance
        UltraGridColumnOrderID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumnOrderID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumnOrderID.Header.Caption = StringResources.avwOrderJobsOrderIDDescription
        UltraGridColumnOrderID.Width = 99
        Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumnOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumnOrderID.PromptChar = ChrW(32)
        UltraGridColumnOrderID.Format = ""
        UltraGridColumnOrderID.CellAppearance = Appearance7
        '
        'avwOrderJobsUserDataGrid.UltraGridBand_aOrderJobs
        '
        UltraGridBand_aOrderJobs.Columns.Add(UltraGridColumnOrderJobsID)
        UltraGridColumnOrderJobsID.Header.VisiblePosition = 0
        UltraGridBand_aOrderJobs.Columns.Add(UltraGridColumnJobNumber)
        UltraGridColumnJobNumber.Header.VisiblePosition = 1
        UltraGridBand_aOrderJobs.Columns.Add(UltraGridColumnJobDescription)
        UltraGridColumnJobDescription.Header.VisiblePosition = 2
        UltraGridBand_aOrderJobs.Columns.Add(UltraGridColumnJobDate)
        UltraGridColumnJobDate.Header.VisiblePosition = 3
        UltraGridBand_aOrderJobs.Columns.Add(UltraGridColumnCompanyName)
        UltraGridColumnCompanyName.Header.VisiblePosition = 4
        UltraGridBand_aOrderJobs.Columns.Add(UltraGridColumnJobID)
        UltraGridColumnJobID.Header.VisiblePosition = 5
        UltraGridBand_aOrderJobs.Columns.Add(UltraGridColumnOrderID)
        UltraGridColumnOrderID.Header.VisiblePosition = 6
        '
        Me.userControlDataGridavwOrderJobs.DisplayLayout.BandsSerializer.Add(UltraGridBand_aOrderJobs)
        '
        'avwOrderJobsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwOrderJobs})
        Me.Name = "avwOrderJobsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwOrderJobsUserDataGrid_Load
        CType(Me.userControlDataGridavwOrderJobs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
