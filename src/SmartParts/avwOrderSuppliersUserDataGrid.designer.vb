Option Strict On
Option Explicit On
Imports DeKlarit.Resources

Namespace SmartParts
	Partial Public Class avwOrderSuppliersUserDataGrid
		Inherits System.Windows.Forms.UserControl


#Region " Lista de Controles autogerados por Windows.Forms "

		'avwOrderSuppliersUserDataGrid overrides dispose to clean up the component list.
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

#End Region

#Region " User control grid "

		Private userControlDataGridavwOrderSuppliers As Controls.avwOrderSuppliersDataGrid

		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer. 
		'Do not modify it using the code editor.
		Private Sub InitializeComponent()
            Me.userControlDataGridavwOrderSuppliers = New NetAdvantage.Controls.avwOrderSuppliersDataGrid
            CType(Me.userControlDataGridavwOrderSuppliers, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim avwOrderSuppliersIDBand As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aOrderSuppliers", -1)
            Dim OrderSuppliersTotal1 As Infragistics.Win.UltraWinGrid.UltraGridColumn
            Dim TotalAppearance1 As Infragistics.Win.Appearance
            Dim OrderSuppliersID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersID")
            Dim DataAppearence1 As Infragistics.Win.Appearance
            Dim OrderSuppliersSupplierID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderSuppliersSupplierID")
            OrderSuppliersTotal1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OrderID")
            Me.SuspendLayout()
            DataAppearence1 = New Infragistics.Win.Appearance
            OrderSuppliersID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            OrderSuppliersID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            OrderSuppliersID.Header.Caption = StringResources.avwOrderSuppliersOrderSuppliersIDDescription
            OrderSuppliersID.Width = 139
            DataAppearence1.TextHAlign = Infragistics.Win.HAlign.Right
            OrderSuppliersID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            OrderSuppliersID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            OrderSuppliersID.Format = ""
            OrderSuppliersID.CellAppearance = DataAppearence1
            Dim DataAppearence2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            OrderSuppliersSupplierID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            OrderSuppliersSupplierID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            OrderSuppliersSupplierID.Header.Caption = StringResources.avwOrderSuppliersOrderSuppliersSupplierIDDescription
            OrderSuppliersSupplierID.Width = 200
            DataAppearence2.TextHAlign = Infragistics.Win.HAlign.Right
            OrderSuppliersSupplierID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            OrderSuppliersSupplierID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            OrderSuppliersSupplierID.Format = ""
            OrderSuppliersSupplierID.CellAppearance = DataAppearence2
            TotalAppearance1 = New Infragistics.Win.Appearance
            OrderSuppliersTotal1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            OrderSuppliersTotal1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
            OrderSuppliersTotal1.Header.Caption = StringResources.avwOrderSuppliersOrderIDDescription
            OrderSuppliersTotal1.Width = 99
            TotalAppearance1.TextHAlign = Infragistics.Win.HAlign.Right
            OrderSuppliersTotal1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            OrderSuppliersTotal1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            OrderSuppliersTotal1.Format = ""
            OrderSuppliersTotal1.CellAppearance = TotalAppearance1
            avwOrderSuppliersIDBand.Columns.Add(OrderSuppliersID)
            OrderSuppliersID.Header.VisiblePosition = 0
            avwOrderSuppliersIDBand.Columns.Add(OrderSuppliersSupplierID)
            OrderSuppliersSupplierID.Header.VisiblePosition = 1
            avwOrderSuppliersIDBand.Columns.Add(OrderSuppliersTotal1)
            OrderSuppliersTotal1.Header.VisiblePosition = 2
            Me.userControlDataGridavwOrderSuppliers.Visible = True
            Me.userControlDataGridavwOrderSuppliers.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwOrderSuppliers.Name = "userControlDataGridavwOrderSuppliers"
            Me.userControlDataGridavwOrderSuppliers.Tag = "aOrderSuppliers"
            Me.userControlDataGridavwOrderSuppliers.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridavwOrderSuppliers.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridavwOrderSuppliers.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwOrderSuppliers.FillAtStartup = False
            Me.userControlDataGridavwOrderSuppliers.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridavwOrderSuppliers.InitializeRow, AddressOf Me.avwOrderSuppliersUserDataGrid_InitializeRow
            Me.userControlDataGridavwOrderSuppliers.DisplayLayout.BandsSerializer.Add(avwOrderSuppliersIDBand)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwOrderSuppliers})
            Me.Name = "avwOrderSuppliersUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.avwOrderSuppliersUserDataGrid_Load
            CType(Me.userControlDataGridavwOrderSuppliers, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

	End Class

End Namespace
