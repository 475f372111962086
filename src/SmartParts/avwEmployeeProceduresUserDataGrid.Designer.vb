Option Strict Off
Option Explicit On

namespace SmartParts
Partial Class avwEmployeeProceduresUserDataGrid
    Inherits System.Windows.Forms.UserControl
    
    'UserControl overrides dispose to clean up the component list.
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

    Private userControlDataGridavwEmployeeProcedures As NetAdvantage.Controls.avwEmployeeProceduresDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
    	Me.userControlDataGridavwEmployeeProcedures = New NetAdvantage.Controls.avwEmployeeProceduresDataGrid()
    	CType(Me.userControlDataGridavwEmployeeProcedures, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aEmployeeProcedures", -1)
        Dim ContactComboBoxColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    	Dim Appearance6 As Infragistics.Win.Appearance
    	Dim ContactDateTimeColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    	Dim Appearance3 As Infragistics.Win.Appearance
    	Dim ContactTextColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureID")
    	Dim Appearance7 As Infragistics.Win.Appearance
    	Dim TypeCheckBoxColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
    	Dim Appearance2 As Infragistics.Win.Appearance
    	Dim CompanyComboBoxColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureDescription")
    	ContactDateTimeColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureExpireDate")
    	TypeCheckBoxColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EmployeeProcedureIsExpired")
    	ContactComboBoxColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyID")
		Dim TextColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ProcedureID")
    	Me.SuspendLayout
    	'
    	'Appearance7
    	'
    	Appearance7 = New Infragistics.Win.Appearance
    	'
    	'ContactTextColumn
    	'
    	ContactTextColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
    	ContactTextColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    	ContactTextColumn.Header.Caption = StringResources.avwEmployeeProceduresEmployeeProcedureIDDescription
    	ContactTextColumn.Width = 159
    	Appearance7.TextHAlign = Infragistics.Win.HAlign.Right
    	ContactTextColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
    	ContactTextColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    	ContactTextColumn.Format = ""
    	ContactTextColumn.CellAppearance = Appearance7
    	'
    	'Appearance2
    	'
    	Appearance2 = New Infragistics.Win.Appearance
    	'
    	'CompanyComboBoxColumn
    	'
    	CompanyComboBoxColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
    	CompanyComboBoxColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    	CompanyComboBoxColumn.Header.Caption = StringResources.avwEmployeeProceduresProcedureDescriptionDescription
    	CompanyComboBoxColumn.Width = 296
    	CompanyComboBoxColumn.Format = ""
    	CompanyComboBoxColumn.CellAppearance = Appearance2
    	'
    	'Appearance3
    	'
    	Appearance3 = New Infragistics.Win.Appearance
    	'
    	'ContactDateTimeColumn
    	'
    	ContactDateTimeColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
    	ContactDateTimeColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    	ContactDateTimeColumn.Header.Caption = StringResources.avwEmployeeProceduresEmployeeProcedureExpireDateDescription
    	ContactDateTimeColumn.Width = 226
    	ContactDateTimeColumn.MinValue = Date.MinValue
    	ContactDateTimeColumn.MaxValue = Date.MaxValue
    	ContactDateTimeColumn.Format = "d"
    	ContactDateTimeColumn.CellAppearance = Appearance3
    	'
    	'Appearance6
    	'
    	Appearance6 = New Infragistics.Win.Appearance
    	'
    	'TypeCheckBoxColumn
    	'
    	TypeCheckBoxColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
    	TypeCheckBoxColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    	TypeCheckBoxColumn.Header.Caption = StringResources.avwEmployeeProceduresEmployeeProcedureIsExpiredDescription
    	TypeCheckBoxColumn.Width = 219
    	TypeCheckBoxColumn.Format = ""
    	TypeCheckBoxColumn.CellAppearance = Appearance6
    	'
    	'Appearance1
    	'
    	Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    	'
    	'ContactComboBoxColumn
    	'
    	ContactComboBoxColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
    	ContactComboBoxColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    	ContactComboBoxColumn.Header.Caption = StringResources.avwEmployeeProceduresCompanyIDDescription
    	ContactComboBoxColumn.Width = 99
    	Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
    	ContactComboBoxColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
    	ContactComboBoxColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    	ContactComboBoxColumn.Format = ""
    	ContactComboBoxColumn.CellAppearance = Appearance1
    	'
    	'Appearance5
    	'
    	Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    	'
    	'TextColumn1
    	'
    	TextColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
    	TextColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    	TextColumn1.Header.Caption = StringResources.avwEmployeeProceduresProcedureIDDescription
    	TextColumn1.Width = 99
    	Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
    	TextColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
    	TextColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    	TextColumn1.Format = ""
    	TextColumn1.CellAppearance = Appearance5
    	'
    	'Band0
    	'
    	Band0.Columns.Add(ContactTextColumn)
    	ContactTextColumn.Header.VisiblePosition = 0
    	Band0.Columns.Add(CompanyComboBoxColumn)
    	CompanyComboBoxColumn.Header.VisiblePosition = 1
    	Band0.Columns.Add(ContactDateTimeColumn)
    	ContactDateTimeColumn.Header.VisiblePosition = 2
    	Band0.Columns.Add(TypeCheckBoxColumn)
    	TypeCheckBoxColumn.Header.VisiblePosition = 3
    	Band0.Columns.Add(ContactComboBoxColumn)
    	ContactComboBoxColumn.Header.VisiblePosition = 4
    	Band0.Columns.Add(TextColumn1)
    	TextColumn1.Header.VisiblePosition = 5
    	'
    	'userControlDataGridavwEmployeeProcedures
    	'
    	Me.userControlDataGridavwEmployeeProcedures.Visible = true
    	Me.userControlDataGridavwEmployeeProcedures.Location = New System.Drawing.Point(0, 0)
    	Me.userControlDataGridavwEmployeeProcedures.Name = "userControlDataGridavwEmployeeProcedures"
    	Me.userControlDataGridavwEmployeeProcedures.Tag = "aEmployeeProcedures"
    	Me.userControlDataGridavwEmployeeProcedures.Size = New System.Drawing.Size(512, 324)
    	Me.userControlDataGridavwEmployeeProcedures.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    	Me.userControlDataGridavwEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
    	Me.userControlDataGridavwEmployeeProcedures.FillAtStartup = false
    	Me.userControlDataGridavwEmployeeProcedures.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    	AddHandler Me.userControlDataGridavwEmployeeProcedures.InitializeRow, AddressOf Me.avwEmployeeProceduresUserDataGrid_InitializeRow
    	Me.userControlDataGridavwEmployeeProcedures.DisplayLayout.BandsSerializer.Add(Band0)
    	'
    	'avwEmployeeProceduresUserDataGrid
    	'
    	Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwEmployeeProcedures})
    	Me.Name = "avwEmployeeProceduresUserDataGrid"
    	Me.Size = New System.Drawing.Size(512, 324)
    	AddHandler Me.Load, AddressOf Me.avwEmployeeProceduresUserDataGrid_Load
    	CType(Me.userControlDataGridavwEmployeeProcedures, System.ComponentModel.ISupportInitialize).EndInit
    	Me.ResumeLayout(False)
    
    End Sub
End Class
End Namespace
