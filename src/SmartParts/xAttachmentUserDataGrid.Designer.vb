Namespace SmartParts
Partial Class xAttachmentUserDataGrid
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
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.userControlDataGridxAttachment = New NetAdvantage.Controls.xAttachmentDataGrid
        CType(Me.userControlDataGridxAttachment, System.ComponentModel.ISupportInitialize).BeginInit()

        Dim UltraGridBand2 As New Infragistics.Win.UltraWinGrid.UltraGridBand("xAttachment", -1)

        Dim UltraGridColumn1 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentID")
        Dim UltraGridColumn6 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("ForeignID")
        Dim UltraGridColumn2 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentFileName")
        Dim UltraGridColumn3 As New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentTypeID")

        Me.SuspendLayout()

        Dim Appearance4 As New Infragistics.Win.Appearance()
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
        CType(UltraGridColumn1.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.xAttachmentAttachmentIDDescription
        UltraGridColumn1.Width = 99
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = Appearance4
        UltraGridColumn1.Hidden = True

        Dim Appearance5 As New Infragistics.Win.Appearance()
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
        CType(UltraGridColumn6.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.xAttachmentForeignIDDescription
        UltraGridColumn6.Width = 45
        Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn6.MaskInput = "{LOC}-nnnn"
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Format = ""
        UltraGridColumn6.CellAppearance = Appearance5
        Dim Appearance9 As New Infragistics.Win.Appearance()
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
        CType(UltraGridColumn2.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.xAttachmentAttachmentFileNameDescription
        UltraGridColumn2.Width = 296
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = Appearance9
        Dim Appearance10 As New Infragistics.Win.Appearance()
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnRowActivate
        CType(UltraGridColumn3.Header, Infragistics.Win.UltraWinGrid.HeaderBase).Caption = StringResources.xAttachmentAttachmentTypeIDDescription
        UltraGridColumn3.Width = 139
        Appearance10.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn3.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn3.Format = ""
        UltraGridColumn3.CellAppearance = Appearance10
        UltraGridBand2.Columns.Add(UltraGridColumn6)
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridBand2.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand2.Columns.Add(UltraGridColumn3)
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridBand2.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 3
        Me.userControlDataGridxAttachment.Visible = True
        Me.userControlDataGridxAttachment.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridxAttachment.Name = "userControlDataGridxAttachment"
        Me.userControlDataGridxAttachment.Tag = "xAttachment"
        Me.userControlDataGridxAttachment.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridxAttachment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridxAttachment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxAttachment.FillAtStartup = False
        Me.userControlDataGridxAttachment.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridxAttachment.InitializeRow, AddressOf Me.xAttachmentUserDataGrid_InitializeRow
        Me.userControlDataGridxAttachment.DisplayLayout.BandsSerializer.Add(UltraGridBand2)

        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxAttachment})
        Me.Name = "xAttachmentUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)

        AddHandler Me.Load, AddressOf Me.xAttachmentUserDataGrid_Load
        CType(Me.userControlDataGridxAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private userControlDataGridxAttachment As NetAdvantage.Controls.xAttachmentDataGrid

End Class
End Namespace
