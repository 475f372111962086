Imports DeKlarit.Win.Helper

Namespace SmartParts

    Partial Public Class avwSpoolsUserDataGrid
        Inherits System.Windows.Forms.UserControl

#Region " Component Designer generated code "

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        Private userControlDataGridavwSpools As Controls.avwSpoolsDataGrid

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.userControlDataGridavwSpools = New NetAdvantage.Controls.avwSpoolsDataGrid
            CType(Me.userControlDataGridavwSpools, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aSpools", -1)
            Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolID")
            Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolDrawing")
            Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolNumber")
            Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolDate")
            Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolRevision")
            Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SpoolStatusID")
            Me.SuspendLayout()
            '
            'UltraGridColumn26
            '
            Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UltraGridColumn26.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            UltraGridColumn26.Header.Caption = StringResources.avwSpoolsSpoolIDDescription
            UltraGridColumn26.Width = 99
            Appearance7.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGridColumn26.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn26.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn26.Format = ""
            UltraGridColumn26.CellAppearance = Appearance7
            '
            'UltraGridColumn27
            '
            Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UltraGridColumn27.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            UltraGridColumn27.Header.Caption = StringResources.avwSpoolsSpoolDrawingDescription
            UltraGridColumn27.Width = 296
            UltraGridColumn27.Format = ""
            UltraGridColumn27.CellAppearance = Appearance9
            '
            'UltraGridColumn28
            '
            Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UltraGridColumn28.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            UltraGridColumn28.Header.Caption = StringResources.avwSpoolsSpoolNumberDescription
            UltraGridColumn28.Width = 296
            UltraGridColumn28.Format = ""
            UltraGridColumn28.CellAppearance = Appearance10
            '
            'UltraGridColumn29
            '
            Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UltraGridColumn29.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            UltraGridColumn29.Header.Caption = StringResources.avwSpoolsSpoolDateDescription
            UltraGridColumn29.Width = 100
            UltraGridColumn29.MinValue = System.DateTime.MinValue
            UltraGridColumn29.MaxValue = System.DateTime.MaxValue
            UltraGridColumn29.Format = "d"
            UltraGridColumn29.CellAppearance = Appearance11
            '
            'UltraGridColumn30
            '
            Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UltraGridColumn30.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            UltraGridColumn30.Header.Caption = StringResources.avwSpoolsSpoolRevisionDescription
            UltraGridColumn30.Width = 296
            UltraGridColumn30.Format = ""
            UltraGridColumn30.CellAppearance = Appearance12
            '
            'UltraGridColumn31
            '
            Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            UltraGridColumn31.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            UltraGridColumn31.Header.Caption = StringResources.avwSpoolsSpoolStatusIDDescription
            UltraGridColumn31.Width = 119
            Appearance8.TextHAlign = Infragistics.Win.HAlign.Center
            UltraGridColumn31.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn31.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn31.Format = ""
            UltraGridColumn31.CellAppearance = Appearance8
            UltraGridBand2.Columns.Add(UltraGridColumn26)
            UltraGridColumn26.Header.VisiblePosition = 0
            UltraGridBand2.Columns.Add(UltraGridColumn27)
            UltraGridColumn27.Header.VisiblePosition = 1
            UltraGridBand2.Columns.Add(UltraGridColumn28)
            UltraGridColumn28.Header.VisiblePosition = 2
            UltraGridBand2.Columns.Add(UltraGridColumn29)
            UltraGridColumn29.Header.VisiblePosition = 3
            UltraGridBand2.Columns.Add(UltraGridColumn30)
            UltraGridColumn30.Header.VisiblePosition = 4
            UltraGridBand2.Columns.Add(UltraGridColumn31)
            UltraGridColumn31.Header.VisiblePosition = 5
            '
            'userControlDataGridavwSpools
            '
            Me.userControlDataGridavwSpools.Visible = True
            Me.userControlDataGridavwSpools.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwSpools.Name = "userControlDataGridavwSpools"
            Me.userControlDataGridavwSpools.Tag = "aSpools"
            Me.userControlDataGridavwSpools.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwSpools.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
            Me.userControlDataGridavwSpools.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwSpools.FillAtStartup = False
            Me.userControlDataGridavwSpools.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwSpools.InitializeRow, AddressOf Me.avwSpoolsUserDataGrid_InitializeRow
            Me.userControlDataGridavwSpools.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
            '
            'avwSpoolsUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwSpools})
            Me.Name = "avwSpoolsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.avwSpoolsUserDataGrid_Load
            CType(Me.userControlDataGridavwSpools, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
#End Region

    End Class

End Namespace
