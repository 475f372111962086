Namespace SmartParts
Partial Class aSpoolsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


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

    Private userControlDataGridaSpools As NetAdvantage.Controls.aSpoolsDataGrid

#Region " Windows Form Designer generated code "

    'Required method for Designer support - do not modify
    'the contents of this method with the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridaSpools = New NetAdvantage.Controls.aSpoolsDataGrid()
        CType(Me.userControlDataGridaSpools, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aSpools", -1)
        Dim JobID_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolCompletedDate_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolDate_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolDrawing_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolHasHistory_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolHydroType_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolID_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolIsHydroRequired_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolIsPWHTRequired_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolIsSurfaceRequired_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolIsVisualCheck_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolNumber_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolNote_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolPWHTType_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolRevision_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolStatusID_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolSurfaceType_ColumnAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SpoolID_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolID")
        Dim SpoolNumber_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolNumber")
        Dim SpoolDate_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolDate")
        Dim SpoolNote_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolNote")
        Dim SpoolStatusID_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolStatusID")
        Dim SpoolRevision_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolRevision")
        Dim SpoolDrawing_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolDrawing")
        Dim SpoolIsHydroRequired_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolIsHydroRequired")
        Dim SpoolHydroType_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolHydroType")
        Dim SpoolIsSurfaceRequired_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolIsSurfaceRequired")
        Dim SpoolSurfaceType_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolSurfaceType")
        Dim SpoolIsPWHTRequired_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolIsPWHTRequired")
        Dim SpoolPWHTType_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolPWHTType")
        Dim SpoolCompletedDate_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolCompletedDate")
        Dim SpoolHasHistory_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolHasHistory")
        Dim SpoolIsVisualCheck_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolIsVisualCheck")
        Dim JobID_ColumnBase As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Me.SuspendLayout()
        '
        'SpoolID_ColumnBase
        '
        SpoolID_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolID_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolID_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolIDDescription
        SpoolID_ColumnBase.Width = 99
        SpoolID_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        SpoolID_ColumnBase.MaskInput = "{LOC}-nnnnnnnnnnnn"
        SpoolID_ColumnBase.PromptChar = " "c
        SpoolID_ColumnBase.Format = ""
        SpoolID_ColumnBase.CellAppearance = SpoolID_ColumnAppearance
        SpoolID_ColumnBase.Hidden = True
        '
        'SpoolNumber_ColumnBase
        '
        SpoolNumber_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolNumber_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolNumber_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolNumberDescription
        SpoolNumber_ColumnBase.Width = 296
        SpoolNumber_ColumnBase.Format = ""
        SpoolNumber_ColumnBase.CellAppearance = SpoolNumber_ColumnAppearance
        '
        'SpoolDate_ColumnBase
        '
        SpoolDate_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolDate_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolDate_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolDateDescription
        SpoolDate_ColumnBase.Width = 100
        SpoolDate_ColumnBase.MinValue = System.DateTime.MinValue
        SpoolDate_ColumnBase.MaxValue = System.DateTime.MaxValue
        SpoolDate_ColumnBase.Format = "d"
        SpoolDate_ColumnBase.CellAppearance = SpoolDate_ColumnAppearance
        '
        'SpoolNote_ColumnBase
        '
        SpoolNote_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolNote_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolNote_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolNoteDescription
        SpoolNote_ColumnBase.Width = 296
        SpoolNote_ColumnBase.Format = ""
        SpoolNote_ColumnBase.CellAppearance = SpoolNote_ColumnAppearance
        '
        'SpoolStatusID_ColumnBase
        '
        SpoolStatusID_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolStatusID_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolStatusID_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolStatusIDDescription
        SpoolStatusID_ColumnBase.Width = 119
        SpoolStatusID_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        SpoolStatusID_ColumnBase.MaskInput = "{LOC}-nnnnnnnnnnnn"
        SpoolStatusID_ColumnBase.PromptChar = " "c
        SpoolStatusID_ColumnBase.Format = ""
        SpoolStatusID_ColumnBase.CellAppearance = SpoolStatusID_ColumnAppearance
        '
        'SpoolRevision_ColumnBase
        '
        SpoolRevision_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolRevision_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolRevision_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolRevisionDescription
        SpoolRevision_ColumnBase.Width = 296
        SpoolRevision_ColumnBase.Format = ""
        SpoolRevision_ColumnBase.CellAppearance = SpoolRevision_ColumnAppearance
        '
        'SpoolDrawing_ColumnBase
        '
        SpoolDrawing_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolDrawing_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolDrawing_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolDrawingDescription
        SpoolDrawing_ColumnBase.Width = 296
        SpoolDrawing_ColumnBase.Format = ""
        SpoolDrawing_ColumnBase.CellAppearance = SpoolDrawing_ColumnAppearance
        '
        'SpoolIsHydroRequired_ColumnBase
        '
        SpoolIsHydroRequired_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolIsHydroRequired_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolIsHydroRequired_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolIsHydroRequiredDescription
        SpoolIsHydroRequired_ColumnBase.Width = 177
        SpoolIsHydroRequired_ColumnBase.Format = ""
        SpoolIsHydroRequired_ColumnBase.CellAppearance = SpoolIsHydroRequired_ColumnAppearance
        '
        'SpoolHydroType_ColumnBase
        '
        SpoolHydroType_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolHydroType_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolHydroType_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolHydroTypeDescription
        SpoolHydroType_ColumnBase.Width = 296
        SpoolHydroType_ColumnBase.Format = ""
        SpoolHydroType_ColumnBase.CellAppearance = SpoolHydroType_ColumnAppearance
        '
        'SpoolIsSurfaceRequired_ColumnBase
        '
        SpoolIsSurfaceRequired_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolIsSurfaceRequired_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolIsSurfaceRequired_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolIsSurfaceRequiredDescription
        SpoolIsSurfaceRequired_ColumnBase.Width = 191
        SpoolIsSurfaceRequired_ColumnBase.Format = ""
        SpoolIsSurfaceRequired_ColumnBase.CellAppearance = SpoolIsSurfaceRequired_ColumnAppearance
        '
        'SpoolSurfaceType_ColumnBase
        '
        SpoolSurfaceType_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolSurfaceType_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolSurfaceType_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolSurfaceTypeDescription
        SpoolSurfaceType_ColumnBase.Width = 296
        SpoolSurfaceType_ColumnBase.Format = ""
        SpoolSurfaceType_ColumnBase.CellAppearance = SpoolSurfaceType_ColumnAppearance
        '
        'SpoolIsPWHTRequired_ColumnBase
        '
        SpoolIsPWHTRequired_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolIsPWHTRequired_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolIsPWHTRequired_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolIsPWHTRequiredDescription
        SpoolIsPWHTRequired_ColumnBase.Width = 170
        SpoolIsPWHTRequired_ColumnBase.Format = ""
        SpoolIsPWHTRequired_ColumnBase.CellAppearance = SpoolIsPWHTRequired_ColumnAppearance
        '
        'SpoolPWHTType_ColumnBase
        '
        SpoolPWHTType_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolPWHTType_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolPWHTType_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolPWHTTypeDescription
        SpoolPWHTType_ColumnBase.Width = 296
        SpoolPWHTType_ColumnBase.Format = ""
        SpoolPWHTType_ColumnBase.CellAppearance = SpoolPWHTType_ColumnAppearance
        '
        'SpoolCompletedDate_ColumnBase
        '
        SpoolCompletedDate_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolCompletedDate_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolCompletedDate_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolCompletedDateDescription
        SpoolCompletedDate_ColumnBase.Width = 156
        SpoolCompletedDate_ColumnBase.MinValue = System.DateTime.MinValue
        SpoolCompletedDate_ColumnBase.MaxValue = System.DateTime.MaxValue
        SpoolCompletedDate_ColumnBase.Format = "d"
        SpoolCompletedDate_ColumnBase.CellAppearance = SpoolCompletedDate_ColumnAppearance
        '
        'SpoolHasHistory_ColumnBase
        '
        SpoolHasHistory_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolHasHistory_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolHasHistory_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolHasHistoryDescription
        SpoolHasHistory_ColumnBase.Width = 135
        SpoolHasHistory_ColumnBase.Format = ""
        SpoolHasHistory_ColumnBase.CellAppearance = SpoolHasHistory_ColumnAppearance
        '
        'SpoolIsVisualCheck_ColumnBase
        '
        SpoolIsVisualCheck_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SpoolIsVisualCheck_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SpoolIsVisualCheck_ColumnBase.Header.Caption = StringResources.aSpoolsSpoolIsVisualCheckDescription
        SpoolIsVisualCheck_ColumnBase.Width = 163
        SpoolIsVisualCheck_ColumnBase.Format = ""
        SpoolIsVisualCheck_ColumnBase.CellAppearance = SpoolIsVisualCheck_ColumnAppearance
        '
        'JobID_ColumnBase
        '
        JobID_ColumnBase.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        JobID_ColumnBase.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        JobID_ColumnBase.Header.Caption = StringResources.aSpoolsJobIDDescription
        JobID_ColumnBase.Width = 99
        JobID_ColumnAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        JobID_ColumnBase.MaskInput = "{LOC}-nnnnnnnnnnnn"
        JobID_ColumnBase.PromptChar = " "c
        JobID_ColumnBase.Format = ""
        JobID_ColumnBase.CellAppearance = JobID_ColumnAppearance
        '
        'Band0
        '
        Band0.Columns.Add(SpoolNumber_ColumnBase)
        SpoolNumber_ColumnBase.Header.VisiblePosition = 0
        Band0.Columns.Add(SpoolDate_ColumnBase)
        SpoolDate_ColumnBase.Header.VisiblePosition = 1
        Band0.Columns.Add(SpoolNote_ColumnBase)
        SpoolNote_ColumnBase.Header.VisiblePosition = 2
        Band0.Columns.Add(SpoolStatusID_ColumnBase)
        SpoolStatusID_ColumnBase.Header.VisiblePosition = 3
        Band0.Columns.Add(SpoolRevision_ColumnBase)
        SpoolRevision_ColumnBase.Header.VisiblePosition = 4
        Band0.Columns.Add(SpoolDrawing_ColumnBase)
        SpoolDrawing_ColumnBase.Header.VisiblePosition = 5
        Band0.Columns.Add(SpoolIsHydroRequired_ColumnBase)
        SpoolIsHydroRequired_ColumnBase.Header.VisiblePosition = 6
        Band0.Columns.Add(SpoolHydroType_ColumnBase)
        SpoolHydroType_ColumnBase.Header.VisiblePosition = 7
        Band0.Columns.Add(SpoolIsSurfaceRequired_ColumnBase)
        SpoolIsSurfaceRequired_ColumnBase.Header.VisiblePosition = 8
        Band0.Columns.Add(SpoolSurfaceType_ColumnBase)
        SpoolSurfaceType_ColumnBase.Header.VisiblePosition = 9
        Band0.Columns.Add(SpoolIsPWHTRequired_ColumnBase)
        SpoolIsPWHTRequired_ColumnBase.Header.VisiblePosition = 10
        Band0.Columns.Add(SpoolPWHTType_ColumnBase)
        SpoolPWHTType_ColumnBase.Header.VisiblePosition = 11
        Band0.Columns.Add(SpoolCompletedDate_ColumnBase)
        SpoolCompletedDate_ColumnBase.Header.VisiblePosition = 12
        Band0.Columns.Add(SpoolHasHistory_ColumnBase)
        SpoolHasHistory_ColumnBase.Header.VisiblePosition = 13
        Band0.Columns.Add(SpoolIsVisualCheck_ColumnBase)
        SpoolIsVisualCheck_ColumnBase.Header.VisiblePosition = 14
        Band0.Columns.Add(JobID_ColumnBase)
        JobID_ColumnBase.Header.VisiblePosition = 15
        Band0.Columns.Add(SpoolID_ColumnBase)
        SpoolID_ColumnBase.Header.VisiblePosition = 16
        '
        'userControlDataGridaSpools
        '
        Me.userControlDataGridaSpools.Visible = True
        Me.userControlDataGridaSpools.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaSpools.Name = "userControlDataGridaSpools"
        Me.userControlDataGridaSpools.Tag = "aSpools"
        Me.userControlDataGridaSpools.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaSpools.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaSpools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaSpools.FillAtStartup = False
        Me.userControlDataGridaSpools.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridaSpools.InitializeRow, AddressOf Me.aSpoolsUserDataGrid_InitializeRow
        Me.userControlDataGridaSpools.DisplayLayout.BandsSerializer.Add(Band0)
        '
        'aSpoolsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaSpools})
        Me.Name = "aSpoolsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aSpoolsUserDataGrid_Load
        CType(Me.userControlDataGridaSpools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
