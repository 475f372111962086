Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xAddressesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private userControlDataGridxAddresses As NetAdvantage.Controls.xAddressesDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
		Me.userControlDataGridxAddresses = New NetAdvantage.Controls.xAddressesDataGrid
		CType(Me.userControlDataGridxAddresses, System.ComponentModel.ISupportInitialize).BeginInit()
		Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xAddresses", -1, Nothing)
		Dim xAddressesAddressLine1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressLine1")
		Dim UltraGridColumn12 As Infragistics.Win.Appearance
		Dim xAddressesAddressLine2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressLine2")
		Dim UltraGridColumn13 As Infragistics.Win.Appearance
		Dim xAddressesAddressTypeID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressTypeID")
		Dim UltraGridColumn14 As Infragistics.Win.Appearance
		Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn
		Dim UltraGridColumn10 As Infragistics.Win.Appearance
		Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn
		Dim UltraGridColumn8 As Infragistics.Win.Appearance
		Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn
		Dim UltraGridColumn6 As Infragistics.Win.Appearance
		Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn
		Dim UltraGridColumn4 As Infragistics.Win.Appearance
		Dim xAddressesSuburbID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SuburbID")
		UltraGridColumn7 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StateID")
		UltraGridColumn5 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PostcodeID")
		UltraGridColumn3 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CountryID")
		UltraGridColumn9 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyID")
		Me.SuspendLayout()
		'
		'xAddressesAddressLine1
		'
		UltraGridColumn12 = New Infragistics.Win.Appearance
		xAddressesAddressLine1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		xAddressesAddressLine1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		xAddressesAddressLine1.Header.Caption = StringResources.xAddressesAddressLine1Description
		xAddressesAddressLine1.Width = 296
		xAddressesAddressLine1.Format = ""
		xAddressesAddressLine1.CellAppearance = UltraGridColumn12
		'
		'xAddressesAddressLine2
		'
		UltraGridColumn13 = New Infragistics.Win.Appearance
		xAddressesAddressLine2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		xAddressesAddressLine2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		xAddressesAddressLine2.Header.Caption = StringResources.xAddressesAddressLine2Description
		xAddressesAddressLine2.Width = 296
		xAddressesAddressLine2.Format = ""
		xAddressesAddressLine2.CellAppearance = UltraGridColumn13
		'
		'xAddressesAddressTypeID
		'
		UltraGridColumn14 = New Infragistics.Win.Appearance
		xAddressesAddressTypeID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		xAddressesAddressTypeID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		xAddressesAddressTypeID.Header.Caption = StringResources.xAddressesAddressTypeIDDescription
		xAddressesAddressTypeID.Width = 119
		UltraGridColumn14.TextHAlign = Infragistics.Win.HAlign.Right
		xAddressesAddressTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
		xAddressesAddressTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		xAddressesAddressTypeID.Format = ""
		xAddressesAddressTypeID.CellAppearance = UltraGridColumn14
		'
		'xAddressesSuburbID
		'
		Dim UltraGridColumn11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		xAddressesSuburbID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		xAddressesSuburbID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		xAddressesSuburbID.Header.Caption = StringResources.xAddressesSuburbIDDescription
		xAddressesSuburbID.Width = 99
		UltraGridColumn11.TextHAlign = Infragistics.Win.HAlign.Right
		xAddressesSuburbID.MaskInput = "{LOC}-nnnnnnnnnnnn"
		xAddressesSuburbID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		xAddressesSuburbID.Format = ""
		xAddressesSuburbID.CellAppearance = UltraGridColumn11
		'
		'UltraGridColumn7
		'
		UltraGridColumn8 = New Infragistics.Win.Appearance
		UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn7.Header.Caption = StringResources.xAddressesStateIDDescription
		UltraGridColumn7.Width = 99
		UltraGridColumn8.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn7.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn7.Format = ""
		UltraGridColumn7.CellAppearance = UltraGridColumn8
		'
		'UltraGridColumn5
		'
		UltraGridColumn6 = New Infragistics.Win.Appearance
		UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn5.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn5.Header.Caption = StringResources.xAddressesPostcodeIDDescription
		UltraGridColumn5.Width = 99
		UltraGridColumn6.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn5.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn5.Format = ""
		UltraGridColumn5.CellAppearance = UltraGridColumn6
		'
		'UltraGridColumn3
		'
		UltraGridColumn4 = New Infragistics.Win.Appearance
		UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn3.Header.Caption = StringResources.xAddressesCountryIDDescription
		UltraGridColumn3.Width = 99
		UltraGridColumn4.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn3.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn3.Format = ""
		UltraGridColumn3.CellAppearance = UltraGridColumn4
		'
		'UltraGridColumn9
		'
		Dim UltraGridColumn2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn9.Header.Caption = StringResources.xAddressesCompanyIDDescription
		UltraGridColumn9.Width = 99
		UltraGridColumn2.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn9.Format = ""
		UltraGridColumn9.CellAppearance = UltraGridColumn2
		'
		'xAddressesAddressID
		'
		Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressID")
		Dim UltraGridColumn As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
		UltraGridColumn1.Header.Caption = StringResources.xAddressesAddressIDDescription
		UltraGridColumn1.Width = 99
		UltraGridColumn.TextHAlign = Infragistics.Win.HAlign.Right
		UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
		UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		UltraGridColumn1.Format = ""
		UltraGridColumn1.CellAppearance = UltraGridColumn
		UltraGridColumn1.Hidden = True
		UltraGridBand1.Columns.Add(xAddressesAddressLine1)
		xAddressesAddressLine1.Header.VisiblePosition = 0
		UltraGridBand1.Columns.Add(xAddressesAddressLine2)
		xAddressesAddressLine2.Header.VisiblePosition = 1
		UltraGridBand1.Columns.Add(xAddressesAddressTypeID)
		xAddressesAddressTypeID.Header.VisiblePosition = 2
		UltraGridBand1.Columns.Add(xAddressesSuburbID)
		xAddressesSuburbID.Header.VisiblePosition = 3
		UltraGridBand1.Columns.Add(UltraGridColumn7)
		UltraGridColumn7.Header.VisiblePosition = 4
		UltraGridBand1.Columns.Add(UltraGridColumn5)
		UltraGridColumn5.Header.VisiblePosition = 5
		UltraGridBand1.Columns.Add(UltraGridColumn3)
		UltraGridColumn3.Header.VisiblePosition = 6
		UltraGridBand1.Columns.Add(UltraGridColumn9)
		UltraGridColumn9.Header.VisiblePosition = 7
		UltraGridBand1.Columns.Add(UltraGridColumn1)
		UltraGridColumn1.Header.VisiblePosition = 8
		Me.userControlDataGridxAddresses.Visible = True
		Me.userControlDataGridxAddresses.Location = New System.Drawing.Point(0, 0)
		Me.userControlDataGridxAddresses.Name = "userControlDataGridxAddresses"
		Me.userControlDataGridxAddresses.Tag = "xAddresses"
		Me.userControlDataGridxAddresses.Size = New System.Drawing.Size(512, 324)
		Me.userControlDataGridxAddresses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.userControlDataGridxAddresses.Dock = System.Windows.Forms.DockStyle.Fill
		Me.userControlDataGridxAddresses.FillAtStartup = False
		Me.userControlDataGridxAddresses.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
		AddHandler Me.userControlDataGridxAddresses.InitializeRow, AddressOf Me.xAddressesUserDataGrid_InitializeRow
		Me.userControlDataGridxAddresses.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxAddresses})
		Me.Name = "xAddressesUserDataGrid"
		Me.Size = New System.Drawing.Size(512, 324)
		AddHandler Me.Load, AddressOf Me.xAddressesUserDataGrid_Load
		CType(Me.userControlDataGridxAddresses, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
End Namespace
