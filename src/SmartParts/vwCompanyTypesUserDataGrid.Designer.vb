Namespace SmartParts
Partial Class vwCompanyTypesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides Dispose to clean up the component list.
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

    Private userControlDataGridvwCompanyTypes As NetAdvantage.Controls.vwCompanyTypesDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridvwCompanyTypes = New NetAdvantage.Controls.vwCompanyTypesDataGrid
        CType(Me.userControlDataGridvwCompanyTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xCompanyTypes", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyTypeID")
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CompanyTypeName")
        Me.SuspendLayout()
        Appearance3 = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn1.Header.Caption = StringResources.vwCompanyTypesCompanyTypeIDDescription
        UltraGridColumn1.Width = 119
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = " "c
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance3
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn3.Header.Caption = StringResources.vwCompanyTypesCompanyTypeNameDescription
        UltraGridColumn3.Width = 296
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance4
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 1
        Me.userControlDataGridvwCompanyTypes.Visible = True
        Me.userControlDataGridvwCompanyTypes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwCompanyTypes.Name = "userControlDataGridvwCompanyTypes"
        Me.userControlDataGridvwCompanyTypes.Tag = "xCompanyTypes"
        Me.userControlDataGridvwCompanyTypes.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwCompanyTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridvwCompanyTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwCompanyTypes.FillAtStartup = False
        Me.userControlDataGridvwCompanyTypes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridvwCompanyTypes.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.vwCompanyTypesUserDataGrid_InitializeRow)
        Me.userControlDataGridvwCompanyTypes.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwCompanyTypes})
        Me.Name = "vwCompanyTypesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.vwCompanyTypesUserDataGrid_Load)
        CType(Me.userControlDataGridvwCompanyTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
