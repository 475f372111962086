Namespace SmartParts

Partial Class vwAttachmentUserDataGrid
  Inherits System.Windows.Forms.UserControl

#Region "Declarations"
  Private components As System.ComponentModel.IContainer = Nothing
  Private userControlDataGridvwAttachment As NetAdvantage.Controls.vwAttachmentDataGrid
#End Region

#Region "Destructor"
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub
#End Region

#Region "Windows Form Designer generated code"
  Private Sub InitializeComponent()
    Me.userControlDataGridvwAttachment = New NetAdvantage.Controls.vwAttachmentDataGrid
    CType(Me.userControlDataGridvwAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'userControlDataGridvwAttachment
    '
    Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xAttachment", -1)
    Dim ColumnAttachmentID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentID")
    Dim ColumnForeignID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ForeignID")
    Dim ColumnAttachmentTypeID As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentTypeID")
    Dim ColumnAttachmentFileName As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AttachmentFileName")
    Me.SuspendLayout()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    ColumnAttachmentID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    ColumnAttachmentID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    ColumnAttachmentID.Header.Caption = StringResources.vwAttachmentAttachmentIDDescription
    ColumnAttachmentID.Width = 99
    Appearance5.TextHAlign = Infragistics.Win.HAlign.Right
    ColumnAttachmentID.MaskInput = "{LOC}-nnnnnnnnnnnn"
    ColumnAttachmentID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    ColumnAttachmentID.Format = ""
    ColumnAttachmentID.CellAppearance = Appearance5
    ColumnAttachmentID.Hidden = True
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    ColumnForeignID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    ColumnForeignID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    ColumnForeignID.Header.Caption = StringResources.vwAttachmentForeignIDDescription
    ColumnForeignID.Width = 45
    Appearance4.TextHAlign = Infragistics.Win.HAlign.Right
    ColumnForeignID.MaskInput = "{LOC}-nnnn"
    ColumnForeignID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    ColumnForeignID.Format = ""
    ColumnForeignID.CellAppearance = Appearance4
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    ColumnAttachmentTypeID.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    ColumnAttachmentTypeID.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    ColumnAttachmentTypeID.Header.Caption = StringResources.vwAttachmentAttachmentTypeIDDescription
    ColumnAttachmentTypeID.Width = 139
    Appearance3.TextHAlign = Infragistics.Win.HAlign.Right
    ColumnAttachmentTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
    ColumnAttachmentTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
    ColumnAttachmentTypeID.Format = ""
    ColumnAttachmentTypeID.CellAppearance = Appearance3
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    ColumnAttachmentFileName.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    ColumnAttachmentFileName.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
    ColumnAttachmentFileName.Header.Caption = StringResources.vwAttachmentAttachmentFileNameDescription
    ColumnAttachmentFileName.Width = 296
    ColumnAttachmentFileName.Format = ""
    ColumnAttachmentFileName.CellAppearance = Appearance1
    Band0.Columns.Add(ColumnForeignID)
    ColumnForeignID.Header.VisiblePosition = 0
    Band0.Columns.Add(ColumnAttachmentTypeID)
    ColumnAttachmentTypeID.Header.VisiblePosition = 1
    Band0.Columns.Add(ColumnAttachmentFileName)
    ColumnAttachmentFileName.Header.VisiblePosition = 2
    Band0.Columns.Add(ColumnAttachmentID)
    ColumnAttachmentID.Header.VisiblePosition = 3
    Me.userControlDataGridvwAttachment.Visible = True
    Me.userControlDataGridvwAttachment.Location = New System.Drawing.Point(0, 0)
    Me.userControlDataGridvwAttachment.Name = "userControlDataGridvwAttachment"
    Me.userControlDataGridvwAttachment.Tag = "xAttachment"
    Me.userControlDataGridvwAttachment.Size = New System.Drawing.Size(512, 324)
    Me.userControlDataGridvwAttachment.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.userControlDataGridvwAttachment.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridvwAttachment.FillAtStartup = False
    Me.userControlDataGridvwAttachment.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
    AddHandler Me.userControlDataGridvwAttachment.InitializeRow, New Infragistics.Win.UltraWinGrid.InitializeRowEventHandler(AddressOf Me.vwAttachmentUserDataGrid_InitializeRow)
    Me.userControlDataGridvwAttachment.DisplayLayout.BandsSerializer.Add(Band0)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwAttachment})
    Me.Name = "vwAttachmentUserDataGrid"
    Me.Size = New System.Drawing.Size(512, 324)
    AddHandler Me.Load, New System.EventHandler(AddressOf Me.vwAttachmentUserDataGrid_Load)
    CType(Me.userControlDataGridvwAttachment, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
#End Region

End Class

End Namespace
