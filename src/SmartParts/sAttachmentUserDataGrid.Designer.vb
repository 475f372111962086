Namespace SmartParts
    Partial Public Class sAttachmentUserDataGrid

        Private components As System.ComponentModel.IContainer = Nothing

        Private userControlDataGridsAttachment As NetAdvantage.Controls.sAttachmentDataGrid

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        '*NOTE: The following procedure is required by the Windows Form Designer
        '*It can be modified using the Windows Form Designer.  
        '*Do not modify it using the code editor.
        Private Sub InitializeComponent()
            Me.userControlDataGridsAttachment = New NetAdvantage.Controls.sAttachmentDataGrid()
            CType(Me.userControlDataGridsAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xAttachment", -1)
            Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentID")
            Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentFileName")
            Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentTypeDescription")
            Me.SuspendLayout()
            '
            'userControlDataGridsAttachment
            '
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn1.Header.Caption = NetAdvantage.StringResources.sAttachmentAttachmentIDDescription
            UltraGridColumn1.Width = 99
            Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            UltraGridColumn1.Format = ""
            UltraGridColumn1.CellAppearance = Appearance1
            Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn2.Header.Caption = NetAdvantage.StringResources.sAttachmentAttachmentFileNameDescription
            UltraGridColumn2.Width = 296
            UltraGridColumn2.Format = ""
            UltraGridColumn2.CellAppearance = Appearance2
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
            UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            UltraGridColumn3.Header.Caption = NetAdvantage.StringResources.sAttachmentAttachmentTypeDescriptionDescription
            UltraGridColumn3.Width = 296
            UltraGridColumn3.Format = ""
            UltraGridColumn3.CellAppearance = Appearance3
            UltraGridBand1.Columns.Add(UltraGridColumn1)
            UltraGridColumn1.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(UltraGridColumn2)
            UltraGridColumn2.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(UltraGridColumn3)
            UltraGridColumn3.Header.VisiblePosition = 2
            Me.userControlDataGridsAttachment.Visible = True
            Me.userControlDataGridsAttachment.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridsAttachment.Name = "userControlDataGridsAttachment"
            Me.userControlDataGridsAttachment.Tag = "xAttachment"
            Me.userControlDataGridsAttachment.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridsAttachment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridsAttachment.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridsAttachment.FillAtStartup = False
            Me.userControlDataGridsAttachment.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridsAttachment.InitializeRow, AddressOf Me.sAttachmentUserDataGrid_InitializeRow
            Me.userControlDataGridsAttachment.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            '
            'sAttachmentUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridsAttachment})
            Me.Name = "sAttachmentUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.sAttachmentUserDataGrid_Load

            CType(Me.userControlDataGridsAttachment, System.ComponentModel.ISupportInitialize).EndInit()

            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
