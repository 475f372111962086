Option Strict Off
Option Explicit On

Imports Deklarit.Forms.Win.NetAdvantage
Imports Deklarit.Forms.Win.NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Class avwc1EmployeeProceduresUserDataGrid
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

    Private userControlDataGridavwc1EmployeeProcedures As NetAdvantage.Controls.avwc1EmployeeProceduresDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridavwc1EmployeeProcedures = New NetAdvantage.Controls.avwc1EmployeeProceduresDataGrid()
        CType(Me.userControlDataGridavwc1EmployeeProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aEmployeeProcedures", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureID")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactFirstName")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactLastName")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureID")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureExpireDate")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactID")
        Me.SuspendLayout()
        '
        'userControlDataGridavwc1EmployeeProcedures
        '
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance8.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.avwc1EmployeeProceduresEmployeeProcedureIDDescription
        UltraGridColumn2.Width = 159
        UltraGridColumn2.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn2.PromptChar = " "c
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance8
        UltraGridColumn2.Hidden = True
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn3.Header.Caption = StringResources.avwc1EmployeeProceduresContactFirstNameDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance1
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn4.Header.Caption = StringResources.avwc1EmployeeProceduresContactLastNameDescription
        UltraGridColumn4.Width = 296
        UltraGridColumn4.Format = ""
        UltraGridColumn4.CellAppearance = Appearance4
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn5.Header.Caption = StringResources.avwc1EmployeeProceduresProcedureIDDescription
        UltraGridColumn5.Width = 99
        UltraGridColumn5.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn5.PromptChar = " "c
        UltraGridColumn5.Format = ""
        UltraGridColumn5.CellAppearance = Appearance10
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn6.Header.Caption = StringResources.avwc1EmployeeProceduresEmployeeProcedureExpireDateDescription
        UltraGridColumn6.Width = 226
        UltraGridColumn6.MinValue = System.DateTime.MinValue
        UltraGridColumn6.MaxValue = System.DateTime.MaxValue
        UltraGridColumn6.Format = "d"
        UltraGridColumn6.CellAppearance = Appearance6
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance12.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn7.Header.Caption = StringResources.avwc1EmployeeProceduresContactIDDescription
        UltraGridColumn7.Width = 99
        UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn7.PromptChar = " "c
        UltraGridColumn7.Format = ""
        UltraGridColumn7.CellAppearance = Appearance12
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn4)
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn5)
        UltraGridColumn5.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn7)
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 5
        Me.userControlDataGridavwc1EmployeeProcedures.Visible = True
        Me.userControlDataGridavwc1EmployeeProcedures.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwc1EmployeeProcedures.Name = "userControlDataGridavwc1EmployeeProcedures"
        Me.userControlDataGridavwc1EmployeeProcedures.Tag = "aEmployeeProcedures"
        Me.userControlDataGridavwc1EmployeeProcedures.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwc1EmployeeProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridavwc1EmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwc1EmployeeProcedures.FillAtStartup = False
        Me.userControlDataGridavwc1EmployeeProcedures.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwc1EmployeeProcedures.InitializeRow, AddressOf Me.avwc1EmployeeProceduresUserDataGrid_InitializeRow
        Me.userControlDataGridavwc1EmployeeProcedures.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        '
        'avwc1EmployeeProceduresUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwc1EmployeeProcedures})
        Me.Name = "avwc1EmployeeProceduresUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwc1EmployeeProceduresUserDataGrid_Load
        CType(Me.userControlDataGridavwc1EmployeeProcedures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
