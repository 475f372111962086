Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Class vwCompanyInfoContactsUserDataGrid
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridvwCompanyInfoContacts = New NetAdvantage.Controls.vwCompanyInfoContactsDataGrid
        CType(Me.userControlDataGridvwCompanyInfoContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim xContacts_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xContacts", -1)
        Dim ContactID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactID")
        Dim ContactCode_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactCode")
        Dim ContactPosition_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactPosition")
        Dim SalutationName_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SalutationName")
        Dim ContactFirstName_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactFirstName")
        Dim ContactLastName_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactLastName")
        Dim ContactPhone1_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactPhone1")
        Dim ContactPhone2_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactPhone2")
        Dim ContactMobile_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactMobile")
        Dim ContactFax_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactFax")
        Dim ContactEmail_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactEmail")
        Dim ContactNote_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactNote")
        Dim ContactIsActive_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ContactIsActive")
        Me.SuspendLayout()
        '
        'userControlDataGridvwCompanyInfoContacts
        '
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactID_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactIDDescription
        ContactID_Column.Width = 99
        Appearance13.TextHAlign = Infragistics.Win.HAlign.Right
        ContactID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        ContactID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        ContactID_Column.Format = ""
        ContactID_Column.CellAppearance = Appearance13
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactCode_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactCode_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactCode_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactCodeDescription
        ContactCode_Column.Width = 296
        ContactCode_Column.Format = ""
        ContactCode_Column.CellAppearance = Appearance1
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactPosition_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactPosition_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactPosition_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactPositionDescription
        ContactPosition_Column.Width = 296
        ContactPosition_Column.Format = ""
        ContactPosition_Column.CellAppearance = Appearance19
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        SalutationName_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        SalutationName_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        SalutationName_Column.Header.Caption = StringResources.vwCompanyInfoContactsSalutationNameDescription
        SalutationName_Column.Width = 296
        SalutationName_Column.Format = ""
        SalutationName_Column.CellAppearance = Appearance23
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactFirstName_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactFirstName_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactFirstName_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactFirstNameDescription
        ContactFirstName_Column.Width = 296
        ContactFirstName_Column.Format = ""
        ContactFirstName_Column.CellAppearance = Appearance2
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactLastName_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactLastName_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactLastName_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactLastNameDescription
        ContactLastName_Column.Width = 296
        ContactLastName_Column.Format = ""
        ContactLastName_Column.CellAppearance = Appearance8
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactPhone1_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactPhone1_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactPhone1_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactPhone1Description
        ContactPhone1_Column.Width = 296
        ContactPhone1_Column.Format = ""
        ContactPhone1_Column.CellAppearance = Appearance20
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactPhone2_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactPhone2_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactPhone2_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactPhone2Description
        ContactPhone2_Column.Width = 296
        ContactPhone2_Column.Format = ""
        ContactPhone2_Column.CellAppearance = Appearance24
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactMobile_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactMobile_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactMobile_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactMobileDescription
        ContactMobile_Column.Width = 296
        ContactMobile_Column.Format = ""
        ContactMobile_Column.CellAppearance = Appearance14
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactFax_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactFax_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactFax_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactFaxDescription
        ContactFax_Column.Width = 296
        ContactFax_Column.Format = ""
        ContactFax_Column.CellAppearance = Appearance4
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactEmail_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactEmail_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactEmail_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactEmailDescription
        ContactEmail_Column.Width = 296
        ContactEmail_Column.Format = ""
        ContactEmail_Column.CellAppearance = Appearance3
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactNote_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactNote_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactNote_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactNoteDescription
        ContactNote_Column.Width = 296
        ContactNote_Column.Format = ""
        ContactNote_Column.CellAppearance = Appearance30
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ContactIsActive_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ContactIsActive_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        ContactIsActive_Column.Header.Caption = StringResources.vwCompanyInfoContactsContactIsActiveDescription
        ContactIsActive_Column.Width = 135
        ContactIsActive_Column.Format = ""
        ContactIsActive_Column.CellAppearance = Appearance10
        xContacts_Band.Columns.Add(ContactID_Column)
        ContactID_Column.Header.VisiblePosition = 0
        xContacts_Band.Columns.Add(ContactCode_Column)
        ContactCode_Column.Header.VisiblePosition = 1
        xContacts_Band.Columns.Add(ContactPosition_Column)
        ContactPosition_Column.Header.VisiblePosition = 2
        xContacts_Band.Columns.Add(SalutationName_Column)
        SalutationName_Column.Header.VisiblePosition = 3
        xContacts_Band.Columns.Add(ContactFirstName_Column)
        ContactFirstName_Column.Header.VisiblePosition = 4
        xContacts_Band.Columns.Add(ContactLastName_Column)
        ContactLastName_Column.Header.VisiblePosition = 5
        xContacts_Band.Columns.Add(ContactPhone1_Column)
        ContactPhone1_Column.Header.VisiblePosition = 6
        xContacts_Band.Columns.Add(ContactPhone2_Column)
        ContactPhone2_Column.Header.VisiblePosition = 7
        xContacts_Band.Columns.Add(ContactMobile_Column)
        ContactMobile_Column.Header.VisiblePosition = 8
        xContacts_Band.Columns.Add(ContactFax_Column)
        ContactFax_Column.Header.VisiblePosition = 9
        xContacts_Band.Columns.Add(ContactEmail_Column)
        ContactEmail_Column.Header.VisiblePosition = 10
        xContacts_Band.Columns.Add(ContactNote_Column)
        ContactNote_Column.Header.VisiblePosition = 11
        xContacts_Band.Columns.Add(ContactIsActive_Column)
        ContactIsActive_Column.Header.VisiblePosition = 12
        Me.userControlDataGridvwCompanyInfoContacts.Visible = True
        Me.userControlDataGridvwCompanyInfoContacts.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwCompanyInfoContacts.Name = "userControlDataGridvwCompanyInfoContacts"
        Me.userControlDataGridvwCompanyInfoContacts.Tag = "xContacts"
        Me.userControlDataGridvwCompanyInfoContacts.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwCompanyInfoContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridvwCompanyInfoContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwCompanyInfoContacts.FillAtStartup = False
        Me.userControlDataGridvwCompanyInfoContacts.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridvwCompanyInfoContacts.InitializeRow, AddressOf Me.vwCompanyInfoContactsUserDataGrid_InitializeRow
        '
        'userControlDataGridvwCompanyInfoContacts.DisplayLayout
        '
        Me.userControlDataGridvwCompanyInfoContacts.DisplayLayout.BandsSerializer.Add(xContacts_Band)
        '
        'vwCompanyInfoContactsUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwCompanyInfoContacts})
        Me.Name = "vwCompanyInfoContactsUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.vwCompanyInfoContactsUserDataGrid_Load
        CType(Me.userControlDataGridvwCompanyInfoContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridvwCompanyInfoContacts As NetAdvantage.Controls.vwCompanyInfoContactsDataGrid

End Class
End Namespace
