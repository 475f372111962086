Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Public Class aWorkHoursUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private userControlDataGridaWorkHours As NetAdvantage.Controls.aWorkHoursDataGrid

    ' NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridaWorkHours = New NetAdvantage.Controls.aWorkHoursDataGrid
        CType(Me.userControlDataGridaWorkHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aWorkHours", -1)
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourID")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourDate")
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourTask")
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourQuantity")
        Dim UltraGridColumn54 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ChargeTypeID")
        Dim UltraGridColumn55 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("JobID")
        Dim UltraGridColumn56 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WorkHourName")
        Me.SuspendLayout()
        '
        'UltraGridColumn13
        '
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn13.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CType(UltraGridColumn13.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aWorkHoursWorkHourIDDescription
        UltraGridColumn13.Width = 99
        Appearance54.TextHAlign = Infragistics.Win.HAlign.Center
        UltraGridColumn13.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn13.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn13.Format = ""
        UltraGridColumn13.CellAppearance = Appearance54
        UltraGridColumn13.Hidden = True
        '
        'UltraGridColumn1
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CType(UltraGridColumn1.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aWorkHoursWorkHourDateDescription
        UltraGridColumn1.Width = 114
        UltraGridColumn1.MinValue = System.DateTime.MinValue
        UltraGridColumn1.MaxValue = System.DateTime.MaxValue
        UltraGridColumn1.Format = "d"
        UltraGridColumn1.CellAppearance = Appearance1
        '
        'UltraGridColumn52
        '
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn52.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn52.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CType(UltraGridColumn52.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aWorkHoursWorkHourTaskDescription
        UltraGridColumn52.Width = 296
        UltraGridColumn52.Format = ""
        UltraGridColumn52.CellAppearance = Appearance55
        '
        'UltraGridColumn53
        '
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn53.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn53.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CType(UltraGridColumn53.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aWorkHoursWorkHourQuantityDescription
        UltraGridColumn53.Width = 139
        Appearance53.TextHAlign = Infragistics.Win.HAlign.Center
        UltraGridColumn53.MaskInput = "{LOC}-nnnnn"
        UltraGridColumn53.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn53.Format = ""
        UltraGridColumn53.CellAppearance = Appearance53
        '
        'UltraGridColumn54
        '
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn54.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn54.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CType(UltraGridColumn54.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aWorkHoursChargeTypeIDDescription
        UltraGridColumn54.Width = 112
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Center
        UltraGridColumn54.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn54.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn54.Format = ""
        UltraGridColumn54.CellAppearance = Appearance3
        '
        'UltraGridColumn55
        '
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn55.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn55.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CType(UltraGridColumn55.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aWorkHoursJobIDDescription
        UltraGridColumn55.Width = 99
        Appearance15.TextHAlign = Infragistics.Win.HAlign.Center
        UltraGridColumn55.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn55.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn55.Format = ""
        UltraGridColumn55.CellAppearance = Appearance15
        '
        'UltraGridColumn56
        '
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn56.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn56.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        CType(UltraGridColumn56.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.aWorkHoursWorkHourNameDescription
        UltraGridColumn56.Width = 296
        UltraGridColumn56.Format = ""
        UltraGridColumn56.CellAppearance = Appearance56
        '
        'UltraGridBand1
        '
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn52, UltraGridColumn53, UltraGridColumn54, UltraGridColumn55, UltraGridColumn56, UltraGridColumn13})
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn52.Header.VisiblePosition = 1
        UltraGridColumn53.Header.VisiblePosition = 2
        UltraGridColumn54.Header.VisiblePosition = 3
        UltraGridColumn55.Header.VisiblePosition = 4
        UltraGridColumn56.Header.VisiblePosition = 5
        UltraGridColumn13.Header.VisiblePosition = 6
        '
        'userControlDataGridaWorkHours
        '
        Me.userControlDataGridaWorkHours.Visible = True
        Me.userControlDataGridaWorkHours.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaWorkHours.Name = "userControlDataGridaWorkHours"
        Me.userControlDataGridaWorkHours.Tag = "aWorkHours"
        Me.userControlDataGridaWorkHours.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaWorkHours.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.userControlDataGridaWorkHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaWorkHours.FillAtStartup = False
        Me.userControlDataGridaWorkHours.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        'aWorkHoursUserDataGrid
        '
        AddHandler Me.userControlDataGridaWorkHours.InitializeRow, AddressOf Me.aWorkHoursUserDataGrid_InitializeRow
        Me.userControlDataGridaWorkHours.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaWorkHours})
        Me.Name = "aWorkHoursUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aWorkHoursUserDataGrid_Load
        CType(Me.userControlDataGridaWorkHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
