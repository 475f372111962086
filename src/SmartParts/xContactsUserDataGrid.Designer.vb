Imports NetAdvantage.Controls

Namespace SmartParts
	Partial Public Class xContactsUserDataGrid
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
		Private components As System.ComponentModel.IContainer = Nothing

		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer.  
		'Do not modify it using the code editor.
		Private userControlDataGridxContacts As NetAdvantage.Controls.xContactsDataGrid
		Private Sub InitializeComponent()
			Me.userControlDataGridxContacts = New NetAdvantage.Controls.xContactsDataGrid
			CType(Me.userControlDataGridxContacts, System.ComponentModel.ISupportInitialize).BeginInit()
			Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xContacts", -1)
			Dim ContactID_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactID")
			Dim appearance3 As Infragistics.Win.Appearance
			Dim ContactCode_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactCode")
			Dim appearance7 As Infragistics.Win.Appearance
			Dim ContactPosition_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactPosition")
			Dim appearance11 As Infragistics.Win.Appearance
			Dim appearance22 As Infragistics.Win.Appearance
			Dim ContactFirstName_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactFirstName")
			Dim appearance27 As Infragistics.Win.Appearance
			Dim ContactLastName_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactLastName")
			Dim appearance25 As Infragistics.Win.Appearance
			Dim ContactInitials_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactInitials")
			Dim appearance23 As Infragistics.Win.Appearance
			Dim ContactPhone1_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactPhone1")
			Dim appearance29 As Infragistics.Win.Appearance
			Dim ContactPhone2_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactPhone2")
			Dim appearance31 As Infragistics.Win.Appearance
			Dim ContactMobile_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactMobile")
			Dim appearance19 As Infragistics.Win.Appearance
			Dim ContactFax_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactFax")
			Dim appearance15 As Infragistics.Win.Appearance
			Dim ContactEmail_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactEmail")
			Dim appearance17 As Infragistics.Win.Appearance
			Dim ContactNote_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactNote")
			Dim appearance33 As Infragistics.Win.Appearance
			Dim ContactIsActive_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactIsActive")
			Dim appearance13 As Infragistics.Win.Appearance
			Dim SalutationID_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SalutationID")
			Dim CompanyID_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyID")
			Dim DepartmentID_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DepartmentID")
			Dim ContactPicture_gridColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactPicture")
			Me.SuspendLayout()
			'
			'appearance3
			'
			appearance3 = New Infragistics.Win.Appearance
			'
			'ContactID_gridColumn
			'
			ContactID_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactID_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactID_gridColumn.Header.Caption = StringResources.xContactsContactIDDescription
			ContactID_gridColumn.Width = 99
			appearance3.TextHAlign = Infragistics.Win.HAlign.Right
			ContactID_gridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
			ContactID_gridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			ContactID_gridColumn.Format = ""
			ContactID_gridColumn.CellAppearance = appearance3
			ContactID_gridColumn.Hidden = True
			'
			'appearance7
			'
			appearance7 = New Infragistics.Win.Appearance
			'
			'ContactCode_gridColumn
			'
			ContactCode_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactCode_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactCode_gridColumn.Header.Caption = StringResources.xContactsContactCodeDescription
			ContactCode_gridColumn.Width = 296
			ContactCode_gridColumn.Format = ""
			ContactCode_gridColumn.CellAppearance = appearance7
			'
			'appearance11
			'
			appearance11 = New Infragistics.Win.Appearance
			'
			'ContactPosition_gridColumn
			'
			ContactPosition_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactPosition_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactPosition_gridColumn.Header.Caption = StringResources.xContactsContactPositionDescription
			ContactPosition_gridColumn.Width = 296
			ContactPosition_gridColumn.Format = ""
			ContactPosition_gridColumn.CellAppearance = appearance11
			'
			'appearance22
			'
			appearance22 = New Infragistics.Win.Appearance
			'
			'ContactFirstName_gridColumn
			'
			ContactFirstName_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactFirstName_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactFirstName_gridColumn.Header.Caption = StringResources.xContactsContactFirstNameDescription
			ContactFirstName_gridColumn.Width = 296
			ContactFirstName_gridColumn.Format = ""
			ContactFirstName_gridColumn.CellAppearance = appearance22
			'
			'appearance27
			'
			appearance27 = New Infragistics.Win.Appearance
			'
			'ContactLastName_gridColumn
			'
			ContactLastName_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactLastName_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactLastName_gridColumn.Header.Caption = StringResources.xContactsContactLastNameDescription
			ContactLastName_gridColumn.Width = 296
			ContactLastName_gridColumn.Format = ""
			ContactLastName_gridColumn.CellAppearance = appearance27
			'
			'appearance25
			'
			appearance25 = New Infragistics.Win.Appearance
			'
			'ContactInitials_gridColumn
			'
			ContactInitials_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactInitials_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactInitials_gridColumn.Header.Caption = StringResources.xContactsContactInitialsDescription
			ContactInitials_gridColumn.Width = 296
			ContactInitials_gridColumn.Format = ""
			ContactInitials_gridColumn.CellAppearance = appearance25
			'
			'appearance29
			'
			appearance29 = New Infragistics.Win.Appearance
			'
			'ContactPhone1_gridColumn
			'
			ContactPhone1_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactPhone1_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactPhone1_gridColumn.Header.Caption = StringResources.xContactsContactPhone1Description
			ContactPhone1_gridColumn.Width = 296
			ContactPhone1_gridColumn.Format = ""
			ContactPhone1_gridColumn.CellAppearance = appearance29
			'
			'appearance31
			'
			appearance31 = New Infragistics.Win.Appearance
			'
			'ContactPhone2_gridColumn
			'
			ContactPhone2_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactPhone2_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactPhone2_gridColumn.Header.Caption = StringResources.xContactsContactPhone2Description
			ContactPhone2_gridColumn.Width = 296
			ContactPhone2_gridColumn.Format = ""
			ContactPhone2_gridColumn.CellAppearance = appearance31
			'
			'appearance19
			'
			appearance19 = New Infragistics.Win.Appearance
			'
			'ContactMobile_gridColumn
			'
			ContactMobile_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactMobile_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactMobile_gridColumn.Header.Caption = StringResources.xContactsContactMobileDescription
			ContactMobile_gridColumn.Width = 296
			ContactMobile_gridColumn.Format = ""
			ContactMobile_gridColumn.CellAppearance = appearance19
			'
			'appearance15
			'
			appearance15 = New Infragistics.Win.Appearance
			'
			'ContactFax_gridColumn
			'
			ContactFax_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactFax_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactFax_gridColumn.Header.Caption = StringResources.xContactsContactFaxDescription
			ContactFax_gridColumn.Width = 296
			ContactFax_gridColumn.Format = ""
			ContactFax_gridColumn.CellAppearance = appearance15
			'
			'appearance17
			'
			appearance17 = New Infragistics.Win.Appearance
			'
			'ContactEmail_gridColumn
			'
			ContactEmail_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactEmail_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactEmail_gridColumn.Header.Caption = StringResources.xContactsContactEmailDescription
			ContactEmail_gridColumn.Width = 296
			ContactEmail_gridColumn.Format = ""
			ContactEmail_gridColumn.CellAppearance = appearance17
			'
			'appearance33
			'
			appearance33 = New Infragistics.Win.Appearance
			'
			'ContactNote_gridColumn
			'
			ContactNote_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactNote_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactNote_gridColumn.Header.Caption = StringResources.xContactsContactNoteDescription
			ContactNote_gridColumn.Width = 296
			ContactNote_gridColumn.Format = ""
			ContactNote_gridColumn.CellAppearance = appearance33
			'
			'appearance13
			'
			appearance13 = New Infragistics.Win.Appearance
			'
			'ContactIsActive_gridColumn
			'
			ContactIsActive_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactIsActive_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactIsActive_gridColumn.Header.Caption = StringResources.xContactsContactIsActiveDescription
			ContactIsActive_gridColumn.Width = 135
			ContactIsActive_gridColumn.Format = ""
			ContactIsActive_gridColumn.CellAppearance = appearance13
			'
			'appearance5
			'
			Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'SalutationID_gridColumn
			'
			SalutationID_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			SalutationID_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			SalutationID_gridColumn.Header.Caption = StringResources.xContactsSalutationIDDescription
			SalutationID_gridColumn.Width = 105
			appearance5.TextHAlign = Infragistics.Win.HAlign.Right
			SalutationID_gridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
			SalutationID_gridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			SalutationID_gridColumn.Format = ""
			SalutationID_gridColumn.CellAppearance = appearance5
			'
			'appearance1
			'
			Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'CompanyID_gridColumn
			'
			CompanyID_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			CompanyID_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			CompanyID_gridColumn.Header.Caption = StringResources.xContactsCompanyIDDescription
			CompanyID_gridColumn.Width = 99
			appearance1.TextHAlign = Infragistics.Win.HAlign.Right
			CompanyID_gridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
			CompanyID_gridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			CompanyID_gridColumn.Format = ""
			CompanyID_gridColumn.CellAppearance = appearance1
			'
			'appearance9
			'
			Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'DepartmentID_gridColumn
			'
			DepartmentID_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			DepartmentID_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			DepartmentID_gridColumn.Header.Caption = StringResources.xContactsDepartmentIDDescription
			DepartmentID_gridColumn.Width = 105
			appearance9.TextHAlign = Infragistics.Win.HAlign.Right
			DepartmentID_gridColumn.MaskInput = "{LOC}-nnnnnnnnnnnn"
			DepartmentID_gridColumn.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
			DepartmentID_gridColumn.Format = ""
			DepartmentID_gridColumn.CellAppearance = appearance9
			'
			'appearance35
			'
			Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
			'
			'ContactPicture_gridColumn
			'
			ContactPicture_gridColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
			ContactPicture_gridColumn.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
			ContactPicture_gridColumn.Header.Caption = StringResources.xContactsContactPictureDescription
			ContactPicture_gridColumn.Width = 156
			ContactPicture_gridColumn.Format = ""
			ContactPicture_gridColumn.CellAppearance = appearance35
			Band0.Columns.AddRange(New Object() {ContactCode_gridColumn, ContactPosition_gridColumn, ContactFirstName_gridColumn, ContactLastName_gridColumn, ContactInitials_gridColumn, ContactPhone1_gridColumn, ContactPhone2_gridColumn, ContactMobile_gridColumn, ContactFax_gridColumn, ContactEmail_gridColumn, ContactNote_gridColumn, ContactIsActive_gridColumn, SalutationID_gridColumn, CompanyID_gridColumn, DepartmentID_gridColumn, ContactPicture_gridColumn, ContactID_gridColumn})
			ContactCode_gridColumn.Header.VisiblePosition = 0
			ContactPosition_gridColumn.Header.VisiblePosition = 1
			ContactFirstName_gridColumn.Header.VisiblePosition = 2
			ContactLastName_gridColumn.Header.VisiblePosition = 3
			ContactInitials_gridColumn.Header.VisiblePosition = 4
			ContactPhone1_gridColumn.Header.VisiblePosition = 5
			ContactPhone2_gridColumn.Header.VisiblePosition = 6
			ContactMobile_gridColumn.Header.VisiblePosition = 7
			ContactFax_gridColumn.Header.VisiblePosition = 8
			ContactEmail_gridColumn.Header.VisiblePosition = 9
			ContactNote_gridColumn.Header.VisiblePosition = 10
			ContactIsActive_gridColumn.Header.VisiblePosition = 11
			SalutationID_gridColumn.Header.VisiblePosition = 12
			CompanyID_gridColumn.Header.VisiblePosition = 13
			DepartmentID_gridColumn.Header.VisiblePosition = 14
			ContactPicture_gridColumn.Header.VisiblePosition = 15
			ContactID_gridColumn.Header.VisiblePosition = 16
			'
			'userControlDataGridxContacts
			'
			Me.userControlDataGridxContacts.Visible = True
			Me.userControlDataGridxContacts.Location = New System.Drawing.Point(0, 0)
			Me.userControlDataGridxContacts.Name = "userControlDataGridxContacts"
			Me.userControlDataGridxContacts.Tag = "xContacts"
			Me.userControlDataGridxContacts.Size = New System.Drawing.Size(512, 324)
			Me.userControlDataGridxContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
			Me.userControlDataGridxContacts.Dock = System.Windows.Forms.DockStyle.Fill
			Me.userControlDataGridxContacts.FillAtStartup = False
			Me.userControlDataGridxContacts.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
			AddHandler Me.userControlDataGridxContacts.InitializeRow, AddressOf Me.xContactsUserDataGrid_InitializeRow
			Me.userControlDataGridxContacts.DisplayLayout.BandsSerializer.Add(Band0)
			'
			'xContactsUserDataGrid
			'
			Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxContacts})
			Me.Name = "xContactsUserDataGrid"
			Me.Size = New System.Drawing.Size(512, 324)
			AddHandler Me.Load, AddressOf Me.xContactsUserDataGrid_Load
			CType(Me.userControlDataGridxContacts, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ResumeLayout(False)

		End Sub

	End Class
End Namespace
