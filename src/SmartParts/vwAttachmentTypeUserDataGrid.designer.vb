Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class vwAttachmentTypeUserDataGrid
    Inherits System.Windows.Forms.UserControl

    'vwAttachmentTypeUserDataGrid overrides dispose to clean up the component list.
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

    Private Sub InitializeComponent()
        Me.userControlDataGridvwAttachmentType = New NetAdvantage.Controls.vwAttachmentTypeDataGrid
        CType(Me.userControlDataGridvwAttachmentType, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim xAttachmentType_Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xAttachmentType", -1)
        Dim AttachmentTypeID_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentTypeID")
        Dim AttachmentTypeDescription_Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentTypeDescription")
        Me.SuspendLayout()
        '
        'userControlDataGridvwAttachmentType
        '
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        AttachmentTypeID_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        AttachmentTypeID_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AttachmentTypeID_Column.Header.Caption = StringResources.vwAttachmentTypeAttachmentTypeIDDescription
        AttachmentTypeID_Column.Width = 139
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        AttachmentTypeID_Column.MaskInput = "{LOC}-nnnnnnnnnnnn"
        AttachmentTypeID_Column.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AttachmentTypeID_Column.Format = ""
        AttachmentTypeID_Column.CellAppearance = Appearance1
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        AttachmentTypeDescription_Column.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        AttachmentTypeDescription_Column.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        AttachmentTypeDescription_Column.Header.Caption = StringResources.vwAttachmentTypeAttachmentTypeDescriptionDescription
        AttachmentTypeDescription_Column.Width = 296
        AttachmentTypeDescription_Column.Format = ""
        AttachmentTypeDescription_Column.CellAppearance = Appearance2
        xAttachmentType_Band.Columns.Add(AttachmentTypeID_Column)
        AttachmentTypeID_Column.Header.VisiblePosition = 0
        xAttachmentType_Band.Columns.Add(AttachmentTypeDescription_Column)
        AttachmentTypeDescription_Column.Header.VisiblePosition = 1
        Me.userControlDataGridvwAttachmentType.Visible = True
        Me.userControlDataGridvwAttachmentType.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwAttachmentType.Name = "userControlDataGridvwAttachmentType"
        Me.userControlDataGridvwAttachmentType.Tag = "xAttachmentType"
        Me.userControlDataGridvwAttachmentType.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwAttachmentType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridvwAttachmentType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwAttachmentType.FillAtStartup = False
        Me.userControlDataGridvwAttachmentType.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridvwAttachmentType.InitializeRow, AddressOf Me.vwAttachmentTypeUserDataGrid_InitializeRow
        '
        'userControlDataGridvwAttachmentType.DisplayLayout
        '
        Me.userControlDataGridvwAttachmentType.DisplayLayout.BandsSerializer.Add(xAttachmentType_Band)
        '
        'vwAttachmentTypeUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwAttachmentType})
        Me.Name = "vwAttachmentTypeUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.vwAttachmentTypeUserDataGrid_Load
        CType(Me.userControlDataGridvwAttachmentType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private userControlDataGridvwAttachmentType As NetAdvantage.Controls.vwAttachmentTypeDataGrid

End Class
End Namespace
