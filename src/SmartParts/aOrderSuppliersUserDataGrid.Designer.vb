Option Strict Off
Option Explicit On

Imports NetAdvantage.Controls
Namespace SmartParts
Partial Class aOrderSuppliersUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    Private Sub InitializeComponent()
        Me.userControlDataGridaOrderSuppliers = New NetAdvantage.Controls.aOrderSuppliersDataGrid
        CType(Me.userControlDataGridaOrderSuppliers, System.ComponentModel.ISupportInitialize).BeginInit()

        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrderSuppliers", -1)

        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim CellAppearance9 As Infragistics.Win.Appearance
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim CellAppearance15 As Infragistics.Win.Appearance
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim CellAppearance16 As Infragistics.Win.Appearance
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersID")
        UltraGridColumn9 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
        Dim CellAppearance1 As Infragistics.Win.Appearance
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim CellAppearance21 As Infragistics.Win.Appearance
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim CellAppearance23 As Infragistics.Win.Appearance
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim CellAppearance18 As Infragistics.Win.Appearance
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim CellAppearance14 As Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersSupplierID")
        UltraGridColumn29 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersPrimary")
        UltraGridColumn34 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersNote")
        UltraGridColumn38 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersIsEmailed")
        UltraGridColumn39 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersEmailedDate")
        UltraGridColumn40 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersIsFollowup")
        UltraGridColumn41 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersFollowupDate")

        Me.SuspendLayout()
        CellAppearance1 = New Infragistics.Win.Appearance()
        '
        'OrderSuppliersID
        '
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.aOrderSuppliersOrderSuppliersIDDescription
        UltraGridColumn1.Width = 139
        CellAppearance1.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = CellAppearance1
        UltraGridColumn1.Hidden = True

        CellAppearance9 = New Infragistics.Win.Appearance()
        '
        'OrderID
        '
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn9.Header.Caption = StringResources.aOrderSuppliersOrderIDDescription
        UltraGridColumn9.Width = 99
        CellAppearance9.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn9.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn9.Format = ""
        UltraGridColumn9.CellAppearance = CellAppearance9

        Dim CellAppearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'OrderSuppliersSupplierID
        '
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn12.Header.Caption = StringResources.aOrderSuppliersOrderSuppliersSupplierIDDescription
        UltraGridColumn12.Width = 200
        CellAppearance13.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn12.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn12.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn12.Format = ""
        UltraGridColumn12.CellAppearance = CellAppearance13

        CellAppearance14 = New Infragistics.Win.Appearance()
        '
        'OrderSuppliersPrimary
        '
        UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn29.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn29.Header.Caption = StringResources.aOrderSuppliersOrderSuppliersPrimaryDescription
        UltraGridColumn29.Width = 177
        UltraGridColumn29.Format = ""
        UltraGridColumn29.CellAppearance = CellAppearance14

        CellAppearance18 = New Infragistics.Win.Appearance()
        '
        'OrderSuppliersNote
        '
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn34.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn34.Header.Caption = StringResources.aOrderSuppliersOrderSuppliersNoteDescription
        UltraGridColumn34.Width = 296
        UltraGridColumn34.Format = ""
        UltraGridColumn34.CellAppearance = CellAppearance18

        CellAppearance21 = New Infragistics.Win.Appearance()
        '
        'OrderSuppliersIsEmailed
        '
        UltraGridColumn38.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn38.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn38.Header.Caption = StringResources.aOrderSuppliersOrderSuppliersIsEmailedDescription
        UltraGridColumn38.Width = 198
        UltraGridColumn38.Format = ""
        UltraGridColumn38.CellAppearance = CellAppearance21

        CellAppearance15 = New Infragistics.Win.Appearance()
        '
        'OrderSuppliersEmailedDate
        '
        UltraGridColumn39.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn39.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn39.Header.Caption = StringResources.aOrderSuppliersOrderSuppliersEmailedDateDescription
        UltraGridColumn39.Width = 212
        UltraGridColumn39.MinValue = System.DateTime.MinValue
        UltraGridColumn39.MaxValue = System.DateTime.MaxValue
        UltraGridColumn39.Format = "d"
        UltraGridColumn39.CellAppearance = CellAppearance15

        CellAppearance23 = New Infragistics.Win.Appearance()
        '
        'OrderSuppliersIsFollowup
        '
        UltraGridColumn40.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn40.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn40.Header.Caption = StringResources.aOrderSuppliersOrderSuppliersIsFollowupDescription
        UltraGridColumn40.Width = 205
        UltraGridColumn40.Format = ""
        UltraGridColumn40.CellAppearance = CellAppearance23

        CellAppearance16 = New Infragistics.Win.Appearance()
        '
        'OrderSuppliersFollowupDate
        '
        UltraGridColumn41.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn41.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn41.Header.Caption = StringResources.aOrderSuppliersOrderSuppliersFollowupDateDescription
        UltraGridColumn41.Width = 219
        UltraGridColumn41.MinValue = System.DateTime.MinValue
        UltraGridColumn41.MaxValue = System.DateTime.MaxValue
        UltraGridColumn41.Format = "d"
        UltraGridColumn41.CellAppearance = CellAppearance16

        UltraGridBand1.Columns.Add(UltraGridColumn9)
        UltraGridColumn9.Header.VisiblePosition = 0
        UltraGridBand1.Columns.Add(UltraGridColumn12)
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridBand1.Columns.Add(UltraGridColumn29)
        UltraGridColumn29.Header.VisiblePosition = 2
        UltraGridBand1.Columns.Add(UltraGridColumn34)
        UltraGridColumn34.Header.VisiblePosition = 3
        UltraGridBand1.Columns.Add(UltraGridColumn38)
        UltraGridColumn38.Header.VisiblePosition = 4
        UltraGridBand1.Columns.Add(UltraGridColumn39)
        UltraGridColumn39.Header.VisiblePosition = 5
        UltraGridBand1.Columns.Add(UltraGridColumn40)
        UltraGridColumn40.Header.VisiblePosition = 6
        UltraGridBand1.Columns.Add(UltraGridColumn41)
        UltraGridColumn41.Header.VisiblePosition = 7
        UltraGridBand1.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 8

        Me.userControlDataGridaOrderSuppliers.Visible = True
        Me.userControlDataGridaOrderSuppliers.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridaOrderSuppliers.Name = "userControlDataGridaOrderSuppliers"
        Me.userControlDataGridaOrderSuppliers.Tag = "aOrderSuppliers"
        Me.userControlDataGridaOrderSuppliers.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridaOrderSuppliers.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridaOrderSuppliers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaOrderSuppliers.FillAtStartup = False
        Me.userControlDataGridaOrderSuppliers.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

        AddHandler Me.userControlDataGridaOrderSuppliers.InitializeRow, AddressOf Me.aOrderSuppliersUserDataGrid_InitializeRow

        Me.userControlDataGridaOrderSuppliers.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaOrderSuppliers})
        Me.Name = "aOrderSuppliersUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aOrderSuppliersUserDataGrid_Load
        CType(Me.userControlDataGridaOrderSuppliers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridaOrderSuppliers As NetAdvantage.Controls.aOrderSuppliersDataGrid

End Class
End Namespace
