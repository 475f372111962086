Imports DeKlarit.DeklaritException
Imports NetAdvantage.Controllers
Imports NetAdvantage.Services
Imports NetAdvantage.WorkItems
Imports DeKlarit.Practices.CompositeUI

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports NetAdvantage.Business
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.Infragistics

Namespace SmartParts

    Partial Class xAddressTypesUserDataGrid
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Private userControlDataGridxAddressTypes As NetAdvantage.Controls.xAddressTypesDataGrid
        Private components As System.ComponentModel.IContainer = Nothing

        'Required by the Windows Form Designer
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub InitializeComponent()
            Me.userControlDataGridxAddressTypes = New NetAdvantage.Controls.xAddressTypesDataGrid()
            CType(Me.userControlDataGridxAddressTypes, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xAddressTypes", -1)
            Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressTypeID")
            Dim Appearance1 As Infragistics.Win.Appearance
            Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressTypeName")
            Dim Appearance2 As Infragistics.Win.Appearance
            Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AddressTypeShow")
            Me.SuspendLayout()
            Appearance1 = New Infragistics.Win.Appearance()
            UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn1.Header.Caption = StringResources.xAddressTypesAddressTypeIDDescription
            UltraGridColumn1.Width = 119
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn1.Format = ""
            UltraGridColumn1.CellAppearance = Appearance1
            UltraGridColumn1.Hidden = True
            Appearance2 = New Infragistics.Win.Appearance()
            UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn2.Header.Caption = StringResources.xAddressTypesAddressTypeNameDescription
            UltraGridColumn2.Width = 296
            UltraGridColumn2.Format = ""
            UltraGridColumn2.CellAppearance = Appearance2
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn3.Header.Caption = StringResources.xAddressTypesAddressTypeShowDescription
            UltraGridColumn3.Width = 135
            UltraGridColumn3.Format = ""
            UltraGridColumn3.CellAppearance = Appearance3
            UltraGridBand1.Columns.Add(UltraGridColumn2)
            UltraGridColumn2.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(UltraGridColumn3)
            UltraGridColumn3.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(UltraGridColumn1)
            UltraGridColumn1.Header.VisiblePosition = 2
            Me.userControlDataGridxAddressTypes.Visible = True
            Me.userControlDataGridxAddressTypes.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridxAddressTypes.Name = "userControlDataGridxAddressTypes"
            Me.userControlDataGridxAddressTypes.Tag = "xAddressTypes"
            Me.userControlDataGridxAddressTypes.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridxAddressTypes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
            Me.userControlDataGridxAddressTypes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxAddressTypes.FillAtStartup = False
            Me.userControlDataGridxAddressTypes.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridxAddressTypes.InitializeRow, AddressOf Me.xAddressTypesUserDataGrid_InitializeRow
            Me.userControlDataGridxAddressTypes.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxAddressTypes})
            Me.Name = "xAddressTypesUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.xAddressTypesUserDataGrid_Load
            CType(Me.userControlDataGridxAddressTypes, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
#End Region

    End Class

End Namespace
