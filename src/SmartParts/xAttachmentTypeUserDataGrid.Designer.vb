Namespace SmartParts
    Partial Class xAttachmentTypeUserDataGrid
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides Dispose so that it cleans up the
        'component list.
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
        Private userControlDataGridxAttachmentType As NetAdvantage.Controls.xAttachmentTypeDataGrid

        Private Sub InitializeComponent()
            Me.userControlDataGridxAttachmentType = New NetAdvantage.Controls.xAttachmentTypeDataGrid
            CType(Me.userControlDataGridxAttachmentType, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xAttachmentType", -1)
            Dim Appearance2 As Infragistics.Win.Appearance
            Dim GridColumnAttachmentTypeID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentTypeID")
            Dim GridColumAttachmentTypeDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentTypeDescription")
            Dim GridColumnAttachmentTypeIsActive As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentTypeIsActive")
            Me.SuspendLayout()
            Appearance2 = New Infragistics.Win.Appearance
            GridColumnAttachmentTypeID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            GridColumnAttachmentTypeID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            GridColumnAttachmentTypeID.Header.Caption = StringResources.xAttachmentTypeAttachmentTypeIDDescription
            GridColumnAttachmentTypeID.Width = 139
            Appearance2.TextHAlign = Infragistics.Win.HAlign.Right
            GridColumnAttachmentTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            GridColumnAttachmentTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            GridColumnAttachmentTypeID.Format = ""
            GridColumnAttachmentTypeID.CellAppearance = Appearance2
            GridColumnAttachmentTypeID.Hidden = True
            Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            GridColumAttachmentTypeDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            GridColumAttachmentTypeDescription.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            GridColumAttachmentTypeDescription.Header.Caption = StringResources.xAttachmentTypeAttachmentTypeDescriptionDescription
            GridColumAttachmentTypeDescription.Width = 296
            GridColumAttachmentTypeDescription.Format = ""
            GridColumAttachmentTypeDescription.CellAppearance = Appearance1
            Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            GridColumnAttachmentTypeIsActive.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            GridColumnAttachmentTypeIsActive.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Never
            GridColumnAttachmentTypeIsActive.Header.Caption = StringResources.xAttachmentTypeAttachmentTypeIsActiveDescription
            GridColumnAttachmentTypeIsActive.Width = 191
            GridColumnAttachmentTypeIsActive.Format = ""
            GridColumnAttachmentTypeIsActive.CellAppearance = Appearance3
            UltraGridBand1.Columns.Add(GridColumAttachmentTypeDescription)
            GridColumAttachmentTypeDescription.Header.VisiblePosition = 0
            UltraGridBand1.Columns.Add(GridColumnAttachmentTypeIsActive)
            GridColumnAttachmentTypeIsActive.Header.VisiblePosition = 1
            UltraGridBand1.Columns.Add(GridColumnAttachmentTypeID)
            GridColumnAttachmentTypeID.Header.VisiblePosition = 2
            Me.userControlDataGridxAttachmentType.Visible = True
            Me.userControlDataGridxAttachmentType.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridxAttachmentType.Name = "userControlDataGridxAttachmentType"
            Me.userControlDataGridxAttachmentType.Tag = "xAttachmentType"
            Me.userControlDataGridxAttachmentType.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridxAttachmentType.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridxAttachmentType.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxAttachmentType.FillAtStartup = False
            Me.userControlDataGridxAttachmentType.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler Me.userControlDataGridxAttachmentType.InitializeRow, AddressOf Me.xAttachmentTypeUserDataGrid_InitializeRow
            Me.userControlDataGridxAttachmentType.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxAttachmentType})
            Me.Name = "xAttachmentTypeUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler Me.Load, AddressOf Me.xAttachmentTypeUserDataGrid_Load
            CType(Me.userControlDataGridxAttachmentType, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
        End Sub

    End Class
End Namespace
