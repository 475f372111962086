Imports NetAdvantage.Controls

Namespace SmartParts
Partial Class vwAddressTypesUserDataGrid
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private userControlDataGridvwAddressTypes As NetAdvantage.Controls.vwAddressTypesDataGrid

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " DeKlarit Designer code "

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridvwAddressTypes = New NetAdvantage.Controls.vwAddressTypesDataGrid
        CType(Me.userControlDataGridvwAddressTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim BandsArray() As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand(0) {}
        Dim Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xAddressTypes", -1)
        Dim ColumnsArray() As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn(2) {}
        Dim AddressTypeID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressTypeID")
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim AddressTypeName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressTypeName")
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim AddressTypeShow As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressTypeShow")
        Me.SuspendLayout()
        '
        ' Appearance6
        '
        Appearance6 = New Infragistics.Win.Appearance
        '
        ' AddressTypeID
        '
        AddressTypeID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        AddressTypeID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AddressTypeID.Header.Caption = StringResources.vwAddressTypesAddressTypeIDDescription
        AddressTypeID.Width = 119
        Appearance6.TextHAlign = Infragistics.Win.HAlign.Right
        AddressTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        AddressTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddressTypeID.Format = ""
        AddressTypeID.CellAppearance = Appearance6
        '
        ' Appearance7
        '
        Appearance7 = New Infragistics.Win.Appearance
        '
        ' AddressTypeName
        '
        AddressTypeName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        AddressTypeName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AddressTypeName.Header.Caption = StringResources.vwAddressTypesAddressTypeNameDescription
        AddressTypeName.Width = 296
        AddressTypeName.Format = ""
        AddressTypeName.CellAppearance = Appearance7
        '
        ' AddressTypeShow
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        AddressTypeShow.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        AddressTypeShow.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AddressTypeShow.Header.Caption = StringResources.vwAddressTypesAddressTypeShowDescription
        AddressTypeShow.Width = 135
        AddressTypeShow.Format = ""
        AddressTypeShow.CellAppearance = Appearance1
        Band.Columns.AddRange(New Object() {AddressTypeID, AddressTypeName, AddressTypeShow})
        Band.Columns(0).Header.VisiblePosition = 0
        Band.Columns(1).Header.VisiblePosition = 1
        Band.Columns(2).Header.VisiblePosition = 2
        BandsArray(0) = Band
        '
        ' userControlDataGridvwAddressTypes
        '
        Me.userControlDataGridvwAddressTypes.Visible = True
        Me.userControlDataGridvwAddressTypes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwAddressTypes.Name = "userControlDataGridvwAddressTypes"
        Me.userControlDataGridvwAddressTypes.Tag = "xAddressTypes"
        Me.userControlDataGridvwAddressTypes.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwAddressTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridvwAddressTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwAddressTypes.FillAtStartup = False
        Me.userControlDataGridvwAddressTypes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        '
        ' Control Events
        '
        AddHandler Me.userControlDataGridvwAddressTypes.InitializeRow, AddressOf Me.vwAddressTypesUserDataGrid_InitializeRow
        Me.userControlDataGridvwAddressTypes.DisplayLayout.BandsSerializer.Add(Band)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwAddressTypes})
        '
        ' vwAddressTypesUserDataGrid
        '
        Me.Name = "vwAddressTypesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Load, AddressOf Me.vwAddressTypesUserDataGrid_Load
        CType(Me.userControlDataGridvwAddressTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
